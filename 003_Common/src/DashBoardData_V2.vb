''' <summary>
''' One flat record holds case, contract, party, income, expense and profit figures for the
''' dashboard. Fields that are never set keep their declared defaults.
''' </summary>
Public Class DashBoardData_V2
    Inherits BaseData

    ''' <summary>
    ''' Amount fields start at 0 rather than Nothing, so reading an amount that was never filled
    ''' yields zero and needs no null check.
    ''' </summary>
    <DBColumn>
    Public Property dblEXP_Bdwn_CaseWork As Nullable(Of Double) = 0
    ''' <summary>
    ''' Each expense breakdown amount is its own column; nothing in this class sums the five or
    ''' checks them against dblTotal_Exp, so they must be filled consistently where the record is
    ''' loaded.
    ''' </summary>
    <DBColumn>
    Public Property dblEXP_Bdwn_Rent As Nullable(Of Double) = 0
    <DBColumn>
    Public Property dblEXP_Bdwn_Wages As Nullable(Of Double) = 0
    <DBColumn>
    Public Property dblEXP_Bdwn_Util As Nullable(Of Double) = 0
    <DBColumn>
    Public Property dblEXP_Bdwn_Other As Nullable(Of Double) = 0

    ''' <summary>
    ''' String properties have no initializer, so an unfilled name reads as Nothing, not as an empty
    ''' string.
    ''' </summary>
    <DBColumn>
    Public Property strServiceName As String

    ''' <summary>
    ''' These four carry no DBColumn attribute, unlike the fields around them. They keep their 0
    ''' default unless code sets them.
    ''' </summary>
    Public Property dblProfit_CUM As Nullable(Of Double) = 0

    Public Property dblLoss_CUM As Nullable(Of Double) = 0

    Public Property dblProfit As Nullable(Of Double) = 0

    Public Property dblLoss As Nullable(Of Double) = 0
    ''' <summary>
    ''' Net profit is a mapped column, unlike the profit and loss fields just above, and nothing
    ''' here derives it from them, so the two sets can disagree if only one is filled.
    ''' </summary>
    <DBColumn>
    Public Property dblNetProfit As Nullable(Of Double) = 0
    <DBColumn>
    Public Property dblNetProfit_CUM As Nullable(Of Double) = 0
    <DBColumn>
    Public Property intTotalFavorite As Nullable(Of Long) = 0

    ''' <summary>
    ''' Fields declared without an initializer, like this count, start as Nothing rather than 0.
    ''' Code reading them has to handle a missing value separately from zero.
    ''' </summary>
    <DBColumn>
    Public Property int_Total_Voucher As Nullable(Of Long)
    ''' <summary>
    ''' This total defaults to 0 while int_Total_Voucher beside it defaults to Nothing, so on a
    ''' fresh record one count reads zero and the other reads missing.
    ''' </summary>
    <DBColumn>
    Public Property int_Total_PRC As Nullable(Of Long) = 0
    <DBColumn>
    Public Property intVocType As Nullable(Of Long)
    ''' <summary>
    ''' The complete, partial and open voucher counts are independent columns; nothing in the class
    ''' checks that they add up to a total.
    ''' </summary>
    <DBColumn>
    Public Property int_All_VComplete As Nullable(Of Long) = 0

    <DBColumn>
    Public Property int_All_VPartial As Nullable(Of Long) = 0

    <DBColumn>
    Public Property int_All_Vopen As Nullable(Of Long) = 0

    ''' <summary>
    ''' Figures ending in _CUM sit beside a plain figure of the same name; each is its own column,
    ''' and the class never computes one from the other.
    ''' </summary>
    <DBColumn>
    Public Property dblAmountPCR_CUM As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblAmountPCR As Nullable(Of Double) = 0
    ''' <summary>
    ''' With no initializer, the date stays Nothing until set, so sorting or grouping by it has to
    ''' allow for missing values.
    ''' </summary>
    <DBColumn>
    Public Property dtmTheDate As Nullable(Of Date)
    <DBColumn>
    Public Property strTheCategory As String
    <DBColumn>
    Public Property strTheName As String
    <DBColumn>
    Public Property intTheCode As Nullable(Of Long)
    <DBColumn>
    Public Property intPartyCode As Nullable(Of Long)
    ''' <summary>
    ''' The paid, partial and open income counts start at 0, so an unfilled record reports zero
    ''' income items rather than an unknown count.
    ''' </summary>
    <DBColumn>
    Public Property int_No_Income_Paid As Nullable(Of Long) = 0

    <DBColumn>
    Public Property int_No_Income_Partial As Nullable(Of Long) = 0

    <DBColumn>
    Public Property int_No_Income_Open As Nullable(Of Long) = 0

    ''' <summary>
    ''' These party and expense counts have no default and read as Nothing when the source supplies
    ''' no value.
    ''' </summary>
    <DBColumn>
    Public Property intTotal_P_Expert As Nullable(Of Long)
    <DBColumn>
    Public Property intTotal_P_Supplier As Nullable(Of Long)
    <DBColumn>
    Public Property intTotal_noof_exp As Nullable(Of Long)
    <DBColumn>
    Public Property dblTotal_Exp As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblTotal_Exp_CUM As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblBalance_Exp_old As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblBalance_Exp_old_CUM As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblBalance_Exp As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblBalance_Exp_CUM As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblReceived As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblReceived_CUM As Nullable(Of Double) = 0
    <DBColumn>
    Public Property intVCategory As Nullable(Of Long)
    ''' <summary>
    ''' The file size is held both as text and as a Long in separate columns; nothing keeps the two
    ''' in step.
    ''' </summary>
    <DBColumn>
    Public Property strtHome_File_Size As String

    <DBColumn>
    Public Property lngHome_File_Size As Nullable(Of Long)

    <DBColumn>
    Public Property intHome_TaskToday As Nullable(Of Long)

    <DBColumn>
    Public Property dblBalance_old_CUM As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblBalance_old As Nullable(Of Double) = 0

    <DBColumn>
    Public Property intTotal_noof As Nullable(Of Long)

    <DBColumn>
    Public Property dblBalance_CUM As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblBalance As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblPaid_CUM As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblPaid As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblTotal_CUM As Nullable(Of Double) = 0

    <DBColumn>
    Public Property dblTotal As Nullable(Of Double) = 0

    <DBColumn>
    Public Property intHome_File As Nullable(Of Long)

    <DBColumn>
    Public Property intHome_Client As Nullable(Of Long)

    <DBColumn>
    Public Property intHome_Work As Nullable(Of Long)

    <DBColumn>
    Public Property intHome_Case As Nullable(Of Long)


    <DBColumn>
    Public Property intTotal_P_All As Nullable(Of Long)
    <DBColumn>
    Public Property intTotal_P_Client As Nullable(Of Long)
    <DBColumn>
    Public Property intTotal_P_Company As Nullable(Of Long)
    <DBColumn>
    Public Property intTotal_P_Other As Nullable(Of Long)
    <DBColumn>
    Public Property intTotal_P_ofcLaywer As Nullable(Of Long)
    <DBColumn>
    Public Property intTotal_P_AgLawyer As Nullable(Of Long)
    <DBColumn>
    Public Property intTotal_P_OfcEmp As Nullable(Of Long)
    <DBColumn>
    Public Property intTotalCon_Bond As Nullable(Of Long)

    <DBColumn>
    Public Property intTotalCon_Contract As Nullable(Of Long)

    <DBColumn>
    Public Property intTotalCon_Meeting As Nullable(Of Long)

    <DBColumn>
    Public Property intTotalCon_Consult As Nullable(Of Long)

    <DBColumn>
    Public Property intTotalCon_Warning As Nullable(Of Long)

    <DBColumn>
    Public Property intTotalCon_Warrent As Nullable(Of Long)

    <DBColumn>
    Public Property intTotalCon_Request As Nullable(Of Long)

    <DBColumn>
    Public Property intTotalCon_LawTable As Nullable(Of Long)

    <DBColumn>
    Public Property intTotalCon_Total As Nullable(Of Long)

    <DBColumn>
    Public Property strPartyName As String

    ''' <summary>
    ''' Percentage differences have no default, so Nothing marks a value that was not supplied,
    ''' apart from a real 0 percent.
    ''' </summary>
    <DBColumn>
    Public Property dblPrecintage_Diff As Nullable(Of Double)

    <DBColumn>
    Public Property dblPrecintage_Diff_Out As Nullable(Of Double)
    ''' <summary>
    ''' Month number, month name and year are separate columns; nothing here derives the name from
    ''' the number.
    ''' </summary>
    <DBColumn>
    Public Property intMonthNo As Nullable(Of Long)
    <DBColumn>
    Public Property strMonthName As String
    <DBColumn>
    Public Property intTheYear As Nullable(Of Long)
    ''' <summary>
    ''' The series type exists as both a string and a number, each filled on its own.
    ''' </summary>
    <DBColumn>
    Public Property strIsTypeOfSeries As String
    <DBColumn>
    Public Property strOpr As String
    <DBColumn>
    Public Property intIsTypeOfSeries As Nullable(Of Long)
    <DBColumn>
    Public Property intTotalCaseLosed As Nullable(Of Long)
    <DBColumn>
    Public Property intTotalCaseWinned As Nullable(Of Long)
    <DBColumn>
    Public Property intTotalCaseOpened As Nullable(Of Long)
    <DBColumn>
    Public Property intTotalCaseClosed As Nullable(Of Long)
    ''' <summary>
    ''' The overall case total is stored, not summed from the opened, closed, won and lost counts
    ''' above it.
    ''' </summary>
    <DBColumn>
    Public Property intTotalCases As Nullable(Of Long)

    ''' <summary>
    ''' Private per-instance array naming the key field; the one name in it is not among the
    ''' properties declared in this class.
    ''' </summary>
    Dim _arrGetPK As String() = {"intYearFilter"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            ' The field itself is returned, not a copy, so a caller that writes into the array
            ' changes what this instance reports afterwards.
            Return _arrGetPK
        End Get
    End Property


    ''' <summary>
    ''' This always returns False, so no two dashboard records are ever treated as having the same
    ''' business key, and a duplicate check never rejects one.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean

        ' The argument is never inspected, so passing Nothing also returns False.
        Return False
    End Function

End Class
