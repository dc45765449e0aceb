''' <summary>
''' A user's favourite: a case, contract or voucher (intRelatedCategory, intRelatedCode and, for
''' vouchers, intVoucherType) pinned for quick opening.
''' </summary>
Public Class FavData
    Inherits BaseData

    Private _arrGetPK() As String = {"intFavCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property intFavCode As Nullable(Of Long)
    <DBColumn()> Public Property intUserCode As Nullable(Of Long)
    ''' <summary>
    ''' Text, not a number: the DAL reads both codes with strConvertToString and sends RelatedCode as
    ''' NVarChar; a voucher favourite holds the voucher number, and a case favourite has no voucher type.
    ''' </summary>
    <DBColumn()> Public Property intRelatedCode As String
    <DBColumn()> Public Property intRelatedCategory As Nullable(Of Long)
    <DBColumn()> Public Property intVoucherType As String
    <DBColumn()> Public Property Is_Fav As Nullable(Of Long)
    <DBColumn()> Public Property strRelatedName As String
    <DBColumn()> Public Property strCategoryName As String
    <DBColumn()> Public Property strVoucherTypeName As String
    <DBColumn()> Public Property strOpr As String

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is FavData Then
            Dim m As FavData = CType(iobjOther, FavData)
            Return strCheckNothing(m.intUserCode).Trim() = strCheckNothing(intUserCode).Trim() AndAlso
                   strCheckNothing(m.intRelatedCategory).Trim() = strCheckNothing(intRelatedCategory).Trim() AndAlso
                   strCheckNothing(m.intRelatedCode).Trim() = strCheckNothing(intRelatedCode).Trim() AndAlso
                   strCheckNothing(m.intVoucherType).Trim() = strCheckNothing(intVoucherType).Trim()
        End If
        Return False
    End Function
End Class
