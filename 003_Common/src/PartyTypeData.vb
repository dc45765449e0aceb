''' <summary>
''' Holds one party type with its name, court type, side, work flag and active flag behind
''' DBColumn-marked properties. arrGetPK reports intP_Type_Code as the key property.
''' blnCompareTwoObjects matches on name and active flag, while blnEqualsBPK matches on name and
''' type code, so the two checks can disagree. For example, records with the same name and code but
''' active flags 0 and 1 pass blnEqualsBPK and fail blnCompareTwoObjects.
''' </summary>
Public Class PartyTypeData
    Inherits BaseData

    Private _intP_Type_Code As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strP_Type_Name As String
    Private _intCourtTypeCode As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' Plain DateTime, so a record whose date is never set carries DateTime.MinValue rather than no
    ''' value.
    ''' </summary>
    Private _dtmLastUpdatedDate As DateTime
    Private _intIsWork As Nullable(Of Long)
    Private _intSideCode As Nullable(Of Long)

    Private _arrGetPK As String() = {"intP_Type_Code"}

    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn>
    Public Property intSideCode() As Nullable(Of Long)
        Get
            Return _intSideCode
        End Get
        Set(value As Nullable(Of Long))
            _intSideCode = value
        End Set
    End Property

    <DBColumn>
    Public Property strP_Type_Name() As String
        Get
            Return _strP_Type_Name
        End Get
        Set(value As String)
            _strP_Type_Name = value
        End Set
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
    Public Property intIsWork() As Nullable(Of Long)
        Get
            Return _intIsWork
        End Get
        Set(value As Nullable(Of Long))
            _intIsWork = value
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
    Public Property intP_Type_Code() As Nullable(Of Long)
        Get
            Return _intP_Type_Code
        End Get
        Set(value As Nullable(Of Long))
            _intP_Type_Code = value
        End Set
    End Property

    <DBColumn>
    Public Property intCourtTypeCode() As Nullable(Of Long)
        Get
            Return _intCourtTypeCode
        End Get
        Set(value As Nullable(Of Long))
            _intCourtTypeCode = value
        End Set
    End Property


    <DBColumn>
    Public Property dtmLastUpdatedDate() As DateTime
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(value As DateTime)
            _dtmLastUpdatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Compares name and active flag only; intCourtTypeCode, intIsWork, intSideCode and the date
    ''' are ignored. An argument that is not a PartyTypeData returns False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is PartyTypeData = True Then
            Dim objOther As PartyTypeData = CType(other, PartyTypeData)
            ' This evaluates as (A = B) = False. Only the other object's name is trimmed, so
            ' spaces that strCheckNothing leaves on this object's name still count.
            If strCheckNothing(objOther.strP_Type_Name).Trim() = strCheckNothing(Me.strP_Type_Name) = False Then
                Return False
            ElseIf strCheckNothing(objOther.intActive.ToString()).Trim() = strCheckNothing(Me.intActive.ToString()) = False Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Checks the name first and then the type code, and both must give the same text for True.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is PartyTypeData = True Then
            Dim objOther As PartyTypeData = CType(iobjOther, PartyTypeData)
            ' Both results are trimmed here, so leading or trailing spaces on either side make no
            ' difference.
            If strCheckNothing(objOther.strP_Type_Name).Trim() = strCheckNothing(Me.strP_Type_Name).Trim() = False Then
                Return False
            ElseIf strCheckNothing(objOther.intP_Type_Code).Trim() = strCheckNothing(Me.intP_Type_Code.ToString()).Trim() = False Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
