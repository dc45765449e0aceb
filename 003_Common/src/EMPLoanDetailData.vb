' Carries one loan-detail row as nullable DBColumn properties: party, amount, pay date, and paid
' and posted flags. It also implements BaseData's two comparisons. arrGetPK and blnEqualsBPK both
' key on intTheCode, so the stored key and the matching key agree. blnCompareTwoObjects reads no
' field at all.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Public Class EMPLoanDetailData
    Inherits BaseData
    Private _intTheCode As Nullable(Of Long)
    Private _intIsPosted As Nullable(Of Long)
    Private _intIsPaid As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _dblAmount As Nullable(Of Double)
    Private _intParty_Code As Nullable(Of Long)
    Private _PayDate As Nullable(Of Date)
    ''' <summary>
    ''' Names intTheCode as the primary key property, so this string must stay equal to that
    ''' property's name.
    ''' </summary>
    Private _arrGetPK() As String = {"intTheCode"}

    <DBColumn> Public Property intParty_Code() As Nullable(Of Long)
        Get
            Return _intParty_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intParty_Code = value
        End Set
    End Property
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    ''' <summary>
    ''' Backed by _PayDate rather than a field named after the property, so look for that field when
    ''' changing this property.
    ''' </summary>
    <DBColumn> Public Property dtmPayDate() As Nullable(Of Date)

        Get
            Return _PayDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _PayDate = value
        End Set
    End Property
    <DBColumn> Public Property dblAmount() As Nullable(Of Double)
        Get
            Return _dblAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblAmount = value
        End Set
    End Property

    <DBColumn> Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property

    <DBColumn> Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal value As String)
            _strError = value
        End Set
    End Property

    <DBColumn> Public Property intIsPaid() As Nullable(Of Long)
        Get
            Return _intIsPaid
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intIsPaid = value
        End Set
    End Property
    <DBColumn> Public Property intIsPosted() As Nullable(Of Long)
        Get
            Return _intIsPosted
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intIsPosted = value
        End Set
    End Property
    <DBColumn> Public Property intTheCode() As Nullable(Of Long)
        Get
            Return _intTheCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intTheCode = value
        End Set
    End Property
    ''' <summary>
    ''' Any EMPLoanDetailData counts as unchanged against another, whatever its amounts, dates or
    ''' flags hold. Only Nothing or a different type returns False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is EMPLoanDetailData Then
            Dim objOther As EMPLoanDetailData
            objOther = CType(other, EMPLoanDetailData)

            Return True

        End If

        Return False
    End Function

    ''' <summary>
    ''' Matches on intTheCode as trimmed text, so two details with code 12 match even if their
    ''' amounts, dates or flags differ.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf iobjOther Is EMPLoanDetailData Then
            If Not strCheckNothing(CType(iobjOther, EMPLoanDetailData).intTheCode).Trim() = strCheckNothing(intTheCode.ToString()).Trim() Then

                Return False

            End If

            Return True
        End If
        Return False
    End Function
End Class
