' Holds the program's shared enumerations and two Shared helpers that turn an amount into a JOD
' money string using the ar-JO number format. ConvertMoney_By_Culture_XY shortens amounts of 1,000
' and above to k or M units and hands smaller ones to ConvertMoney_By_Culture, which places the
' JOD symbol after the number. Many enums give several names to one value, sometimes through a
' name declared further down, so a value read back by name may come out under any of its aliases.
' A structure and private constants follow the Win32 scroll-bar layout and message numbers.
Imports System.Globalization

''' <summary>
''' Every member is Shared, constant or a nested type, so callers write
''' Globals.ConvertMoney_By_Culture or Globals.LoginType without creating an instance.
''' </summary>
Public Class Globals

    ''' <summary>
    ''' These equal the Win32 values: 0 and 1 for the horizontal and vertical bar, WM_HSCROLL 276
    ''' (0x114), WM_VSCROLL 277 (0x115), and SB_THUMBPOSITION 4, the scroll request that moves to a
    ''' given thumb position.
    ''' </summary>
    Private Const SBS_HORZ As Integer = 0
    Private Const SBS_VERT As Integer = 1
    Private Const WM_VSCROLL As Integer = 277
    Private Const WM_HSCROLL As Integer = 276
    Private Const SB_THUMBPOSITION As Integer = 4

    ''' <summary>
    ''' Shortens an amount for display: amounts of 1,000,000 and up are divided by a million with an
    ''' M suffix, amounts of 1,000 and up by a thousand with a k suffix, and smaller ones go to
    ''' ConvertMoney_By_Culture. The k and M letters pass through the custom format as literal text,
    ''' and these branches format with the thread's current culture, not with nfi.
    ''' </summary>
    Public Shared Function ConvertMoney_By_Culture_XY(ByVal mny As Double) As Object
        Dim nfi As Object = New CultureInfo("ar-JO", False).NumberFormat
        nfi = nfi.Clone()

        ' The sign is removed here, so -2500 and 2500 both return 2.5k JOD, and the
        ' ConvertMoney_By_Culture calls below also receive the positive amount.
        If mny < 0 Then
            mny = -1 * mny
        End If

        Dim strMny As String = CStr(mny)

        ' 150,500,000 divides to 150.5 and prints as 150.5M JOD; above a hundred million only two
        ' decimals are kept.
        If CDbl(strMny) >= 100000000 Then
            strMny = (CDbl(strMny) / 1000000).ToString("0.##M JOD")
        ElseIf CDbl(strMny) >= 1000000 Then
            strMny = (CDbl(strMny) / 1000000).ToString("0.###M JOD")
        ElseIf CDbl(strMny) >= 100000 Then
            strMny = (CDbl(strMny) / 1000).ToString("0.###k JOD")
        ElseIf CDbl(strMny) >= 10000 Then
            strMny = (CDbl(strMny) / 1000).ToString("0.###k JOD")
        ElseIf CDbl(strMny) >= 1000 Then
            strMny = (CDbl(strMny) / 1000).ToString("0.##k JOD")
        ElseIf CDbl(strMny) = 0 Then
            strMny = CStr(ConvertMoney_By_Culture(mny))
        Else
            strMny = CStr(ConvertMoney_By_Culture(mny))
        End If

        Return strMny
    End Function

    ''' <summary>
    ''' Formats the amount in currency style with a copy of the ar-JO NumberFormatInfo whose
    ''' CurrencySymbol is JOD and CurrencyPositivePattern is 3, the layout of number, space, symbol,
    ''' so 500 prints as the number followed by a space and JOD. nfi is declared Object, so the
    ''' property sets are late-bound and compile only with Option Strict Off.
    ''' </summary>
    Public Shared Function ConvertMoney_By_Culture(ByVal mny As Double) As Object
        Dim result As String
        Dim nfi As Object = New CultureInfo("ar-JO", False).NumberFormat
        nfi = nfi.Clone()

        ' Zero formats through ToString("C", nfi) followed by a Replace; the other two branches
        ' set the same symbol and pattern and format through String.Format with {0:C}, which gives
        ' the same currency layout.
        If mny = 0 Then
            nfi.CurrencySymbol = "JOD"
            nfi.CurrencyPositivePattern = 3
            result = mny.ToString("C", nfi).Replace(" ", " ")
        Else
            ' Negative amounts use ar-JO's own CurrencyNegativePattern, which stays unchanged;
            ' only the symbol becomes JOD.
            If mny < 0 Then
                nfi.CurrencySymbol = "JOD"
                nfi.CurrencyPositivePattern = 3
                result = String.Format(nfi, "{0:C}", mny)
            Else
                nfi.CurrencySymbol = "JOD"
                nfi.CurrencyPositivePattern = 3
                result = String.Format(nfi, "{0:C}", mny)
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' No member has the value 0, so an unassigned LoginType holds a value with no name. The
    ''' positive values (1 to 6 and 101) and the five negative ones (-1000 to -5000) sit apart, so a
    ''' sign test separates the two groups.
    ''' </summary>
    Public Enum LoginType
        'LogIn Type
        Admin = 1

        NormalUser = 2

        NotValid = -2000

        AlreadyLogged = -5000

        SuperAdmin = 3 ' only used to control licenses
        SysOwner = 101
        Browser = 4
        BrowserWithPrint = 5
        Galrenia = 6
        MaxReached = -3000
        notActiveUser = -1000
        ErrorHappenWhilelogin = -4000

    End Enum

