''' <summary>
''' Carries one record between ControlAccountData and AccountData. It holds its own intSubCode, the
''' parent head and control codes, names in two languages, flags, a balance, explanation text and
''' the AccountData records under it. It repeats several AccountData columns: intGroupOf,
''' strAccount_Explanation and IsPaymentMethod. The constructor builds lstAccount keyed by
''' intAccountCode. ControlAccountData collects instances of this class in its lstSublAccount list
''' keyed by intSubCode, and blnEqualsBPK matches two records by the text of intSubCode alone.
''' </summary>
Public Class SubAccountData
    Inherits BaseData
#Region "Table Columns"
    ''' <summary>
    ''' Must match the intSubCode property name exactly; ControlAccountData passes the same string
    ''' when it creates its child list.
    ''' </summary>
    Dim _arrGetPK() As String = {"intSubCode"}

    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    ''' <summary>
    ''' These are parent keys: intHeadCode names the key of HeadAccountData and intControlCode that
    ''' of ControlAccountData. Neither enters the comparisons below.
    ''' </summary>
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

    Dim _intSubCode As Long?
    <DBColumn>
    Public Property intSubCode() As Long?
        Get
            Return _intSubCode
        End Get
        Set(value As Long?)
            _intSubCode = value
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
    ''' <summary>
    ''' Date is a value type, so an unset value here shows up as Date.MinValue rather than Nothing.
    ''' </summary>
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
    ''' Holds the child records. Adding an AccountData here does not copy this record's intSubCode
    ''' or parent codes into it, because neither class contains code that does so.
    ''' </summary>
    Dim _lstAccount As SerializableList(Of AccountData)
    <DBColumn>
    Public Property lstAccount() As SerializableList(Of AccountData)
        Get
            Return _lstAccount
        End Get
        Set(value As SerializableList(Of AccountData))
            _lstAccount = value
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
    Dim _intGroupOf As Long?
    <DBColumn>
    Public Property intGroupOf() As Long?
        Get
            Return _intGroupOf
        End Get
        Set(value As Long?)
            _intGroupOf = value
        End Set
    End Property
    Dim _strAccount_Explanation As String
    <DBColumn>
    Public Property strAccount_Explanation() As String
        Get
            Return _strAccount_Explanation
        End Get
        Set(value As String)
            _strAccount_Explanation = value
        End Set
    End Property
    Dim _IsPaymentMethod As Long?
    <DBColumn>
    Public Property IsPaymentMethod() As Long?
        Get
            Return _IsPaymentMethod
        End Get
        Set(value As Long?)
            _IsPaymentMethod = value
        End Set
    End Property
#End Region
    Public Sub New()

        ' "intAccountCode" matches AccountData's arrGetPK. lstAccount is not Nothing after
        ' construction unless a caller later sets it so.
        lstAccount = New SerializableList(Of AccountData)("intAccountCode")

    End Sub
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If (TypeOf (other) Is SubAccountData) Then
            Dim x = CType(other, SubAccountData)

            ' True for every SubAccountData, whatever its fields hold.
            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If (TypeOf (iobjOther) Is SubAccountData) Then
            Dim obj As SubAccountData = CType(iobjOther, SubAccountData)
            ' Equality by text: 12 against 12 gives "12" on both sides. An unset intSubCode
            ' renders as "", so two unset records match each other but never one that has a value.
            If Not (obj.intSubCode.ToString = intSubCode.ToString) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
