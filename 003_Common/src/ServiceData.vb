''' <summary>
''' Billable service, keyed by service code, with its account pair, calculation type and value.
''' </summary>
Public Class ServiceData
	Inherits BaseData
    ''' <summary>
    ''' Only the base constructor runs, so every Nullable field and every String field here starts
    ''' as Nothing until its property is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
	End Sub
    Private _intServiceCode As Nullable(Of Int64)
    Private _intCategoryCode As Nullable(Of Int64)
    Private _intSubCode As Nullable(Of Int64)
    ''' <summary>
    ''' The active flag is a 64-bit number rather than a Boolean, and blnCompareTwoObjects compares
    ''' it as text, so an unset flag ("") differs from 0 ("0").
    ''' </summary>
    Private _intActive As Nullable(Of Int64)
    ''' <summary>
    ''' Both account codes are Nullable Double, with _dblAccountCode_Aganist holding the counter
    ''' account of the pair, and both take part in blnCompareTwoObjects.
    ''' </summary>
    Private _dblAccountCode As Nullable(Of Double)
    Private _dblAccountCode_Aganist As Nullable(Of Double)
    Private _strServiceName As String
    ''' <summary>
    ''' _strOpr and _strError are plain text columns with no checks in this class, and neither
    ''' affects either comparison.
    ''' </summary>
    Private _strOpr As String
    Private _strError As String
    Private _strAccount_Desc As String
    Private _strAccount_To_Desc As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' This is a plain Date, not nullable, so when unset it holds Date.MinValue rather than
    ''' Nothing.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date
    ''' <summary>
    ''' The calculation type is held twice, as a number here and as text in _strCalculate_Type.
    ''' Nothing in this class keeps the two in step, so setting one leaves the other as it was.
    ''' </summary>
    Private _intCalcutalte_Type As Nullable(Of Int64)
    Private _strCalculate_Type As String
    ''' <summary>
    ''' The value is Nullable, so an unset value stays Nothing rather than reading as 0.
    ''' </summary>
    Private _dblValue As Nullable(Of Double)
    Private _intPartyCode As Nullable(Of Int64)
    Private _intSALCode As Nullable(Of Int64)
    Private _dtmEffectiveDate As Nullable(Of Date)

    ''' <summary>
    ''' These names sit beside _intCategoryCode and _intSubCode, but only the category code takes
    ''' part in blnCompareTwoObjects.
    ''' </summary>
    Private _strCategoryName As String
    Private _strSubName As String

    ''' <summary>
    ''' This must name the same field that blnEqualsBPK compares.
    ''' </summary>
    Dim _arrGetPK() As String = {"intServiceCode"}
    ''' <summary>
    ''' The field array itself is returned rather than a copy, so a caller that writes into it
    ''' changes the key list seen by later calls on this instance.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property strCategoryName() As String
        Get
            Return _strCategoryName
        End Get
        Set(ByVal value As String)
            _strCategoryName = value
        End Set
    End Property
    <DBColumn()> Public Property strSubName() As String
        Get
            Return _strSubName
        End Get
        Set(ByVal value As String)
            _strSubName = value
        End Set
    End Property
    <DBColumn()> Public Property intSubCode() As Nullable(Of Int64)
        Get
            Return _intSubCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intSubCode = value
        End Set
    End Property
    <DBColumn()> Public Property dtmEffectiveDate() As Nullable(Of Date)
        Get
            Return _dtmEffectiveDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmEffectiveDate = value
        End Set
    End Property
    <DBColumn()> Public Property intPartyCode() As Nullable(Of Int64)
        Get
            Return _intPartyCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intPartyCode = value
        End Set
    End Property
    <DBColumn()> Public Property intSALCode() As Nullable(Of Int64)
        Get
            Return _intSALCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intSALCode = value
        End Set
    End Property
    <DBColumn()> Public Property strCalculate_Type() As String
        Get
            Return _strCalculate_Type
        End Get
        Set(ByVal value As String)
            _strCalculate_Type = value
        End Set
    End Property
    <DBColumn()> Public Property dblAccountCode_Aganist() As Nullable(Of Double)
        Get
            Return _dblAccountCode_Aganist
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblAccountCode_Aganist = value
        End Set
    End Property
    <DBColumn()> Public Property dblAccountCode() As Nullable(Of Double)
        Get
            Return _dblAccountCode
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblAccountCode = value
        End Set
    End Property
    <DBColumn()> Public Property intCalcutalte_Type() As Nullable(Of Int64)
        Get
            Return _intCalcutalte_Type
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intCalcutalte_Type = value
        End Set
    End Property
    <DBColumn()> Public Property dblValue() As Nullable(Of Double)
        Get
            Return _dblValue
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblValue = value
        End Set
    End Property


    <DBColumn()> Public Property strServiceName() As String
        Get
            Return _strServiceName
        End Get
        Set(ByVal value As String)
            _strServiceName = value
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

    <DBColumn()> Public Property strAccount_Desc() As String
        Get
            Return _strAccount_Desc
        End Get
        Set(ByVal value As String)
            _strAccount_Desc = value
        End Set
    End Property
    <DBColumn()> Public Property strAccount_To_Desc() As String
        Get
            Return _strAccount_To_Desc
        End Get
        Set(ByVal value As String)
            _strAccount_To_Desc = value
        End Set
    End Property
    <DBColumn()> Public Property intActive() As Nullable(Of Int64)
        Get
            Return _intActive
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intActive = value
        End Set
    End Property
    <DBColumn()> Public Property intCategoryCode() As Nullable(Of Int64)
        Get
            Return _intCategoryCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intCategoryCode = value
        End Set
    End Property
    <DBColumn()> Public Property intServiceCode() As Nullable(Of Int64)
        Get
            Return _intServiceCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intServiceCode = value
        End Set
    End Property
    ''' <summary>
    ''' The last-updated user and date change only through their setters, and nothing in this class
    ''' fills them in when other fields change.
    ''' </summary>
    <DBColumn()> Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal value As String)
            _strLastUpdatedBy = value
        End Set
    End Property
    <DBColumn()> Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal value As Date)
            _dtmLastUpdatedDate = value
        End Set
    End Property
    ''' <summary>
    ''' Returns True only when name, active flag, account code, counter account code and category
    ''' code all match as text. Value, calculation type, effective date, party, SAL code, sub code
    ''' and the descriptions are not compared, so a change to them alone counts as no change. Any
    ''' other type gives False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' The type test runs first, so the CType below can't fail when another subclass of
        ' BaseData is passed.
        If TypeOf other Is ServiceData Then
            Dim objAnotherInstance As ServiceData = CType(other, ServiceData)
            ' Only the other instance's name is trimmed. For example, other "Wash " against this
            ' "Wash" matches, while other "Wash" against this "Wash " does not.
            If Not strCheckNothing(objAnotherInstance.strServiceName).Trim() = strCheckNothing(Me.strServiceName) Then
                Return False
            End If

            ' ToString on a Nullable with no value gives an empty string, so two unset flags
            ' match. An unset flag against 0 compares "" with "0" and returns False.
            If Not strCheckNothing(objAnotherInstance.intActive.ToString).Trim() = strCheckNothing(Me.intActive.ToString()) Then
                Return False
            End If

            ' Account codes are Doubles compared by their printed text, so codes that differ only
            ' past the 15th significant digit match.
            If Not strCheckNothing(objAnotherInstance.dblAccountCode.ToString).Trim() = strCheckNothing(Me.dblAccountCode.ToString()) Then
                Return False
            End If
            ' The counter account is compared the same way, so Nothing on one side and a set code
            ' on the other gives "" against the code's text and returns False.
            If Not strCheckNothing(objAnotherInstance.dblAccountCode_Aganist.ToString).Trim() = strCheckNothing(Me.dblAccountCode_Aganist.ToString()) Then
                Return False
            End If
            ' The category code is the last check, so reaching the Return below means all five
            ' fields matched.
            If Not strCheckNothing(objAnotherInstance.intCategoryCode.ToString).Trim() = strCheckNothing(Me.intCategoryCode.ToString()) Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' The key match uses intServiceCode only, so records with different names or categories but
    ''' the same code count as the same key.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is ServiceData Then
            ' Both sides become text and are trimmed before comparing, so codes 42 and 42 match
            ' through "42". The other side is passed as the Nullable itself while this side calls
            ' ToString first, and both then go through strCheckNothing.
            If Not strCheckNothing(CType(iobjOther, ServiceData).intServiceCode).Trim() = strCheckNothing(Me.intServiceCode.ToString()).Trim() Then
                Return False
            End If
            Return True
        End If
        ' Anything that is not a ServiceData, including Nothing, since TypeOf Nothing is False,
        ' never shares a key with a service.
        Return False
    End Function
End Class