#Region "NP Specified Enums"
    ''' <summary>
    ''' Members take implicit values, None 0, Punish 1, Reward 2, EmpCustdy 3, EmpLoan 4, so
    ''' inserting a member renumbers every one after it.
    ''' </summary>
    Enum EmpFormsCategory
        None
        Punish
        Reward
        EmpCustdy
        EmpLoan
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so a zero read from an unset field matches no status.
    ''' </summary>
    Public Enum NpApplicationStatusEnum
        NewApplication = 1

        Inprocess = 2

        Completed = 3

        Archived = 4

        Reviewed = 5
    End Enum

    Public Enum NPWithdrawTypeEnm
        Application = 1
        Archive = 2
        Reviwer = 3
    End Enum

    ''' <summary>
    ''' Party5 to Party7 take 7 to 9 because Witness and Translator hold 5 and 6. The numbers equal
    ''' enumParticipantType's, so converting between the two enums keeps each name.
    ''' </summary>
    Public Enum NpPartyTypeEnm
        Party1 = 1
        Party2 = 2
        Party3 = 3
        Party4 = 4
        Witness = 5
        Translator = 6
        Party5 = 7
        Party6 = 8
        Party7 = 9
    End Enum

    Public Enum NpCollectorEditModeEnm
        None = 0
        View_DataEntry = 1
        Edit_DataEntry = 2
        View_NotaryPublic = 3
        Edit_NotaryPublic = 4
        Reviewed_NotaryPublic = 5
        Completed_NotaryPublic = 6

    End Enum
    Public Enum NpDocumentStatusEnum
        Active = 1
        Deactivation = 2
        PartialDeactivation = 3
    End Enum
    Public Enum NpDocumentCategoryEnum
        PowerOfAttorney = 1
        Guarantee = 2
        Warning = 3
        Transfer_Contracts_Agreements_Judgment = 4
        Acknowledgment_Commitment_DebitBond_Release = 5
        Translation = 6
        Marking = 7
        NotarizedCopy = 8
        ArbitrationCondition = 9
        HousingApartmentsSys = 10
    End Enum

    ''' <summary>
    ''' Auto is 0, so an unset value reads as Auto.
    ''' </summary>
    Public Enum NpIsManualEnum
        Auto = 0
        Manual = 1
        Transfer = 2
    End Enum
    Public Enum NpOfficerRoleEnum
        NotaryPublic = 1
        DataEntry = 2
        ArchivingOfficer = 3
        ReviewingOfficer = 4

    End Enum
    Public Enum NpPartyRepresent
        Personal = 1
        OtherRepresent = 2
    End Enum

    Public Enum NpApplicationDocumentEnum
        Application = 1
        Document = 2
    End Enum
#End Region

