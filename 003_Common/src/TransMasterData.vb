''' <summary>
''' Carries the header of one transaction, keyed by intTransCode. It holds an amount, a balance, a
''' description, intFinYearCode, intVPCode and strVPCode, a posting flag, a date with an optional
''' from/to range, and its lines in lstTransDetailData. The constructor creates that line list keyed
''' by intTransCode and intSerialCode, the same pair TransDetailData names as its key. blnEqualsBPK
''' matches headers by the text of intTransCode, and blnCompareTwoObjects reports a difference only
''' when the descriptions differ.
''' </summary>
Public Class TransMasterData
    Inherits BaseData
#Region "Table Columns"
    Dim _arrGetPK() As String = {"intTransCode"}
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
    Dim _dblAmount As Double?
    <DBColumn>
    Public Property dblAmount() As Double?
        Get
            Return _dblAmount
        End Get
        Set(value As Double?)
            _dblAmount = value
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
    Dim _intFinYearCode As Long?
    <DBColumn>
    Public Property intFinYearCode() As Long?
        Get
            Return _intFinYearCode
        End Get
        Set(value As Long?)
            _intFinYearCode = value
        End Set
    End Property

    Dim _intVPCode As Long?
    <DBColumn>
    Public Property intVPCode() As Long?
        Get
            Return _intVPCode
        End Get
        Set(value As Long?)
            _intVPCode = value
        End Set
    End Property


    Dim _strVPCode As String
    <DBColumn>
    Public Property strVPCode() As String
        Get
            Return _strVPCode
        End Get
        Set(value As String)
            _strVPCode = value
        End Set
    End Property
    Dim _strTransDesc As String
    <DBColumn>
    Public Property strTransDesc() As String
        Get
            Return _strTransDesc
        End Get
        Set(value As String)
            _strTransDesc = value
        End Set
    End Property
    ''' <summary>
    ''' The value is stored as a plain Date even though the property exposes Date?, so the getter
    ''' never returns Nothing.
    ''' </summary>
    Dim _dtmTransDate As Date
    <DBColumn>
    Public Property dtmTransDate() As Date?
        Get
            Return _dtmTransDate
        End Get
        Set(value As Date?)
            ' GetValueOrDefault turns Nothing into Date.MinValue, so assigning Nothing and reading
            ' back gives Date.MinValue, while a real date comes back unchanged.
            _dtmTransDate = value.GetValueOrDefault()
        End Set
    End Property

    ''' <summary>
    ''' Unlike dtmTransDate, this field and _dtmDateTo keep Nothing when they are unset.
    ''' </summary>
    Dim _dtmDateFrom As Date?
    <DBColumn>
    Public Property dtmDateFrom() As Date?
        Get
            Return _dtmDateFrom
        End Get
        Set(value As Date?)
            _dtmDateFrom = value
        End Set
    End Property


    Dim _dtmDateTo As Date?
    <DBColumn>
    Public Property dtmDateTo() As Date?
        Get
            Return _dtmDateTo
        End Get
        Set(value As Date?)
            _dtmDateTo = value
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

    Dim _IsPosted As Long?
    <DBColumn>
    Public Property IsPosted() As Long?
        Get
            Return _IsPosted
        End Get
        Set(value As Long?)
            _IsPosted = value
        End Set
    End Property
    ''' <summary>
    ''' This is the only property in this class without the &lt;DBColumn&gt; attribute.
    ''' </summary>
    Dim _lstTransDetailData As SerializableList(Of TransDetailData)
    Public Property lstTransDetailData() As SerializableList(Of TransDetailData)
        Get
            Return _lstTransDetailData
        End Get
        Set(value As SerializableList(Of TransDetailData))
            _lstTransDetailData = value
        End Set
    End Property
#End Region
    Public Sub New()
        ' Passes both key names of TransDetailData, in the same order as its arrGetPK.
        lstTransDetailData = New SerializableList(Of TransDetailData)("intTransCode", "intSerialCode")

    End Sub
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If (TypeOf (other) Is TransMasterData) Then
            Dim x = CType(other, TransMasterData)

            ' Only strTransDesc is compared, so two headers that differ only in amount, date or
            ' lines still return True.
            If (strCheckNothing(x.strTransDesc).Trim <> strCheckNothing(strTransDesc)) Then
                Return False
            End If

            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If (TypeOf (iobjOther) Is TransMasterData) Then
            Dim obj As TransMasterData = CType(iobjOther, TransMasterData)
            ' Text comparison: transaction 501 against 501 gives "501" on both sides. An unset
            ' code renders as "", so two unset headers match each other.
            If Not (obj.intTransCode.ToString = intTransCode.ToString) Then
                Return False

            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
