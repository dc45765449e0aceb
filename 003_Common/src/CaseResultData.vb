''' <summary>
''' Holds one result entry for a case as nullable fields behind plain get/set properties. It
''' overrides three BaseData members for this type. arrGetPK names intCaseResultCode as the key
''' property. blnCompareTwoObjects matches two entries on note and date text, and blnEqualsBPK
''' matches them on strCaseResultType alone. Both comparisons return False for Nothing or for any
''' other type.
''' </summary>
Public Class CaseResultData
    Inherits BaseData


#Region "MemberVariables"
    Private _intCaseResultCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strCaseResultNote As String
	Private _strCaseResultType As String
	Private _strOpr As String
	Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmCaseResultDate As Nullable(Of Date)
    Private _intCaseCode As Nullable(Of Long)
    Private _intCaseGroupID As Nullable(Of Long)
    Private _strCaseName As String

#End Region

#Region "Public Properites"

    <DBColumn()> Public Property strCaseName() As String
        Get
            Return _strCaseName
        End Get
        Set(ByVal value As String)
            _strCaseName = value
        End Set
    End Property

    ''' <summary>
    ''' This is a single-element array that names the key property as plain text. The compiler does
    ''' not check the string against the property, so it must be kept equal to "intCaseResultCode"
    ''' by hand. The same array instance is returned on every call.
    ''' </summary>
    Private _arrGetPK() As String = {"intCaseResultCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get

    End Property
    <DBColumn()> Public Property dtmCaseResultDate() As Nullable(Of Date)
        Get
            Return _dtmCaseResultDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmCaseResultDate = value
        End Set
    End Property

    <DBColumn()> Public Property strCaseResultNote() As String
        Get
            Return _strCaseResultNote
        End Get
        Set(ByVal value As String)
            _strCaseResultNote = value
        End Set
    End Property
    <DBColumn()> Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn()> Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal value As String)
            _strError = value
        End Set
    End Property
    <DBColumn()> Public Property strCaseResultType() As String
        Get
            Return _strCaseResultType
        End Get
        Set(ByVal value As String)
            _strCaseResultType = value
        End Set
    End Property
    <DBColumn()> Public Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intActive = value
        End Set
    End Property

    <DBColumn()> Public Property intCaseResultCode() As Nullable(Of Long)
        Get
            Return _intCaseResultCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCaseResultCode = value
        End Set
    End Property
    <DBColumn()> Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal value As String)
            _strLastUpdatedBy = value
        End Set
    End Property
    <DBColumn()> Public Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCaseCode = value
        End Set
    End Property

    <DBColumn()> Public Property intCaseGroupID() As Nullable(Of Long)
        Get
            Return _intCaseGroupID
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCaseGroupID = value
        End Set
    End Property

#End Region


#Region "Methods"


    ''' <summary>
    ''' Content match on two fields only, strCaseResultNote and dtmCaseResultDate, each compared as
    ''' text. Type, active flag, case codes, case name and last-updated user are ignored, so entries
    ''' that differ only in those still count as equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean

        ' Nothing, or any type other than CaseResultData, skips every check and returns False.
        If TypeOf other Is CaseResultData Then
            Dim objOther As CaseResultData
            objOther = CType(other, CaseResultData)

            If Not Common.BaseData.strCheckNothing(objOther.strCaseResultNote).Trim() = Common.BaseData.strCheckNothing(Me.strCaseResultNote) Then
                Return False
            End If
            ' A missing date turns into an empty string and matches only another missing date. A
            ' set date's text includes the time of day, so the same day at different times does
            ' not match.
            If Not Common.BaseData.strCheckNothing(objOther.dtmCaseResultDate.ToString()).Trim() = Common.BaseData.strCheckNothing(Me.dtmCaseResultDate.ToString()) Then
                Return False
            End If
            Return True

        End If
        Return False

    End Function

    ''' <summary>
    ''' Business-key match on strCaseResultType, trimmed on both sides, rather than on the
    ''' intCaseResultCode that arrGetPK names. Two results of the same type match whatever their
    ''' code, note or date.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CaseResultData Then

            If Not strCheckNothing(CType(iobjOther, CaseResultData).strCaseResultType).Trim = strCheckNothing(Me.strCaseResultType).Trim Then
                Return False
            End If

            Return True
        End If

        Return False
    End Function
#End Region
End Class