#Region "Main Module"
    'Enums
    Public Enum enmIsNegativeValueGood
        ''' <summary>
        ''' Five names share two values: 0 is No and Good, 1 is Yes, Not_Good and Negativ.
        ''' </summary>
        No = 0
        Yes = 1
        ' The names the dashboards use: Good and Not_Good say whether a rise is good.
        Good = No
        Not_Good = Yes
        Negativ = Yes
    End Enum
    Public Enum FilesTypeLocations
        ''' <summary>
        ''' Case and CaseFilesForPreview are both 1 and Work is 3, so a comparison with Cases or
        ''' Contracts_Work also matches them; 16 has no name.
        ''' </summary>
        None = 0
        Cases = 1
        [Case] = Cases
        Company = 2
        Contracts_Work = 3
        Vouchers_Sales = 4
        Voucher_S_Payment = 5
        Payroll = 6
        Payroll_Payment = 7
        Office = 8
        Party = 9
        Assests = 10
        Vouchers_Bill = 11
        Voucher_Bill_Payment = 12
        Vouchers_Purchase = 13
        Voucher_Purchase_Payment = 14
        ' The names the callers use.
        COA = 15
        ' The case screen's files tab: the case's own folders, which CaseService reads as Case.
        CaseFilesForPreview = Cases
        General = 17
        Generalfin = 18
        InitiateValue = 19
        Personal = 20
        Work = Contracts_Work

    End Enum
    Public Enum LicenseType
        ''' <summary>
        ''' Each alias below resolves to one of the four base values, so GoldenLicense is 2 and
        ''' Platten and PlatinumLicense are 3.
        ''' </summary>
        Silver = 1
        Gold = 2
        Platinum = 3
        All = 4
        ' The names the callers use.
        AllLicense = All
        GoldenLicense = Gold
        PlatinumLicense = Platinum
        Platten = Platinum
        SilverLicense = Silver
    End Enum
    Public Enum ClientEnums
        NewEmployee = 1
        NewClient = 2
        SchEmployee = 3
        SchClient = 4
    End Enum
    Public Enum SelectedOperation
        Add = 0
        Update = 1
        Delete = 2
    End Enum

    Public Enum EditModeEnm
        Edit = 1
        View = 2
        Custom = 3
    End Enum

    ''' <summary>
    ''' Each value is a sum of bits, 1 for View, 2 for Edit, 4 for Add and 8 for Delete, so
    ''' AddDeleteView 13 = 1 + 4 + 8, and every non-zero value includes the View bit. A right is
    ''' tested with And: 13 And 4 is 4, so adding is allowed, while 13 And 2 is 0. Without a Flags
    ''' attribute, ToString on an unnamed sum such as 6 returns the number.
    ''' </summary>
    Enum PrivilegeNumberEnm
        None = 0
        View = 1
        EditView = 3
        AddView = 5
        AddEditView = 7
        DeleteView = 9
        EditDeleteView = 11
        AddDeleteView = 13
        All = 15
    End Enum
    Enum FeatureToggelStatus
        ''' <summary>
        ''' Active is 0, so a field or variable never assigned reads as Active.
        ''' </summary>
        Active = 0
        Inactive = 1
    End Enum

    Enum TEMStatus
        ''' <summary>
        ''' Completed and New_St are aliases of 3 and 1.
        ''' </summary>
        NewStatus = 1
        InProgress = 2
        Compelete = 3
        ' The names the callers use.
        Completed = Compelete
        New_St = NewStatus
    End Enum

    Public Enum LookUpOperationEnm
        ''' <summary>
        ''' Many later names are aliases: Add is also AddMode, AddNew, AddNewRecord, Adding, Insert
        ''' and enmAdd (1); Update is also EDIT, EditMode, Editing, Modify and enmUpdate (2); None,
        ''' NULL, Non and Undefined share 0. A Select Case that lists two aliases in separate Case
        ''' arms only ever runs the first of them, and 19 has no name.
        ''' </summary>
        None = 0
        Add = 1
        Update = 2
        Delete = 3
        Load = 4
        Reset = 5
        Search = 6
        Selection = 7
        Changepassword = 8
        UpdateStatus = 9
        ViewOnly = 10
        NotFromSchdule = 11
        AddFile = 12
        DeleteFile = 13
        AddMaster = 14
        DeleteMaster = 15
        UpdateMaster = 16
        Link = 17
        ' The names the callers use.
        Alert = 18
        EDIT = Update
        LookupDeleteInitiated = 20
        LookupInitiated = 21
        LookupNonInitiated = 22
        LookupUpdateInitiated = 23
        NewAdding = 24
        PostUpdate = 25
        RowCellEndEdit = 26
        Save = 27
        Saving = 28
        ViewAllRegional = 29
        AddMode = Add
        AddNew = Add
        AddNewRecord = Add
        Adding = Add
        DeleteFiles = DeleteFile
        Deleting = Delete
        Display = ViewOnly
        EditMode = Update
        Editing = Update
        Insert = Add
        InsertFiles = AddFile
        Modify = Update
        NULL = None
        Non = None
        Undefined = None
        View = ViewOnly
        enmAdd = Add
        enmUpdate = Update

    End Enum
    ''' <summary>
    ''' Values run 1 to 31, each name with its own number.
    ''' </summary>
    Public Enum SeriesType
        series_P_N = 1
        Series_Total = 2
        Series_P_N_T = 3
        Series_P_N_T_O = 4
        Pie_Win_Lose = 5
        Pie_Count_PNPBNB = 6
        Series_In_Planned = 7
        Series_In_Actual = 8
        Series_P_T = 9
        Series_O_C_R = 10
        Series_Cotract = 11
        Series_Party = 12
        Series_Out_Planned = 13
        Series_Out_Actual = 14
        Series_Out_In_Planned = 15
        Series_Out_In_Actual = 16
        Series_Total_Count = 17
        Series_Total_Count_Con = 18
        Series_Cash_Flow = 19
        Series_Balace_SideBar = 20
        Series_Blc_Paid_Total = 21
        series_P_T_B = 22 'Paid, Total, Balance
        ' The names the callers use.
        CasesStatus = 23
        CasesSummary = 24
        CostBalance = 25
        CostBalanceInOut = 26
        CumSplinesPaid = 27
        Cummulative_Outcome_Income = 28
        Party = 29
        Work_by_Type = 30
        num_of_Work_by_Type = 31
    End Enum
    ''' <summary>
    ''' Names from 55 to 78 take new values; the Con_, EXP_Bdwn_ and Receieve names at the end reuse
    ''' earlier ones, so Con_Bond is ConBond's 20 and EXP_Bdwn_Wages is EXPWages's 51.
    ''' </summary>
    Public Enum SeriesType_Columns_Defini
        Total = 1
        Paid = 2
        Balance = 3
        TotalCount = 4
        Receive = 5
        BillBalance = 6
        Billed = 7
        BilledCount = 8
        CaseOpened = 9
        CaseClosed = 10
        CaseWin = 11
        CaseLost = 12
        CaseCount = 13
        ConContract = 14
        ConConsult = 15
        ConWarning = 16
        ConWarrent = 17
        ConRequest = 18
        ConLawTable = 19
        ConBond = 20
        ConMeeting = 21
        P_Client = 22
        P_Company = 23
        P_Other = 24
        P_OfcLawyer = 25
        P_AgLawyer = 26
        P_OfcEmp = 27
        Out_Cost_Actual = 28
        Out_Cost_Planned = 29
        In_Income_Actual = 30
        In_Income_Planned = 31
        Paid_CUM = 32
        Balance_CUM = 33
        Total_CUM = 34
        balance_old = 35
        balance_CUM_old = 36
        Receieve_CUM = 37
        Out_Cost_Actual_CUM = 38
        In_Income_Actual_CUM = 39
        Pie_Status_Open = 40
        Pie_Status_Partial = 41
        Pie_Status_Paid = 42
        AmountPRC = 43
        AmountPRC_Cum = 44
        Profit = 45
        Profit_CUM = 46
        Loss = 47
        Loss_CUM = 48
        ServiceDesc = 49
        ExpCasesWork = 50
        EXPWages = 51
        EXPRent = 52
        EXPUtilities = 53
        EXPOther = 54
        ' The names the callers use.
        All_Vouchers = 55
        Client = 56
        Closed = 57
        Company = 58
        Con_Total = 59
        Employee = 60
        Expense = 61
        Expense_CUM = 62
        Laywer1 = 63
        Laywer2 = 64
        Lost = 65
        Lost_CUM = 66
        Open = 67
        Opened = 68
        Other = 69
        Revisions_Existing_Cases_Hrs_C = 70
        Revisions_Existing_Cases_Rs_C = 71
        Revisions_New_Cases_Rs_C = 72
        Total_C = 73
        Win = 74
        Win_CUM = 75
        pro_All_Complete = 76
        pro_All_Open = 77
        pro_All_Partial = 78
        Con_Bond = ConBond
        Con_Consult = ConConsult
        Con_Contract = ConContract
        Con_LawTable = ConLawTable
        Con_Meeting = ConMeeting
        Con_Request = ConRequest
        Con_Warning = ConWarning
        Con_Warrent = ConWarrent
        EXP_Bdwn_CaseWork = ExpCasesWork
        EXP_Bdwn_Other = EXPOther
        EXP_Bdwn_Rent = EXPRent
        EXP_Bdwn_Util = EXPUtilities
        EXP_Bdwn_Wages = EXPWages
        Receieve = Receive
    End Enum
    ''' <summary>
    ''' Shares many names with SeriesType_Columns_Defini but not their numbers: CaseOpened is 13
    ''' here and 9 there, Balance 36 here and 3 there, so converting between the two by value lands
    ''' on a different name.
    ''' </summary>
    Public Enum SeriesType_Columns
        Total = 1
        Paid = 2
        NotPaid = 3
        TotalCount = 4
        PaidCount = 5
        NotPaidCount = 6
        Billed = 7
        BilledCount = 8
        NotBilled = 9
        NotBilledCount = 10
        Overdue = 11
        OverdueCount = 12
        CaseOpened = 13
        CaseClosed = 14
        CaseWin = 15
        CaseLost = 16
        CaseCount = 17
        ConContract = 18
        ConConsult = 19
        ConWarning = 20
        ConWarrent = 21
        ConRequest = 22
        ConLawTable = 23
        ConBond = 24
        ConMeeting = 25
        P_Client = 26
        P_Company = 27
        P_Other = 28
        P_OfcLawyer = 29
        P_AgLawyer = 30
        P_OfcEmp = 31
        Out_Cost_Actual = 32
        Out_Cost_Planned = 33
        In_Income_Actual = 34
        In_Income_Planned = 35
        Balance = 36
        balance_Cum = 37
        Total_Cum = 38
        Paid_Cum = 39
    End Enum
    ''' <summary>
    ''' Pie_Win_Lose, Series_O_C_R, Series_Cotract and Series_Party carry 1, 3, 4 and 5 here against
    ''' 5, 10, 11 and 12 in SeriesType, so a value cannot pass from one of these enums to the other
    ''' unchanged.
    ''' </summary>
    Public Enum SeriesType_V2
        Pie_Win_Lose = 1
        Pie_Count_V_Status = 2
        Series_O_C_R = 3
        Series_Cotract = 4
        Series_Party = 5
        Series_Top_Balance_Customer = 6
        Series_T_B_Income = 7
        Series_T_B_Outcome = 8
        Series_T_B_Collect = 9
        Series_T_B_Income_CUM = 10
        Series_T_B_Outcome_CUM = 11
        Series_T_B_Collect_CUM = 12
        Series_In_Out = 13
        Series_In_Out_CUM = 14
        Series_ProfitLoss = 15
        Series_ProfitLoss_CUM = 16
        Pie_Exp_brkDown = 17
        ' The names the callers use; the dashboard pages' names are those of the chart (UC_LiveChart_V1) they mean.
        AllinOneChart = 18
        AllinOneChartNonMoney = 19
        ''' <summary>
        ''' An alias may name a member declared further down and still resolves to its value: Bar is
        ''' Project_progress_V2's 47, and Doughnut, CaseStatus and ClusteredBar are all
        ''' billable_hrs_V2's 52. Numbers such as 20, 22 and 24 to 28 belong to no member.
        ''' </summary>
        Bar = Project_progress_V2
        CaseOverview_Project = 21
        CaseStatus = billable_hrs_V2
        CasesIN = 23
        ChartCardLine_NoSegmentation = financial_profit_and_Loss_V2
        ChartCardPie = receieve_paid_progress_V2
        ChartCardPieChart = financialProjects_V2
        ClusteredBar = billable_hrs_V2
        ColumnSeries = paid_V2
        D_D_S_Except3_NonMoney = 29
        Default_DefaultSplitLine_Except3 = total_V2
        DoubleLiqud = 31
        Doughnut = billable_hrs_V2
        Financial_AllinOneChart = Project_progress_V2
        Financial_Default_DefaultSplitLine_Except3 = 34
        Financial_Default_DefaultSplitLine_Except3_Drp = 35
        GroupedBarChart = 36
        GroupedBarChartNonMoney = 37
        L_Dashed_D_Light = receieve_paid_progress_V2
        L_DoughnutPartial = financialProjects_V2
        Line = 40
        Liqud = finances_V2
        MoneyPaid = paid_V2
        MoneyPaid_DRX = paid_V2
        MoneyReceived = total_V2
        MoneyReceived_DRX = total_V2
        Pie = 46
        Project_progress_V2 = 47
        RowSeries = balance_V2
        StackedBar = balance_V2
        StackingSeries = total_V2
        balance_V2 = 51
        billable_hrs_V2 = 52
        finances_V2 = 53
        financialProjects_V2 = 54
        financial_profit_and_Loss_V2 = 55
        paid_V2 = 56
        paid_V2_CUM = 57
        receieve_paid_V2 = 58
        receieve_paid_progress_V2 = 59
        receieve_paid_progress_V2_Cum = 60
        total_V2 = 61
        win_loss_V2 = 62
        ''' <summary>
        ''' ColumSeries, spelt without the n, is Pie's 46, while ColumnSeries above is paid_V2's 56.
        ''' </summary>
        ColumSeries = Pie
    End Enum

    Public Enum enmIsYealyData
        ''' <summary>
        ''' Yes and No are aliases of Yearly 1 and Monthly 0; Custom 2 has no alias.
        ''' </summary>
        Monthly = 0
        Yearly = 1
        Yes = Yearly
        No = Monthly
        Custom = 2
    End Enum
    Public Enum enmIsPlannedData
        Actual = 0
        Planned = 1
        Yes = Planned
        No = Actual
    End Enum
    Public Enum YColumnType
        ''' <summary>
        ''' Most aliases fall on Monthly 1 or Yearly 2, so DateColumn, Number and NotSet are 1 while
        ''' Money, IntYear and Col_1 are 2, and Currency is Clients's 7. The values 0, 5, 8, 9 and
        ''' 10 have no name, so an unset YColumnType matches no member.
        ''' </summary>
        Monthly = 1
        Yearly = 2
        Quarter = 3
        CustomerBalance = 4
        ' The names the callers use.
        AllYears = Yearly
        ChartType = 6
        Clients = 7
        Col_1 = Yearly
        Col_2 = Monthly
        Currency = Clients
        CustomList = 11
        DateColumn = Monthly
        IntMonth = Monthly
        IntValue = Yearly
        IntYear = Yearly
        Money = Yearly
        NotSet = Monthly
        Number = Monthly
        ThisYear = Monthly
        Year = Yearly
        intMathNumber = Monthly
        intTheYear = Yearly
        Mounths = Monthly
        Years = Yearly
    End Enum

    Public Enum ServicesCategory
        'COST or service fees
        Expenses = 1
        'weges, Revenue, IncomeServicees
        IncomeServices = 2
        Collecting = 3
        Cash = 4
        Bank = 5
        Deduction = 6
        Incentive = 7
        Wages = 8
    End Enum
    Public Enum VoucherTypes
        ''' <summary>
        ''' Values 1 to 16 are distinct; every other name is an alias of one of the first six, so
        ''' Invoice, SalesInvoice and SALES_Voucher are SaleInvoice's 2, and payments is
        ''' CashPayment's 3.
        ''' </summary>
        None = 0
        PurchaseInvoice = 1
        'فاتوره مبيعات
        SaleInvoice = 2
        CashPayment = 3
        CashReceipt = 4
        InvoiceNote = 5
        Bills = 6
        ' The names the journal entries (DAL TransService) use.
        Sales = SaleInvoice
        Purchase = PurchaseInvoice
        Receipt = CashReceipt
        Payment = CashPayment
        Sales_Return = 7
        ' The names the callers use.
        Buy = 8
        DeliverNote = 9
        ExpensePU_PO = 10
        ExpensePurchase = 11
        ExpenseSales = 12
        Expenses = 13
        PurchaseExpensesDeduction = 14
        Receivables = 15
        ReturnPurchase = 16
        Bill = Bills
        Invoice = SaleInvoice
        Invoice_INV = SaleInvoice
        PaymentVoucher_PM = CashPayment
        PurchaseInv = PurchaseInvoice
        Purchase_Invoice = PurchaseInvoice
        Purchases = PurchaseInvoice
        ReciptVoucher_RC = CashReceipt
        SALES_Voucher = SaleInvoice
        SalesInvoice = SaleInvoice
        payments = CashPayment

    End Enum
    Public Enum VoucherDebitCredit
        None = 0
        DR = 1
        'Debits are Positive values
        CR = 2
        'Credits are negatve values
    End Enum
    Public Enum VoucherStatus
        Open = 1
        Partially = 2
        Paid = 3
        Deleted = 4
        Saved = 5
    End Enum

    Public Enum DBSearchType
        All = 0
        YearLastFive = 1
        Months = 2
    End Enum

    Public Enum WorkType
        None = 0
        Contract = 1
        Consulting = 2
        Meeting = 3
        Wakalat = 4
        Warning = 5
        Sanadat = 6
        LawTable = 7
        Request = 8
    End Enum
    Public Enum ShowHide
        None = 0
        Show = 1
        Hide = 2
    End Enum

    Enum TaskCollection_Galrenia
        PartyFolderDetete_Local = 1
        PartyFolderDetete_FTP = 2
        CaseFolderDetete_FTP = 3
    End Enum

    Public Enum MyFlowLayoutType
        ''' <summary>
        ''' Tasks takes 0, so an unset value reads as Tasks; the last seven names are aliases, so
        ''' flowLastCase is LastCases's 1 and LastInvoices is Money_LastInvioce's 9.
        ''' </summary>
        Tasks = 0
        LastCases = 1
        LastResults = 2

        UnDraftHearing = 3
        TopCustomer_No_workCase = 4
        TopCustomer_Money = 5

        OfficeFeesLastTen = 6
        OfficeSummary = 7

        Money_LastPayments = 8
        Money_LastInvioce = 9
        Work_Last = 10
        Party_last = 11
        Money_Summary = 12
        ' The names the callers use.
        LastClientUpdatedOrder = 13
        LastHearing = 14
        MonthsYears = 15
        PaymentsDoc = 16
        Rollup = 17
        VoucherMaster = 18
        LastInvoices = Money_LastInvioce
        LastPayments = Money_LastPayments
        WorkLast = Work_Last
        flowHearingUndrafted = UnDraftHearing
        flowLastCase = LastCases
        flowresult = LastResults

    End Enum
    Public Enum enumAlertCatType
        ''' <summary>
        ''' OnlyMe is 0, so an unset value reads as OnlyMe.
        ''' </summary>
        OnlyMe = 0
        OnlyThisUser = 1
        AllUsers = 2
        Custom = 3
        ' The names the callers use.
        General = 4
    End Enum

    Public Enum alertTypeEnum
        None = 0
        Success = 1
        Warning = 2
        ''' <summary>
        ''' Error is a VB keyword, so the declaration puts it in brackets, as with [Case], [Default]
        ''' and [Partial] elsewhere in this class.
        ''' </summary>
        [Error] = 3
        Info = 4
        Reminder = 5
        NewMsg = 6
    End Enum

    Public Enum FileUpdateStatus
        ''' <summary>
        ''' NotUpdated shares SameVersion's 0, so once the value is stored the two cannot be told
        ''' apart.
        ''' </summary>
        SameVersion = 0
        NewVersion = 1
        NotUpdated = SameVersion
    End Enum

    Public Enum enumParticipantType
        Party1 = 1 ' Do not change these Types Order 
        Party2 = 2 ' Using where by code 
        Party3 = 3
        Party4 = 4
        Witness = 5
        Translator = 6
        Party5 = 7
        Party6 = 8
        Party7 = 9

    End Enum

    Public Enum ParticipantType
        ''' <summary>
        ''' Customer is Client's 6; each other name has its own value from 0 to 25.
        ''' </summary>
        None = 0
        Participant = 1
        OfficeLawyer = 2
        OppisteLawyer = 3
        OfficeEmp = 4
        Company = 5
        Client = 6
        Supplier = 7
        Expert = 8
        Asset = 9
        Anyone = 10
        No_EMP_Lawyer = 11
        OnlyEMP = 12
        ' The names the callers use.
        All = 13
        Appeal = 14
        CaseClass = 15
        Judges = 16
        Lawyer = 17
        MoneyAdviceTabParty = 18
        MoneyRelatedTo = 19
        Opponent = 20
        Other = 21
        Partner = 22
        Party = 23
        SingleLookup = 24
        freeSearch = 25
        Customer = Client

    End Enum

    Public Enum enmStorageUnit
        MB = 1
        GB = 2
        TB = 3
    End Enum

    Public Enum enumColumntypes
        None = 0
        ClnText = 1
        ClnDate = 2
        ClnCheckbox = 3
        ClnLabel = 4
    End Enum
    Public Enum ScrollActionEnm
        Jump = 0
        Relative = 1

    End Enum
    Public Enum ScrollDirectionEnm
        Vertical = 0
        Horizontal = 1

    End Enum
#Region "ChartDef"
    Public Enum MyChartType
        ''' <summary>
        ''' Aliases chain: ColumnChart is Column, which is Bar, so all three are 2, and Rows_Chart
        ''' goes through RowChart to Pie's 7. Area_Series takes 23 from
        ''' StackedRowsDataLabelsNew_Chart, declared later. Line's 1 is shared by nine names, so
        ''' Enum.ToString on 1 may return any of them.
        ''' </summary>
        Sidebar = 0
        Line = 1
        Bar = 2
        BarLine = 3
        StackedArea = 4
        StepLine = 5
        Doughnut = 6
        Pie = 7
        Neg_StackSeries = 8
        ' The names the callers use; the dashboard pages' names are those of the chart (UC_LiveChart_V1) they mean.
        All = 9
        Area_Series = StackedRowsDataLabelsNew_Chart
        BarChart_Custom1 = Bar
        Cartisian = Line
        Column = Bar
        [Default] = 14
        Default_Pie = Line
        Default_PieChart = 16
        LWithoutLineChart = 17
        LineChart_Smooth = Line
        None = 19
        NotSet = Line
        RowChart = Pie
        SplineChart = Line
        StackedRowsDataLabelsNew_Chart = 23
        SummationColumn = Bar
        BarChart = Bar
        ColumnChart = Column
        Donut = Doughnut
        DoughnutChart = Doughnut
        LineChart = Line
        PieChart = Line
        Rows_Chart = RowChart
        bar_chart = Bar
        line_chart = Line

    End Enum
#End Region
#Region "Screen Calender"
    Public Enum ScreenCalenderCategoryEnum
        ''' <summary>
        ''' Events, Messeges and Tasks are aliases of AEvent 2, Msg 3 and Task 1; every other name
        ''' has its own number from 0 to 17.
        ''' </summary>
        None = 0
        Task = 1
        AEvent = 2
        Msg = 3
        TaskSch = 4
        AEventSch = 5
        MsgSch = 6
        Auto = 7
        ' The names the callers use.
        AddEvent = 8
        AddMesseges = 9
        AddTask = 10
        AgencyMansoob = 11
        Alert = 12
        Read = 13
        RelatedTo = 14
        Schdule = 15
        Screen = 16
        TR_Calender = 17
        Events = AEvent
        Messeges = Msg
        Tasks = Task


    End Enum
#End Region
    Public Enum RelatedCategory
        ''' <summary>
        ''' Case is Cases's 1 and Contract is Works's 3.
        ''' </summary>
        None = 0
        Cases = 1
        Hearing = 2
        Works = 3
        Party = 4
        Company = 5
        Office = 6
        INcome = 7
        Expense = 8
        Payroll = 9
        Collecting = 10
        Accounting = 11
        AssestLike = 12
        Supscription = 13
        ' The names the callers use.
        [Case] = Cases
        Contract = Works
    End Enum

    Public Enum SearchFromDashBoard
        ''' <summary>
        ''' Explicit numbers go up to 70, but 63, 64, 65 and 67 have no name, because PartyALL,
        ''' PartyByYear, PartyTotal and SearchFromHomePart take 16, 17, 15 and NewClient's 60
        ''' instead.
        ''' </summary>
        None = 0
        CaseThisMonth = 1
        WorkThisMonth = 2
        ClientThisMonth = 3
        CaseOpenned = 4
        CaseClosed = 5
        WorkContract = 6
        WorkMeeting = 7
        WorkConsult = 8
        WorkWarning = 9
        WorkWarrent = 10
        WorkBond = 11
        WorkRequest = 12
        WorkLawTable = 13
        WorkByType = 14
        OpenOnly = 15
        PartyOpenType = 16
        PartyOpenTypeYearly = 17
        WorkByTypeYearly = 18
        CaseOpennedYearly = 19
        CaseClosedYearly = 20
        CompanyYearly = 21
        Company = 22
        OfficePaidFiveYear = 23
        OfficePaid_Yearly = 24
        Office_Not_PaidFiveYear = 25
        Office_Not_Paid_Yearly = 26
        Office_Total_FiveYear = 27
        Office_Total_Yearly = 28
        Money_Total_Yearly = 29
        Money_Total_Five = 30
        Money_Paid_Yearly = 31
        Money_Paid_Five = 32
        Money_NotPaid_Five = 33
        Money_NotPaid_Yearly = 34
        Money_InBill_Five = 35
        Money_InBill_Yearly = 36
        Money_OutBill_Five = 37
        Money_OutBill_Yearly = 38
        Money_OverDue_Five = 39
        Money_OverDue_Yearly = 40
        Voucher_Yearly = 41
        Show_All_related_VOC = 42
        Work_From_ClientDashBoard = 43
        Case_From_ClientDashBoard = 44
        CaseThisYear = 45
        CaseThisYearClient = 46
        All_Cases_Client = 47
        Voucher_Client = 48
        Voucher_Client_Yearly = 49
        ' The names the callers use.
        ClosedAndyear = 50
        ClosedOnly = 51
        DB_V_OpenCasesCount = 52
        DB_VouchersByClient = 53
        InvoiceDashBoardMoneySummary = 54
        MasterDashBoard = 55
        MasterDashBoardYearly = 56
        My_Cases_Client_All = 57
        My_Cases_Client_Year = 58
        My_Works_Client = 59
        NewClient = 60
        NoDash = 61
        OpenandYear = 62
        PartyALL = PartyOpenType
        PartyByYear = PartyOpenTypeYearly
        PartyTotal = OpenOnly
        SearchFromHomeCases = 66
        SearchFromHomePart = NewClient
        SearchFromHomeWork = 68
        TotalCases = 69
        YearOnly = 70
        Non = None
        PartyOpenTypeYerly = PartyOpenTypeYearly
    End Enum

    Private Enum RequestDashBoard_Data
        ''' <summary>
        ''' Declared Private, so only code inside Globals can use this enum.
        ''' </summary>
        None = 0
        Home = 1
        DBCase = 2
        Work = 3
        Party = 4
        Office = 5
        Money = 6
        Balanced = 7
    End Enum

    Public Enum ScreenTypeEnum
        None = 0
        CaseEdit = 1
        CaseProfile = 2
        MotionEdit = 3
        CaseHearing = 4
        MotionHearing = 5
        ' The names the callers use.
        AllitemsGridScreen = 6
        Filing = 7
        GridScreen_2 = 8
        GridView = 9
        List = 10
        ListForm = 11
        LookUP = 12
        LookUpScreen = 13
        Major = 14
        Master = 15
        Modle = 16
        Normal = 17
        Search = 18
    End Enum


    Public Enum LookupEnum
        ''' <summary>
        ''' NONE is -1 and the lookups start at 0, so an unset LookupEnum reads as
        ''' FTDepartmentNameByFTCourtCode, not NONE.
        ''' </summary>
        NONE = -1
        FTDepartmentNameByFTCourtCode = 0
        FTDepartmentWithTypeByFtCourtCode = 1
        Nationalities = 2
        FTLocations = 3
        CJudges = 4
        CourtsType = 5
        courtTypeALLData = 6
        RegistryBook = 7
        CaseStatus = 8
        PartyType = 9
        Participant = 10
        CaseClass = 11
        Appearance = 12
        Judges = 13
        Users = 14
        UsersRoles = 15
        CaseType = 16
    End Enum

    Public Enum CaseWinLose
        ''' <summary>
        ''' None is 999 and Lose is 0, so an unset value reads as Lose; a value meaning no result
        ''' has to be assigned None.
        ''' </summary>
        None = 999
        Lose = 0
        Win = 1
    End Enum

    Public Enum MajorFourmEnm
        ''' <summary>
        ''' AddNew is None's 0, Case is Cases's 1 and Expens is Expense's 10; values 17 to 45 are
        ''' new numbers.
        ''' </summary>
        None = 0
        Cases = 1
        [Case] = Cases
        AddNew = None
        Hearing = 2
        Work = 3
        Company = 4
        Rent = 5
        Collecting = 6
        Party = 7
        Setting = 8
        OfficeInfo = 9
        Expense = 10
        Income = 11
        Balance = 12
        Admin = 13
        HR = 14
        ClientPortal = 15
        MONEY = 16
        ' The names the callers use.
        CSales = 17
        CaseFCTRL = 18
        CaseGroupBeginningOfTheYer = 19
        Client = 20
        ClientExp = 21
        ClientHearinReport = 22
        ConsultationFCTRL = 23
        CountryCls = 24
        Court = 25
        ExecutionJudgment = 26
        ExecutionMethod = 27
        GeneralMoney = 28
        LOC = 29
        Master = 30
        MoneyFCTRL = 31
        NavVoucher = 32
        Others = 33
        Participants = 34
        Residence = 35
        VouchersPayment = 36
        WorkFCTRL = 37
        frmCInvoiceMaster = 38
        frmCaseFinacial = 39
        frmManageTeamWorkEfforts = 40
        frmOfficeExpenses = 41
        frmPrintSearchLookupList = 42
        lstContract = 43
        payments = 44
        receives = 45
        Expens = Expense
    End Enum

    Public Enum TransType

        ''' <summary>
        ''' As in CaseWinLose, None is 999, so an unset value reads as Voucher 0.
        ''' </summary>
        None = 999
        Voucher = 0
        PAY_REC = 1
    End Enum

    Public Enum NpPropertyEnum
        SupportsDelegation = 1
        RequiresNoOfPoas = 2
        RequiresRelatedToGov = 3
        RequiresRelatedToPub = 4
        HasAmount = 5
        CanCollectValidity = 6
        LandInformationRequirement = 7
        IsNonIsolatedPOA = 8
        IsPublicPOA = 9
        IsDueTransfer = 10


    End Enum

    Public Enum NpAssessmentCategory

        Stamps = 1
    End Enum

    Public Enum FileOperations
        ''' <summary>
        ''' Only none has an explicit value, so the next six count up from it: SaveFileFolder 1,
        ''' DeleteFileFolder 2, SaveFolder 3, DeleteFolder 4, SaveFile 5, DeleteFile 6. Inserting a
        ''' member among them renumbers the rest, and each alias below follows its target.
        ''' </summary>
        none = 0
        SaveFileFolder
        DeleteFileFolder
        SaveFolder
        DeleteFolder
        SaveFile
        DeleteFile
        ' The names the callers use for the same operations.
        AddFolder = SaveFolder
        Add_Folder = SaveFolder
        NewFolder = SaveFolder
        CreateFolder = SaveFolder
        AddFile = SaveFile
        Add_File = SaveFile
        CreateFile = SaveFile
        Delete_File = DeleteFile
        Delete_Folder = DeleteFolder
    End Enum
