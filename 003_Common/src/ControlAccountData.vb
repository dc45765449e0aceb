''' <summary>
''' Carries one record of the level between HeadAccountData and SubAccountData. It holds its own
''' intControlCode, the parent intHeadCode, names in two languages, flags, a balance and a list of
''' SubAccountData children. The constructor creates that child list up front, and HeadAccountData
''' gathers instances of this class into its own keyed list. blnEqualsBPK matches by the text of
''' intControlCode, and blnCompareTwoObjects accepts any instance of the same type.
''' </summary>
Public Class ControlAccountData
    Inherits BaseData
#Region "Table Columns"
    ''' <summary>
    ''' Must equal the property name intControlCode exactly; HeadAccountData's constructor passes
    ''' the same text when it builds its lstControlAccount list.
    ''' </summary>
    Dim _arrGetPK() As String = {"intControlCode"}

    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    Dim _intHeadCode As Long?
    <DBColumn>
    Public Property intHeadCode() As Long?
        Get
            Return _intHeadCode
        End Get
        Set(value As Long?)
            _intHeadCode = value
        End Set
    End Property

    Dim _intControlCode As Long?
    <DBColumn>
    Public Property intControlCode() As Long?
        Get
            Return _intControlCode
        End Get
        Set(value As Long?)
            _intControlCode = value
        End Set
    End Property

    Dim _strName_EN As String
    <DBColumn>
    Public Property strName_EN() As String
        Get
            Return _strName_EN
        End Get
        Set(value As String)
            _strName_EN = value
        End Set
    End Property

    Dim _strName_AR As String
    <DBColumn>
    Public Property strName_AR() As String
        Get
            Return _strName_AR
        End Get
        Set(value As String)
            _strName_AR = value
        End Set
    End Property

    Dim _intActive As Long?
    <DBColumn>
    Public Property intActive() As Long?
        Get
            Return _intActive
        End Get
        Set(value As Long?)
            _intActive = value
        End Set
    End Property
    Dim _intIsAllowSub As Long?
    <DBColumn>
    Public Property intIsAllowSub() As Long?
        Get
            Return _intIsAllowSub
        End Get
        Set(value As Long?)
            _intIsAllowSub = value
        End Set
    End Property
    Dim _IsEnglish As Long?
    <DBColumn>
    Public Property IsEnglish() As Long?
        Get
            Return _IsEnglish
        End Get
        Set(value As Long?)
            _IsEnglish = value
        End Set
    End Property


    Dim _strOpr As String
    <DBColumn>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property

    Dim _strError As String
    <DBColumn>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property
    Dim _strLastUpdatedBy As String
    Dim _dtmLastUpdatedDate As Date
    <DBColumn>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(value As Date)
            _dtmLastUpdatedDate = value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the property lstSublAccount; the field and property are spelled
    ''' differently, so search for both when tracing this list.
    ''' </summary>
    Dim _lstSubAccount As SerializableList(Of SubAccountData)
    <DBColumn>
    Public Property lstSublAccount() As SerializableList(Of SubAccountData)
        Get
            Return _lstSubAccount
        End Get
        Set(value As SerializableList(Of SubAccountData))
            _lstSubAccount = value
        End Set
    End Property
    Dim _dblBalance As Double?
    <DBColumn>
    Public Property dblBalance() As Double?
        Get
            Return _dblBalance
        End Get
        Set(value As Double?)
            _dblBalance = value
        End Set
    End Property
#End Region

    Public Sub New()

        ' "intSubCode" is the key property named by SubAccountData's arrGetPK. Assigning Nothing
        ' through the setter later replaces this list, and callers then see Nothing.
        lstSublAccount = New SerializableList(Of SubAccountData)("intSubCode")

    End Sub
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If (TypeOf (other) Is ControlAccountData) Then
            Dim x = CType(other, ControlAccountData)

            ' Returns True for any ControlAccountData, so this override never reports a field
            ' difference.
            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If (TypeOf (iobjOther) Is ControlAccountData) Then
            Dim obj As ControlAccountData = CType(iobjOther, ControlAccountData)
            ' Text comparison of Long?: an unset code renders as an empty string, so two unset
            ' codes match, and 7 against 7 gives "7" = "7" and returns True.
            If Not (obj.intControlCode.ToString = intControlCode.ToString) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
