''' <summary>
''' One expense entry on a contract, holding name, amounts, paid flag, payment type and dates.
''' </summary>
Public Class ContractMoneyData
    Inherits BaseData

    ''' <summary>
    ''' _intExpCode plays no part in either comparison. Two entries with different codes but the
    ''' same name still count as duplicates in blnEqualsBPK.
    ''' </summary>
    Private _intExpCode As Nullable(Of Long)
    Private _strExp As String
    Private _strExpDesc As String
    Private _strOpr As String
    Private _strError As String
    Private _dtmExpDate As Nullable(Of DateTime)
    Private _intContractCode As Nullable(Of Long)

    ''' <summary>
    ''' _blnIsPaid holds a Long, not a Boolean. The change test compares its printed text, so two
    ''' different numbers count as a change, and so does a number against an unset value.
    ''' </summary>
    Private _blnIsPaid As Nullable(Of Long)
    Private _dblExpAmount As Nullable(Of Double)
    ''' <summary>
    ''' The original amount and dblExpAmount are set independently. Nothing in this class keeps one
    ''' tied to the other.
    ''' </summary>
    Private _dblExpOrginal As Nullable(Of Double)
    ''' <summary>
    ''' _intExpPaidType and _strExpPaidType are set separately, and nothing here keeps the text in
    ''' step with the code. Only the code is read by the change test.
    ''' </summary>
    Private _intExpPaidType As Nullable(Of Long)
    Private _strExpPaidType As String
    Private _dtmExpReceiveDate As Nullable(Of DateTime)
    Private _strCaseCodeCustom As String


#Region "Public Function"
    <DBColumn>
    Public Property strCaseCodeCustom() As String
        Get
            Return Me._strCaseCodeCustom
        End Get
        Set(ByVal Value As String)
            Me._strCaseCodeCustom = Value
        End Set
    End Property
    <DBColumn>
    Public Property intExpPaidType() As Nullable(Of Long)
        Get
            Return Me._intExpPaidType
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intExpPaidType = Value
        End Set
    End Property
    <DBColumn>
    Public Property strExpPaidType() As String
        Get
            Return Me._strExpPaidType
        End Get
        Set(ByVal Value As String)
            Me._strExpPaidType = Value
        End Set
    End Property

    <DBColumn>
    Public Property dblExpOrginal() As Nullable(Of Double)
        Get
            Return Me._dblExpOrginal
        End Get
        Set(ByVal Value As Nullable(Of Double))
            Me._dblExpOrginal = Value
        End Set
    End Property


    <DBColumn>
    Public Property dblExpAmount() As Nullable(Of Double)
        Get
            Return Me._dblExpAmount
        End Get
        Set(ByVal Value As Nullable(Of Double))
            Me._dblExpAmount = Value
        End Set
    End Property
    <DBColumn>
    Public Property dtmExpDate() As Nullable(Of DateTime)
        Get
            Return Me._dtmExpDate
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            Me._dtmExpDate = Value
        End Set
    End Property

    <DBColumn>
    Public Property dtmExpReceiveDate() As Nullable(Of DateTime)
        Get
            Return Me._dtmExpReceiveDate
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            Me._dtmExpReceiveDate = Value
        End Set
    End Property

    <DBColumn>
    Public Property strExp() As String
        Get
            Return Me._strExp
        End Get
        Set(ByVal Value As String)
            Me._strExp = Value
        End Set
    End Property


    <DBColumn>
    Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal Value As String)
            Me._strOpr = Value
        End Set
    End Property

    <DBColumn>
    Public Property strError() As String
        Get
            Return Me._strError
        End Get
        Set(ByVal Value As String)
            Me._strError = Value
        End Set
    End Property
    <DBColumn>
    Public Property strExpDesc() As String
        Get
            Return Me._strExpDesc
        End Get
        Set(ByVal Value As String)
            Me._strExpDesc = Value
        End Set
    End Property
    <DBColumn>
    Public Property blnIsPaid() As Nullable(Of Long)
        Get
            Return Me._blnIsPaid
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._blnIsPaid = Value
        End Set
    End Property
    <DBColumn>
    Public Property intExpCode() As Nullable(Of Long)
        Get
            Return Me._intExpCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intExpCode = Value
        End Set
    End Property


    <DBColumn>
    Public Property intContractCode() As Nullable(Of Long)
        Get
            Return Me._intContractCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intContractCode = Value
        End Set
    End Property


    ''' <summary>
    ''' Change test on name, amount, paid flag, paid type and expense date. Description, receive
    ''' date, original amount and contract code are not compared.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' A Nothing argument or a record of any other type fails the TypeOf test, so the method
        ' returns False rather than throwing.
        If TypeOf other Is ContractMoneyData Then
            Dim objOther As ContractMoneyData = CType(other, ContractMoneyData)
            ' Only the other record's name is trimmed. With Me.strExp " Rent" and the other
            ' "Rent", this returns False, a change, while blnEqualsBPK calls the same two records
            ' duplicates.
            If strCheckNothing(objOther.strExp).Trim <> strCheckNothing(Me.strExp) Then
                Return False
            ElseIf strCheckNothing(objOther.dblExpAmount.ToString).Trim <> strCheckNothing(Me.dblExpAmount.ToString) Then
                Return False
            ElseIf objOther.blnIsPaid.ToString <> Me.blnIsPaid.ToString Then
                Return False
            ElseIf objOther.intExpPaidType.ToString <> Me.intExpPaidType.ToString Then
                Return False
            ElseIf objOther.dtmExpDate.ToString <> Me.dtmExpDate.ToString Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The duplicate test uses the expense name alone, trimmed on both sides. Two expenses with the
    ''' same name but different amounts or contracts count as duplicates.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean

        If TypeOf iobjOther Is ContractMoneyData Then
            Dim objOther As ContractMoneyData = CType(iobjOther, ContractMoneyData)
            ' The <> text comparison follows the project's Option Compare setting. Under the
            ' default Binary setting, "Rent" and "rent" are not duplicates.
            If strCheckNothing(objOther.strExp).Trim <> strCheckNothing(Me.strExp).Trim Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

#End Region

End Class
