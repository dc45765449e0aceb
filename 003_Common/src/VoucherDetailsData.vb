''' <summary>
''' Holds one voucher line as a flat record of nullable codes, amounts, hours, minutes and display
''' names, and derives from BaseData. Nearly every property carries the DBColumn attribute and only
''' stores and returns its backing field, so no value is checked or derived inside this class. Two
''' overrides decide whether two lines are the same: blnCompareTwoObjects matches the amount, rate,
''' time and fee values, and blnEqualsBPK matches voucher number and service code. Both compare
''' values as text after passing them through strCheckNothing, so a missing number and an empty
''' string count as equal.
''' </summary>
Public Class VoucherDetailsData
    Inherits BaseData
    Private _strVoucherNo As String
    ''' <summary>
    ''' Service code is the one field that takes part in both comparison overrides below.
    ''' </summary>
    Private _intService_Code As Nullable(Of Long)
    ''' <summary>
    ''' Item code is the single name listed in _arrGetPK, but neither comparison override reads it.
    ''' </summary>
    Private _intItem_Code As Nullable(Of Long)
    Private _strServiceName As String
    Private _strServiceCategory As String
    Private _intFeeType As Nullable(Of Long)
    Private _strFeeType As String
    ''' <summary>
    ''' Amount and rate are nullable doubles; in the comparisons a missing value formats as an empty
    ''' string, so Nothing on both sides matches.
    ''' </summary>
    Private _dblAmount As Nullable(Of Double)
    Private _dblRateValue As Nullable(Of Double)
    Private _intRelated_Category As Nullable(Of Long)
    Private _strtRelated_Category As String
    Private _strtRelated_Name As String
    Private _intRelated_Code As Nullable(Of Long)
    Private _strCaseName As String
    Private _strCustomCaseName As String
    Private _strContractTypeName As String
    Private _strContractType_Sub_Name As String
    Private _strNote As String
    Private _strOpr As String
    Private _strError As String
    Private _strMonthName As String  'nvarchar(16), Null
    Private _intYear As Nullable(Of Long) 'bigint, Null
    Private _strType As String
    Private _strPaymentType As String 'nvarchar(16), Null
    ''' <summary>
    ''' Hours and minutes are stored as separate nullable longs and nothing here carries minutes
    ''' over into hours, so 1 hour 75 minutes and 2 hours 15 minutes are different values to
    ''' blnCompareTwoObjects.
    ''' </summary>
    Private _intHours As Nullable(Of Long) 'bigint, Null
    Private _intMints As Nullable(Of Long) 'bigint, Null
    Private _intCalculateType As Nullable(Of Long) 'bigint, Null
    Private _intRateCode As Nullable(Of Long) 'bigint, Null
    Private _strRateName As String
    ''' <summary>
    ''' The total hours and minutes are set independently of intHours and intMints; no code in this
    ''' class keeps the totals in step with them.
    ''' </summary>
    Private _intTotalHours As Nullable(Of Long)
    Private _intTotalMints As Nullable(Of Long)
    Private _intAccountCode As Nullable(Of Long)
    Private _strCalculateType As String
    ''' <summary>
    ''' The getter returns this array itself rather than a copy, so a caller that changes an element
    ''' changes the key list of this instance.
    ''' </summary>
    Private _arrGetPK() As String = {"intItem_Code"}

    ''' <summary>
    ''' Overrides BaseData's key-name list with the single name intItem_Code.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property intAccountCode() As Nullable(Of Long)
        Get
            Return _intAccountCode
        End Get
        Set(value As Nullable(Of Long))
            _intAccountCode = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCalculateType() As String
        Get
            Return _strCalculateType
        End Get
        Set(value As String)
            _strCalculateType = value
        End Set
    End Property
    <DBColumn()>
    Public Property intRateCode() As Nullable(Of Long)
        Get
            Return _intRateCode
        End Get
        Set(value As Nullable(Of Long))
            _intRateCode = value
        End Set
    End Property
    ''' <summary>
    ''' Minutes and hours are both compared in blnCompareTwoObjects, while intTotalMints and
    ''' intTotalHours are not.
    ''' </summary>
    <DBColumn()>
    Public Property intMints() As Nullable(Of Long)
        Get
            Return _intMints
        End Get
        Set(value As Nullable(Of Long))
            _intMints = value
        End Set
    End Property
    <DBColumn()>
    Public Property intTotalMints() As Nullable(Of Long)
        Get
            Return _intTotalMints
        End Get
        Set(value As Nullable(Of Long))
            _intTotalMints = value
        End Set
    End Property
    <DBColumn()>
    Public Property intHours() As Nullable(Of Long)
        Get
            Return _intHours
        End Get
        Set(value As Nullable(Of Long))
            _intHours = value
        End Set
    End Property

    <DBColumn()>
    Public Property intTotalHours() As Nullable(Of Long)
        Get
            Return _intTotalHours
        End Get
        Set(value As Nullable(Of Long))
            _intTotalHours = value
        End Set
    End Property


    <DBColumn()>
    Public Property intCalculateType() As Nullable(Of Long)
        Get
            Return _intCalculateType
        End Get
        Set(value As Nullable(Of Long))
            _intCalculateType = value
        End Set
    End Property
    <DBColumn()>
    Public Property strtRelated_Name() As String
        Get
            Return _strtRelated_Name
        End Get
        Set(ByVal value As String)
            _strtRelated_Name = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCaseName() As String
        Get
            Return _strCaseName
        End Get
        Set(ByVal value As String)
            _strCaseName = value
        End Set
    End Property
    <DBColumn()>
    Public Property strServiceCategory() As String
        Get
            Return _strServiceCategory
        End Get
        Set(ByVal value As String)
            _strServiceCategory = value
        End Set
    End Property
    ''' <summary>
    ''' Named in arrGetPK, yet blnEqualsBPK keys on voucher number and service code instead.
    ''' </summary>
    <DBColumn()>
    Public Property intItem_Code() As Nullable(Of Long)
        Get
            Return _intItem_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intItem_Code = value
        End Set
    End Property
    <DBColumn()>
    Public Property strContractTypeName() As String
        Get
            Return _strContractTypeName
        End Get
        Set(ByVal value As String)
            _strContractTypeName = value
        End Set
    End Property
    <DBColumn()>
    Public Property intRelated_Code() As Nullable(Of Long)
        Get
            Return _intRelated_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intRelated_Code = value
        End Set
    End Property
    ''' <summary>
    ''' Compared first in blnCompareTwoObjects, as text: a value of 5.0 formats as "5", so 5.0 and 5
    ''' match.
    ''' </summary>
    <DBColumn()>
    Public Property dblAmount() As Nullable(Of Double)
        Get
            Return _dblAmount
        End Get
        Set(value As Nullable(Of Double))
            _dblAmount = value
        End Set
    End Property
    <DBColumn()>
    Public Property strNote() As String
        Get
            Return _strNote
        End Get
        Set(ByVal value As String)
            _strNote = value
        End Set
    End Property
    <DBColumn()>
    Public Property intYear() As Nullable(Of Long)
        Get
            Return _intYear
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intYear = value
        End Set
    End Property
    <DBColumn()>
    Public Property strMonthName() As String
        Get
            Return _strMonthName
        End Get
        Set(ByVal value As String)
            _strMonthName = value
        End Set
    End Property
    <DBColumn()>
    Public Property strtRelated_Category() As String
        Get
            Return _strtRelated_Category
        End Get
        Set(ByVal value As String)
            _strtRelated_Category = value
        End Set
    End Property

    <DBColumn()>
    Public Property strFeeType() As String
        Get
            Return _strFeeType
        End Get
        Set(ByVal value As String)
            _strFeeType = value
        End Set
    End Property
    <DBColumn()>
    Public Property strServiceName() As String
        Get
            Return _strServiceName
        End Get
        Set(ByVal value As String)
            _strServiceName = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblRateValue() As Nullable(Of Double)
        Get
            Return _dblRateValue
        End Get
        Set(value As Nullable(Of Double))
            _dblRateValue = value
        End Set
    End Property
    <DBColumn()>
    Public Property intService_Code() As Nullable(Of Long)
        Get
            Return _intService_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intService_Code = value
        End Set
    End Property

    ''' <summary>
    ''' Voucher number is one half of the key that blnEqualsBPK checks, and the only text key in
    ''' this class that is trimmed on both sides.
    ''' </summary>
    <DBColumn()>
    Public Property strVoucherNo() As String
        Get
            Return _strVoucherNo
        End Get
        Set(ByVal value As String)
            _strVoucherNo = value
        End Set
    End Property
    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property
    <DBColumn()>
    Public Property intRelated_Category() As Nullable(Of Long)
        Get
            Return _intRelated_Category
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intRelated_Category = value
        End Set
    End Property
    <DBColumn()>
    Public Property intFeeType() As Nullable(Of Long)
        Get
            Return _intFeeType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intFeeType = value
        End Set
    End Property
    <DBColumn()>
    Public Property strContractType_Sub_Name() As String
        Get
            Return _strContractType_Sub_Name
        End Get
        Set(ByVal value As String)
            _strContractType_Sub_Name = value
        End Set
    End Property
    ''' <summary>
    ''' Checks whether the seven editable values of two lines match: amount, rate, minutes, hours,
    ''' note, fee type and service code. Each value is turned into text and passed through
    ''' strCheckNothing, the other object's text is trimmed, and this object's text is compared as
    ''' it is. The first mismatch returns False and later fields are not looked at. Names,
    ''' categories, year, month and the total fields play no part.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        ' TypeOf is False for Nothing and for any other BaseData subclass, so both fall to the
        ' final Return False.
        If TypeOf other Is VoucherDetailsData Then
            Dim objOther As VoucherDetailsData = CType(other, VoucherDetailsData)
            ' Nullable ToString yields an empty string when there is no value, so Nothing here
            ' compares against whatever strCheckNothing returns for an empty string.
            If strCheckNothing(objOther.dblAmount.ToString()).Trim() <> strCheckNothing(dblAmount.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.dblRateValue.ToString()).Trim() <> strCheckNothing(dblRateValue.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.intMints.ToString()).Trim() <> strCheckNothing(intMints.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.intHours.ToString()).Trim() <> strCheckNothing(intHours.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.strNote).Trim() <> strCheckNothing(strNote) Then
                Return False
            ElseIf strCheckNothing(objOther.intFeeType.ToString()).Trim() <> strCheckNothing(intFeeType.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.intService_Code.ToString()).Trim() <> strCheckNothing(intService_Code.ToString()) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Tests whether two lines share the business key of voucher number plus service code, ignoring
    ''' every other field. A line with voucher number "V1 " and service code 7 matches one with "V1"
    ''' and 7, because the voucher numbers are trimmed on both sides.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is VoucherDetailsData Then

            Dim objOther As VoucherDetailsData = CType(iobjOther, VoucherDetailsData)
            If strCheckNothing(objOther.strVoucherNo).Trim <> strCheckNothing(strVoucherNo).Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intService_Code.ToString()).Trim() <> strCheckNothing(intService_Code.ToString()) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
