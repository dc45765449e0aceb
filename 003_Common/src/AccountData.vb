''' <summary>
''' Carries one record at the bottom of the Head, Control, Sub, Account chain. It holds its own
''' intAccountCode, the codes of its head, control and sub parents, names in two languages, flags
''' and a balance. Each value sits in a private backing field behind a &lt;DBColumn&gt; property.
''' The base class reads the key through arrGetPK. blnEqualsBPK matches two records on
''' intAccountCode alone, while blnCompareTwoObjects accepts any other AccountData. SubAccountData
''' holds these records in its lstAccount list, built with the same key name.
''' </summary>
Public Class AccountData
    Inherits BaseData
#Region "Table Columns"
    ''' <summary>
    ''' The entry must spell a property name of this class exactly; SubAccountData passes the same
    ''' text, "intAccountCode", when it creates its lstAccount list.
    ''' </summary>
    Dim _arrGetPK() As String = {"intAccountCode"}

    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    ''' <summary>
    ''' The parent codes (head, control, sub) are stored next to the record's own code, but neither
    ''' override below looks at them.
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
    Dim _intAccountCode As Long?
    <DBColumn>
    Public Property intAccountCode() As Long?
        Get
            Return _intAccountCode
        End Get
        Set(value As Long?)
            _intAccountCode = value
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
    ''' <summary>
    ''' Date is not nullable, so a new instance holds Date.MinValue until it is set, while the
    ''' nullable columns start as Nothing.
    ''' </summary>
    <DBColumn>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(value As Date)
            _dtmLastUpdatedDate = value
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

    ''' <summary>
    ''' Reports every AccountData as matching, whatever its field values hold; any other BaseData
    ''' subtype gives False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If (TypeOf (other) Is AccountData) Then
            Dim x = CType(other, AccountData)

            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If (TypeOf (iobjOther) Is AccountData) Then
            Dim obj As AccountData = CType(iobjOther, AccountData)
            ' Compares the text forms of the nullable codes: 42 against 42 gives "42" = "42" and
            ' matches, a code with no value renders as "", so two records both lacking
            ' intAccountCode also match, and 42 against no value ("42" vs "") fails.
            If Not (obj.intAccountCode.ToString = intAccountCode.ToString) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
