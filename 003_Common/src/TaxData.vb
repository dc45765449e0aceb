''' <summary>
''' Holds one tax record as a BaseData object: intTaxCode, strTaxName, dblTaxValue, intActive and
''' bookkeeping strings, each behind a plain property. arrGetPK names intTaxCode as the key
''' property. However, both blnEqualsBPK and blnCompareTwoObjects decide on strTaxName and
''' intActive, turned into text and passed through strCheckNothing.
''' </summary>
Public Class TaxData
	Inherits BaseData

    Public Sub New()
        MyBase.New()
	End Sub

    Private _intTaxCode As Nullable(Of Int64)
    Private _intActive As Nullable(Of Int64)
    Private _strTaxName As String
    ''' <summary>
    ''' Its property has no DBColumn attribute, and neither comparison reads it, so two taxes that
    ''' differ only in value compare equal.
    ''' </summary>
    Private _dblTaxValue As Nullable(Of Double)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Date
    ''' <summary>
    ''' Names intTaxCode as the key property. arrGetPK hands out this same array instance.
    ''' </summary>
    Dim _arrGetPK() As String = {"intTaxCode"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property


    Public Property dblTaxValue() As Nullable(Of Double)
        Get
            Return _dblTaxValue
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblTaxValue = value
        End Set
    End Property
    <DBColumn()> Public Property strTaxName() As String
        Get
            Return _strTaxName
        End Get
        Set(ByVal value As String)
            _strTaxName = value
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

    <DBColumn()> Public Property intActive() As Nullable(Of Int64)
        Get
            Return _intActive
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intActive = value
        End Set
    End Property
    <DBColumn()> Public Property intTaxCode() As Nullable(Of Int64)
        Get
            Return _intTaxCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intTaxCode = value
        End Set
    End Property

    ''' <summary>
    ''' Content check limited to strTaxName and intActive. intTaxCode, dblTaxValue and the update
    ''' fields play no part. An argument of another type, or Nothing, gives False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is TaxData Then
            Dim objAnotherInstance As TaxData = CType(other, TaxData)
            If Not strCheckNothing(objAnotherInstance.strTaxName).Trim() = strCheckNothing(Me.strTaxName) Then
                Return False
            End If

            ' An unset intActive reaches strCheckNothing as empty text from Nullable ToString,
            ' while an explicit 0 reaches it as "0".
            If Not strCheckNothing(objAnotherInstance.intActive.ToString).Trim() = strCheckNothing(Me.intActive.ToString()) Then
                Return False
            End If

            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Key match on strTaxName and intActive, not on intTaxCode. Two records named "A" with
    ''' intActive 1 match even when their codes differ, while the same record after a change to
    ''' intActive no longer matches itself.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is TaxData Then
            Dim other As TaxData = CType(iobjOther, TaxData)
            If Not strCheckNothing(other.strTaxName).Trim() = strCheckNothing(Me.strTaxName).Trim() Then
                Return False
            End If
            If Not strCheckNothing(other.intActive).Trim() = strCheckNothing(Me.intActive.ToString()).Trim() Then
                Return False
            End If

            Return True
        End If
        Return False
    End Function
End Class
