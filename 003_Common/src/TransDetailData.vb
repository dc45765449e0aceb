''' <summary>
''' Carries one line of a transaction, keyed by the pair intTransCode and intSerialCode. It holds
''' the account the line posts to, its debit and credit amounts, a balance, and both a text and a
''' numeric debit indicator. TransMasterData holds these lines in its lstTransDetailData list,
''' created with the same two key names. Both overrides here inspect values: blnCompareTwoObjects
''' checks account, credit and debit, and blnEqualsBPK requires the key pair and those three values
''' to agree, all compared in their text forms.
''' </summary>
Public Class TransDetailData
    Inherits BaseData
#Region "Table Columns"
    ''' <summary>
    ''' Composite key made of two property names; TransMasterData's constructor passes the same two
    ''' names in the same order.
    ''' </summary>
    Dim _arrGetPK() As String = {"intTransCode", "intSerialCode"}

    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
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
    Dim _strIsDebit As String
    <DBColumn>
    Public Property strIsDebit() As String
        Get
            Return _strIsDebit
        End Get
        Set(value As String)
            _strIsDebit = value
        End Set
    End Property
    Dim _intIsDebit As Long?
    <DBColumn>
    Public Property intIsDebit() As Long?
        Get
            Return _intIsDebit
        End Get
        Set(value As Long?)
            _intIsDebit = value
        End Set
    End Property
    Dim _strAccountName As String
    <DBColumn>
    Public Property strAccountName() As String
        Get
            Return _strAccountName
        End Get
        Set(value As String)
            _strAccountName = value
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
    Dim _intTransCode As Long?
    <DBColumn>
    Public Property intTransCode() As Long?
        Get
            Return _intTransCode
        End Get
        Set(value As Long?)
            _intTransCode = value
        End Set
    End Property
    Dim _intSerialCode As Long?
    <DBColumn>
    Public Property intSerialCode() As Long?
        Get
            Return _intSerialCode
        End Get
        Set(value As Long?)
            _intSerialCode = value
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
    Dim _dblCredit As Double?
    <DBColumn>
    Public Property dblCredit() As Double?
        Get
            Return _dblCredit
        End Get
        Set(value As Double?)
            _dblCredit = value
        End Set
    End Property
    Dim _dblDebit As Double?
    <DBColumn>
    Public Property dblDebit() As Double?
        Get
            Return _dblDebit
        End Get
        Set(value As Double?)
            _dblDebit = value
        End Set
    End Property
#End Region

    Public Sub New()

    End Sub
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If (TypeOf (other) Is TransDetailData) Then
            Dim x = CType(other, TransDetailData)
            ' Each value is turned into text before the comparison: a credit of 250.5 on both
            ' sides gives "250.5" twice and passes, while an unset nullable renders as an empty
            ' string on that side.
            If (strCheckNothing(x.intAccountCode.ToString).Trim <> strCheckNothing(intAccountCode.ToString)) Then
                Return False
            End If
            If (strCheckNothing(x.dblCredit.ToString).Trim <> strCheckNothing(dblCredit.ToString)) Then
                Return False
            End If
            If (strCheckNothing(x.dblDebit.ToString).Trim <> strCheckNothing(dblDebit.ToString)) Then
                Return False
            End If
            ' Reached only when account, credit and debit all agree in their text forms; the key
            ' fields are not checked here.
            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If (TypeOf (iobjOther) Is TransDetailData) Then
            Dim obj As TransDetailData = CType(iobjOther, TransDetailData)

            ' The checks run in order and stop at the first difference: transaction code, serial,
            ' then account, credit and debit. Two lines with the same key but a changed amount,
            ' for example debit 100 against debit 120, therefore return False.
            If Not (obj.intTransCode.ToString = intTransCode.ToString) Then
                Return False
            ElseIf Not (obj.intSerialCode.ToString = intSerialCode.ToString) Then
                Return False
            ElseIf Not (strCheckNothing(obj.intAccountCode).Trim = strCheckNothing(intAccountCode.ToString).Trim) Then
                Return False
            ElseIf Not (strCheckNothing(obj.dblCredit).Trim = strCheckNothing(dblCredit.ToString).Trim) Then
                Return False
            ElseIf Not (strCheckNothing(obj.dblDebit).Trim = strCheckNothing(dblDebit.ToString).Trim) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
