''' <summary>
''' Holds one party-to-case row: case, party, lawyer, party type and side codes with their display
''' names, plus active flag, updater and a nullable update date, each behind a DBColumn-marked
''' property. arrGetPK reports intPartyCode as the key property. Both overridden checks decide on
''' the same four codes (party, lawyer, party type and side), compared as text. They differ in check
''' order and trimming, not in which fields count. Case code, names, active flag and update fields
''' take part in neither check.
''' </summary>
Public Class PartyCaseData
    Inherits BaseData

    Private _intPACode As Nullable(Of Long)
    Private _intCaseCode As Nullable(Of Long)
    Private _intPartyCode As Nullable(Of Long)
    Private _strPartyName As String
    Private _intLawyerCode As Nullable(Of Long)
    Private _strLawyerName As String
    Private _intPartyTypeCode As Nullable(Of Long)
    Private _strPartyTypeName As String
    Private _intPartySide As Nullable(Of Long)
    Private _strPartySideName As String
    Private _intActive As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' Nullable, so an unset date has no value instead of the DateTime.MinValue default that the
    ''' plain DateTime date fields of the other data classes get.
    ''' </summary>
    Private _dtmLastUpdatedDate As Nullable(Of DateTime)
    ''' <summary>
    ''' The single entry is spelled like the intPartyCode property; keep the two in step if that
    ''' property is renamed.
    ''' </summary>
    Private _arrGetPK As String() = {"intPartyCode"}




  
    ''' <summary>
    ''' Not used by either comparison, so two rows for different cases with the same party, lawyer,
    ''' type and side codes count as equal.
    ''' </summary>
    <DBColumn>
    Public Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(value As Nullable(Of Long))
            _intCaseCode = value
        End Set
    End Property

    <DBColumn>
    Public Property intPartySide() As Nullable(Of Long)
        Get
            Return _intPartySide
        End Get
        Set(value As Nullable(Of Long))
            _intPartySide = value
        End Set
    End Property

    <DBColumn>
    Public Property strPartySideName() As String
        Get
            Return _strPartySideName
        End Get
        Set(value As String)
            _strPartySideName = value
        End Set
    End Property


    <DBColumn>
    Public Property intPACode() As Nullable(Of Long)
        Get
            Return _intPACode
        End Get
        Set(value As Nullable(Of Long))
            _intPACode = value
        End Set
    End Property

    <DBColumn>
    Public Property intPartyTypeCode() As Nullable(Of Long)
        Get
            Return _intPartyTypeCode
        End Get
        Set(value As Nullable(Of Long))
            _intPartyTypeCode = value
        End Set
    End Property
    <DBColumn>
    Public Property strPartyTypeName() As String
        Get
            Return _strPartyTypeName
        End Get
        Set(value As String)
            _strPartyTypeName = value
        End Set
    End Property

    <DBColumn>
    Public Property intLawyerCode() As Nullable(Of Long)
        Get
            Return _intLawyerCode
        End Get
        Set(value As Nullable(Of Long))
            _intLawyerCode = value
        End Set
    End Property

    <DBColumn>
    Public Property strLawyerName() As String
        Get
            Return _strLawyerName
        End Get
        Set(value As String)
            _strLawyerName = value
        End Set
    End Property

    <DBColumn>
    Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return _intPartyCode
        End Get
        Set(value As Nullable(Of Long))
            _intPartyCode = value
        End Set
    End Property

    <DBColumn>
    Public Property strPartyName() As String
        Get
            Return _strPartyName
        End Get
        Set(value As String)
            _strPartyName = value
        End Set
    End Property

    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property

    <DBColumn>
    Public Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(value As Nullable(Of Long))
            _intActive = value
        End Set
    End Property

    <DBColumn>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(value As String)
            _strLastUpdatedBy = value
        End Set
    End Property


    <DBColumn>
    Public Property dtmLastUpdatedDate() As Nullable(Of DateTime)
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(value As Nullable(Of DateTime))
            _dtmLastUpdatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only for a PartyCaseData whose party, lawyer, party type and side codes give
    ''' the same text as this object's. Any other argument, Nothing included, returns False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is PartyCaseData = True Then
            Dim objOther As PartyCaseData = CType(other, PartyCaseData)
            ' This reads as (A = B) = False by left-to-right evaluation, so the branch fires on a
            ' mismatch, and only the other side is trimmed. Example: party codes 12 and 12 give
            ' equal text, so control falls through to the lawyer check.
            If strCheckNothing(objOther.intPartyCode.ToString()).Trim() = strCheckNothing(Me.intPartyCode.ToString()) = False Then
                Return False
            ElseIf strCheckNothing(objOther.intLawyerCode.ToString()).Trim() = strCheckNothing(Me.intLawyerCode.ToString()) = False Then
                Return False
            ElseIf strCheckNothing(objOther.intPartyTypeCode.ToString()).Trim() = strCheckNothing(Me.intPartyTypeCode.ToString()) = False Then
                Return False

            ElseIf strCheckNothing(objOther.intPartySide.ToString()).Trim() = strCheckNothing(Me.intPartySide.ToString()) = False Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Checks the same four codes, in the order party, type, lawyer, side. Here the other object's
    ''' nullable codes go to strCheckNothing as they are, while this object's pass through ToString
    ''' first, and both results are trimmed.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is PartyCaseData = True Then
            Dim ojbOther As PartyCaseData = CType(iobjOther, PartyCaseData)
            ' Example: with party codes 12 on both sides, equal type codes, and lawyer codes 4 and
            ' 5, the party and type checks pass and the lawyer branch returns False.
            If strCheckNothing(ojbOther.intPartyCode).Trim() = strCheckNothing(Me.intPartyCode.ToString()).Trim() = False Then
                Return False
            ElseIf strCheckNothing(ojbOther.intPartyTypeCode).Trim() = strCheckNothing(Me.intPartyTypeCode.ToString()).Trim() = False Then
                Return False
            ElseIf strCheckNothing(ojbOther.intLawyerCode).Trim() = strCheckNothing(Me.intLawyerCode.ToString()).Trim() = False Then
                Return False
            ElseIf strCheckNothing(ojbOther.intPartySide).Trim() = strCheckNothing(Me.intPartySide.ToString()).Trim() = False Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