#End Region

    ' Enums the program's callers use and no part held.
    Public Enum YesNoType
        ''' <summary>
        ''' YesNoType, yesno and BooleanEnum all use 0 and 1, while CInt(True) in VB is -1, so a
        ''' Boolean converted through its number gives -1, which is not Yes.
        ''' </summary>
        No = 0
        Yes = 1
    End Enum
    Public Enum yesno
        no = 0
        yes = 1
    End Enum
    Public Enum BooleanEnum
        No = 0
        Yes = 1
    End Enum
    ''' <summary>A chart's money filter: no, yes, or the filter hidden.</summary>
    Public Enum YNFilter
        No = 0
        Yes = 1
        YNhidden = 2
    End Enum
    ''' <summary>A voucher's status as the money search takes it (VoucherStatus' numbers).</summary>
    Public Enum enuVoucherStatus
        ''' <summary>
        ''' VoucherStatus's Deleted 4 and Saved 5 have no name here, so converting them gives an
        ''' unnamed value.
        ''' </summary>
        Open = 1
        [Partial] = 2
        Complete = 3
    End Enum
    Public Enum enmBreakdownType
        SubJournals_Category = 1
    End Enum
    Public Enum RewardsPunish
        Reward = 1
        Punishs = 2
    End Enum
    ''' <summary>A favourite's kind: RelatedCategory's numbers (Cases 1, Works 3, INcome 7, Expense 8),
    ''' as the screens that add favourites set them.</summary>
    Public Enum FavCategory
        [Case] = 1
        ContrAct = 3
        SalesInvoice = 7
        PurchasesInvoice = 8
    End Enum

#Region "General Structures used in common procedures"
    ''' <summary>
    ''' The fields follow the Win32 SCROLLINFO order as seven 32-bit values, so cbSize holds 28 (7 ×
    ''' 4 bytes) when the structure goes to GetScrollInfo or SetScrollInfo, and fMask picks which of
    ''' the other fields are read or filled.
    ''' </summary>
    Public Structure ScrollInfoStruct
        Public cbSize As Integer
        Public fMask As Integer
        Public nMin As Integer
        Public nMax As Integer
        Public nPage As Integer
        Public nPos As Integer
        Public nTrackPos As Integer
    End Structure
#End Region

End Class
