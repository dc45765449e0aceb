''' <summary>
''' Defines four data-holder classes derived from BaseData, each built only from private backing
''' fields exposed through pass-through properties that store and return values with no validation,
''' derivation or cross-field logic. Most properties carry the DBColumn attribute and use
''' Nullable(Of Long) or Nullable(Of Double), so a figure that was never assigned reads as Nothing
''' rather than zero. DashBoardData and SeriesData override arrGetPK to name one of their own
''' properties as the key, while DashBoard_CaseData and DashBoard_OfficeData keep whatever BaseData
''' supplies. All four override blnEqualsBPK to return False whatever is passed in. Each property's
''' only state is its own field, so properties can be set and read in any order and no instance
''' shares data with another.
''' </summary>
Public Class DashBoardData
    Inherits BaseData

    ''' <summary>
    ''' Starts as Nothing, like every Nullable field here, so HasValue is False until a setter runs.
    ''' Reading .Value while it is Nothing throws InvalidOperationException. Callers that want a
    ''' default must use GetValueOrDefault or an If test. This property's name is also the single
    ''' entry in _arrGetPK further down.
    ''' </summary>
    Private _intYearFilter As Nullable(Of Long)

    <DBColumn()>
    Public Property intYearFilter() As Nullable(Of Long)
        Get
            Return Me._intYearFilter
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intYearFilter = value
        End Set
    End Property
    ''' <summary>
    ''' A String field that starts as Nothing. The setter stores Nothing, an empty string or padded
    ''' text exactly as given, with no trimming or checks. DashBoard_CaseData and
    ''' DashBoard_OfficeData declare their own strOpr with separate storage, so setting it on one
    ''' object never changes another.
    ''' </summary>
    Private _strOpr As String

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal value As String)
            Me._strOpr = value
        End Set
    End Property

    ''' <summary>
    ''' Amount and item count are kept as two separate Nullable fields, a Double and a Long. Neither
    ''' setter looks at the other, so setting dblTotal to 1500.5 leaves intTotal_No_Of_Items at
    ''' Nothing until it is assigned on its own.
    ''' </summary>
    Private _dblTotal As Nullable(Of Double)

    <DBColumn()>
    Public Property dblTotal() As Nullable(Of Double)
        Get
            Return Me._dblTotal
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblTotal = value
        End Set
    End Property

    Private _intTotal_No_Of_Items As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_No_Of_Items() As Nullable(Of Long)
        Get
            Return Me._intTotal_No_Of_Items
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_No_Of_Items = value
        End Set
    End Property

    ''' <summary>
    ''' The paid, not-paid and overdue pairs are stored independently of dblTotal, and nothing
    ''' checks that they add up. For example, a total of 100 with 60 paid and 30 not paid is stored
    ''' exactly as given. Any sum must be computed by whoever fills the object.
    ''' </summary>
    Private _dblTotalPaid As Nullable(Of Double)

    <DBColumn()>
    Public Property dblTotalPaid() As Nullable(Of Double)
        Get
            Return Me._dblTotalPaid
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblTotalPaid = value
        End Set
    End Property

    Private _intTotal_Paid_No_Of_Items As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_Paid_No_Of_Items() As Nullable(Of Long)
        Get
            Return Me._intTotal_Paid_No_Of_Items
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_Paid_No_Of_Items = value
        End Set
    End Property


    Private _dblTotal_NotPaid As Nullable(Of Double)

    <DBColumn()>
    Public Property dblTotal_NotPaid() As Nullable(Of Double)
        Get
            Return Me._dblTotal_NotPaid
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblTotal_NotPaid = value
        End Set
    End Property

    Private _intTotal_NotPaid_No_Of_Items As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_NotPaid_No_Of_Items() As Nullable(Of Long)
        Get
            Return Me._intTotal_NotPaid_No_Of_Items
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_NotPaid_No_Of_Items = value
        End Set
    End Property


    ''' <summary>
    ''' Overdue amount and count follow the same pattern as the pairs above: a Double amount plus a
    ''' Long count. Neither is limited to a range, so negative values are stored as well.
    ''' </summary>
    Private _dblTotal_OverDue As Nullable(Of Double)

    <DBColumn()>
    Public Property dblTotal_OverDue() As Nullable(Of Double)
        Get
            Return Me._dblTotal_OverDue
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblTotal_OverDue = value
        End Set
    End Property

    Private _intTotal_OverDue_No_Of_Items As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_OverDue_No_Of_Items() As Nullable(Of Long)
        Get
            Return Me._intTotal_OverDue_No_Of_Items
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_OverDue_No_Of_Items = value
        End Set
    End Property

    ''' <summary>
    ''' The InBills and OutBills pairs have their own fields and are not tied to the dblTotal group
    ''' or to each other. Changing one never updates the others.
    ''' </summary>
    Private _dblTotal_InBills As Nullable(Of Double)

    <DBColumn()>
    Public Property dblTotal_InBills() As Nullable(Of Double)
        Get
            Return Me._dblTotal_InBills
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblTotal_InBills = value
        End Set
    End Property

    Private _intTotal_InBills_No_Of_Items As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_InBills_No_Of_Items() As Nullable(Of Long)
        Get
            Return Me._intTotal_InBills_No_Of_Items
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_InBills_No_Of_Items = value
        End Set
    End Property

    Private _dblTotal_OutBills As Nullable(Of Double)

    <DBColumn()>
    Public Property dblTotal_OutBills() As Nullable(Of Double)
        Get
            Return Me._dblTotal_OutBills
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblTotal_OutBills = value
        End Set
    End Property

    Private _intTotal_OutBills_No_Of_Items As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_OutBills_No_Of_Items() As Nullable(Of Long)
        Get
            Return Me._intTotal_OutBills_No_Of_Items
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_OutBills_No_Of_Items = value
        End Set
    End Property

    ''' <summary>
    ''' A plain stored Double; the class computes no ratio itself. Any value is accepted, including
    ''' -25, 250, Double.NaN or infinity, and it is returned unchanged. Display code reading it
    ''' should expect anything a Double can hold.
    ''' </summary>
    Private _dblPrecintage_Diff As Nullable(Of Double)
    <DBColumn()>
    Public Property dblPrecintage_Diff() As Nullable(Of Double)
        Get
            Return Me._dblPrecintage_Diff
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblPrecintage_Diff = value
        End Set
    End Property


    ''' <summary>
    ''' A second stored Double beside dblPrecintage_Diff, with no link between the two. Setting one
    ''' leaves the other untouched.
    ''' </summary>
    Private _dblPrecintage_Diff_Exp As Nullable(Of Double)
    <DBColumn()>
    Public Property dblPrecintage_Diff_Exp() As Nullable(Of Double)
        Get
            Return Me._dblPrecintage_Diff_Exp
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblPrecintage_Diff_Exp = value
        End Set
    End Property

    ''' <summary>
    ''' The two To_Complete values are independent Doubles. Neither is derived from the totals or
    ''' counts above, so both stay Nothing unless assigned.
    ''' </summary>
    Private _dblPrecintage_To_Complete As Nullable(Of Double)

    <DBColumn()>
    Public Property dblPrecintage_To_Complete() As Nullable(Of Double)
        Get
            Return Me._dblPrecintage_To_Complete
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblPrecintage_To_Complete = value
        End Set
    End Property
    Private _dblPrecintage_To_Complete_Bills As Nullable(Of Double)

    <DBColumn()>
    Public Property dblPrecintage_To_Complete_Bills() As Nullable(Of Double)
        Get
            Return Me._dblPrecintage_To_Complete_Bills
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblPrecintage_To_Complete_Bills = value
        End Set
    End Property

    ''' <summary>
    ''' The numeric and text forms are held in two unrelated fields. Setting intIsTypeOfSeries to 2
    ''' does not fill strIsTypeOfSeries, and the reverse is also true, so a caller that needs both
    ''' must set both.
    ''' </summary>
    Private _intIsTypeOfSeries As Nullable(Of Long)

    <DBColumn()>
    Public Property intIsTypeOfSeries() As Nullable(Of Long)
        Get
            Return Me._intIsTypeOfSeries
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intIsTypeOfSeries = value
        End Set
    End Property
    Private _strIsTypeOfSeries As String

    <DBColumn()>
    Public Property strIsTypeOfSeries() As String
        Get
            Return Me._strIsTypeOfSeries
        End Get
        Set(ByVal value As String)
            Me._strIsTypeOfSeries = value
        End Set
    End Property

    ''' <summary>
    ''' No range check: 0, 13 or a negative number is stored as given. strMonthName is a separate
    ''' field and is never worked out from this number.
    ''' </summary>
    Private _intMonthNo As Nullable(Of Long)

    <DBColumn()>
    Public Property intMonthNo() As Nullable(Of Long)
        Get
            Return Me._intMonthNo
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intMonthNo = value
        End Set
    End Property

    Private _strMonthName As String

    <DBColumn()>
    Public Property strMonthName() As String
        Get
            Return Me._strMonthName
        End Get
        Set(ByVal value As String)
            Me._strMonthName = value
        End Set
    End Property

    ''' <summary>
    ''' intTheYear and intYearFilter are separate fields. Nothing keeps them equal, so an object can
    ''' hold a year filter of 2023 and intTheYear of Nothing or any other value.
    ''' </summary>
    Private _intTheYear As Nullable(Of Long)

    <DBColumn()>
    Public Property intTheYear() As Nullable(Of Long)
        Get
            Return Me._intTheYear
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTheYear = value
        End Set
    End Property

    ''' <summary>
    ''' The case counts are independent Nullable(Of Long) fields. The class does not check that
    ''' closed plus opened, or won plus lost, matches intTotalCases. A total of 10 with 4 closed and
    ''' 5 opened is accepted as is.
    ''' </summary>
    Private _intTotalCases As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCases() As Nullable(Of Long)
        Get
            Return Me._intTotalCases
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCases = value
        End Set
    End Property

    Private _intTotalCaseClosed As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseClosed() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseClosed
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseClosed = value
        End Set
    End Property

    Private _intTotalCaseOpened As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseOpened() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseOpened
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseOpened = value
        End Set
    End Property

    Private _intTotalCaseWinned As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseWinned() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseWinned
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseWinned = value
        End Set
    End Property


    Private _intTotalCaseLosed As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseLosed() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseLosed
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseLosed = value
        End Set
    End Property

    ''' <summary>
    ''' The Con_ counts and intTotalCon_Total are all stored separately. The total is not the sum of
    ''' the others unless the caller makes it so. Setting intTotalCon_Bond to 3 leaves
    ''' intTotalCon_Total unchanged.
    ''' </summary>
    Private _intTotalCon_Contract As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_Contract() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_Contract
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_Contract = value
        End Set
    End Property

    Private _intTotalCon_Meeting As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_Meeting() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_Meeting
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_Meeting = value
        End Set
    End Property

    Private _intTotalCon_Consult As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_Consult() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_Consult
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_Consult = value
        End Set
    End Property

    Private _intTotalCon_Warning As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_Warning() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_Warning
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_Warning = value
        End Set
    End Property


    Private _intTotalCon_Warrent As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_Warrent() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_Warrent
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_Warrent = value
        End Set
    End Property

    Private _intTotalCon_Request As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_Request() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_Request
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_Request = value
        End Set
    End Property

    Private _intTotalCon_LawTable As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_LawTable() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_LawTable
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_LawTable = value
        End Set
    End Property

    Private _intTotalCon_Bond As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_Bond() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_Bond
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_Bond = value
        End Set
    End Property

    Private _intTotalCon_Total As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCon_Total() As Nullable(Of Long)
        Get
            Return Me._intTotalCon_Total
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCon_Total = value
        End Set
    End Property


    ''' <summary>
    ''' Same arrangement for the P_ counts: intTotal_P_All has its own field and is not recomputed
    ''' when intTotal_P_Client or the other P_ values change.
    ''' </summary>
    Private _intTotal_P_Client As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_P_Client() As Nullable(Of Long)
        Get
            Return Me._intTotal_P_Client
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_P_Client = value
        End Set
    End Property

    Private _intTotal_P_Company As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_P_Company() As Nullable(Of Long)
        Get
            Return Me._intTotal_P_Company
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_P_Company = value
        End Set
    End Property


    Private _intTotal_P_Other As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_P_Other() As Nullable(Of Long)
        Get
            Return Me._intTotal_P_Other
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_P_Other = value
        End Set
    End Property

    Private _intTotal_P_ofcLaywer As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_P_ofcLaywer() As Nullable(Of Long)
        Get
            Return Me._intTotal_P_ofcLaywer
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_P_ofcLaywer = value
        End Set
    End Property


    Private _intTotal_P_AgLawyer As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_P_AgLawyer() As Nullable(Of Long)
        Get
            Return Me._intTotal_P_AgLawyer
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_P_AgLawyer = value
        End Set
    End Property

    Private _intTotal_P_OfcEmp As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_P_OfcEmp() As Nullable(Of Long)
        Get
            Return Me._intTotal_P_OfcEmp
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_P_OfcEmp = value
        End Set
    End Property

    Private _intTotal_P_All As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_P_All() As Nullable(Of Long)
        Get
            Return Me._intTotal_P_All
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_P_All = value
        End Set
    End Property


    ''' <summary>
    ''' A String that starts as Nothing and is returned exactly as stored, with no length or content
    ''' checks.
    ''' </summary>
    Private _strPartyName As String

    <DBColumn()>
    Public Property strPartyName() As String
        Get
            Return Me._strPartyName
        End Get
        Set(ByVal value As String)
            Me._strPartyName = value
        End Set
    End Property

    ''' <summary>
    ''' The Home_ counts are five independent Nullable(Of Long) fields with no relation to the case
    ''' or P_ counts above, even where the figures may overlap in meaning.
    ''' </summary>
    Private _intHome_Case As Nullable(Of Long)

    <DBColumn()>
    Public Property intHome_Case() As Nullable(Of Long)
        Get
            Return Me._intHome_Case
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intHome_Case = value
        End Set
    End Property

    Private _intHome_Work As Nullable(Of Long)

    <DBColumn()>
    Public Property intHome_Work() As Nullable(Of Long)
        Get
            Return Me._intHome_Work
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intHome_Work = value
        End Set
    End Property

    Private _intHome_Client As Nullable(Of Long)

    <DBColumn()>
    Public Property intHome_Client() As Nullable(Of Long)
        Get
            Return Me._intHome_Client
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intHome_Client = value
        End Set
    End Property

   
    Private _intHome_File As Nullable(Of Long)

    <DBColumn()>
    Public Property intHome_File() As Nullable(Of Long)
        Get
            Return Me._intHome_File
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intHome_File = value
        End Set
    End Property

    Private _intHome_TaskToday As Nullable(Of Long)

    <DBColumn()>
    Public Property intHome_TaskToday() As Nullable(Of Long)
        Get
            Return Me._intHome_TaskToday
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intHome_TaskToday = value
        End Set
    End Property

    ''' <summary>
    ''' The cost amount and count pairs have their own storage, separate from dblTotal, dblTotalPaid
    ''' and the other earlier pairs. Filling one group never fills the other.
    ''' </summary>
    Private _dbl_Cost_Total As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Cost_Total() As Nullable(Of Double)
        Get
            Return Me._dbl_Cost_Total
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Cost_Total = value
        End Set
    End Property

    Private _int_Cost_Count_Total As Nullable(Of Long)
    <DBColumn()>
    Public Property int_Cost_Count_Total() As Nullable(Of Long)
        Get
            Return Me._int_Cost_Count_Total
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._int_Cost_Count_Total = value
        End Set
    End Property


    Private _dbl_Cost_Paid As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Cost_Paid() As Nullable(Of Double)
        Get
            Return Me._dbl_Cost_Paid
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Cost_Paid = value
        End Set
    End Property

    Private _int_Cost_Count_Paid As Nullable(Of Long)
    <DBColumn()>
    Public Property int_Cost_Count_Paid() As Nullable(Of Long)
        Get
            Return Me._int_Cost_Count_Paid
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._int_Cost_Count_Paid = value
        End Set
    End Property


    Private _dbl_Cost_NotPaid As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Cost_NotPaid() As Nullable(Of Double)
        Get
            Return Me._dbl_Cost_NotPaid
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Cost_NotPaid = value
        End Set
    End Property

    Private _int_Cost_Count_NotPaid As Nullable(Of Long)
    <DBColumn()>
    Public Property int_Cost_Count_NotPaid() As Nullable(Of Long)
        Get
            Return Me._int_Cost_Count_NotPaid
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._int_Cost_Count_NotPaid = value
        End Set
    End Property

    Private _dbl_Cost_OverDue As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Cost_OverDue() As Nullable(Of Double)
        Get
            Return Me._dbl_Cost_OverDue
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Cost_OverDue = value
        End Set
    End Property

    Private _int_Cost_Count_OverDue As Nullable(Of Long)
    <DBColumn()>
    Public Property int_Cost_Count_OverDue() As Nullable(Of Long)
        Get
            Return Me._int_Cost_Count_OverDue
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._int_Cost_Count_OverDue = value
        End Set
    End Property


    ''' <summary>
    ''' A stored Double with no computation behind it. It is not derived from dbl_Cost_Paid or
    ''' dbl_Cost_Total, so it stays Nothing until set.
    ''' </summary>
    Private _dbl_Cost_Prec As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Cost_Prec() As Nullable(Of Double)
        Get
            Return Me._dbl_Cost_Prec
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Cost_Prec = value
        End Set
    End Property

    ''' <summary>
    ''' dbl_Balance, dbl_Balance_Actual and their Prec counterparts are four separate fields.
    ''' Assigning dbl_Balance does not affect dbl_Balance_Actual or either Prec value.
    ''' </summary>
    Private _dbl_Balance As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Balance() As Nullable(Of Double)
        Get
            Return Me._dbl_Balance
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Balance = value
        End Set
    End Property

    Private _dbl_Balance_Prec As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Balance_Prec() As Nullable(Of Double)
        Get
            Return Me._dbl_Balance_Prec
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Balance_Prec = value
        End Set
    End Property

    Private _dbl_Balance_Actual As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Balance_Actual() As Nullable(Of Double)
        Get
            Return Me._dbl_Balance_Actual
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Balance_Actual = value
        End Set
    End Property


    Private _dbl_Balance_Prec_Actual As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Balance_Prec_Actual() As Nullable(Of Double)
        Get
            Return Me._dbl_Balance_Prec_Actual
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Balance_Prec_Actual = value
        End Set
    End Property


    ''' <summary>
    ''' The two yearBefore amounts are stored like the others and have no link to intTheYear or
    ''' intYearFilter. The class itself never selects which year they belong to.
    ''' </summary>
    Private _dbl_Balance_Total_yearBefore As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Balance_Total_yearBefore() As Nullable(Of Double)
        Get
            Return Me._dbl_Balance_Total_yearBefore
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Balance_Total_yearBefore = value
        End Set
    End Property

    Private _dbl_Balance_Paid_yearBefore As Nullable(Of Double)
    <DBColumn()>
    Public Property dbl_Balance_Paid_yearBefore() As Nullable(Of Double)
        Get
            Return Me._dbl_Balance_Paid_yearBefore
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dbl_Balance_Paid_yearBefore = value
        End Set
    End Property

    ''' <summary>
    ''' Each instance gets its own one-element array whose entry is the text "intYearFilter".
    ''' Because it is a string literal, renaming the intYearFilter property does not update it, and
    ''' the two would then no longer match.
    ''' </summary>
    Private _arrGetPK() As String = {"intYearFilter"}
    ''' <summary>
    ''' Returns the field's array reference rather than a copy. A caller that writes into the
    ''' returned array changes the key list this object reports on every later call.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return Me._arrGetPK
        End Get
    End Property


    ''' <summary>
    ''' Returns False for any argument, including Nothing and this same instance. Any caller using
    ''' it to find a matching DashBoardData therefore never gets a match.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        Return False
    End Function

End Class

''' <summary>
''' Repeats the strOpr, case-count and intTheYear properties of DashBoardData with its own storage.
''' It does not override arrGetPK, so its key list comes from BaseData.
''' </summary>
Public Class DashBoard_CaseData
    Inherits BaseData

    ''' <summary>
    ''' Separate from the strOpr field of DashBoardData. It starts as Nothing and is stored without
    ''' checks.
    ''' </summary>
    Private _strOpr As String

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal value As String)
            Me._strOpr = value
        End Set
    End Property


    ''' <summary>
    ''' As in DashBoardData, the five case counts are independent. Nothing enforces that closed plus
    ''' opened equals the total, or that won plus lost does.
    ''' </summary>
    Private _intTotalCases As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCases() As Nullable(Of Long)
        Get
            Return Me._intTotalCases
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCases = value
        End Set
    End Property

    Private _intTotalCaseClosed As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseClosed() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseClosed
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseClosed = value
        End Set
    End Property

    Private _intTotalCaseOpened As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseOpened() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseOpened
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseOpened = value
        End Set
    End Property

    Private _intTotalCaseWinned As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseWinned() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseWinned
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseWinned = value
        End Set
    End Property


    Private _intTotalCaseLosed As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseLosed() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseLosed
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseLosed = value
        End Set
    End Property

    ''' <summary>
    ''' The only year field in this class. There is no intYearFilter here, so nothing in this class
    ''' marks a row by a filter year.
    ''' </summary>
    Private _intTheYear As Nullable(Of Long)

    <DBColumn()>
    Public Property intTheYear() As Nullable(Of Long)
        Get
            Return Me._intTheYear
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTheYear = value
        End Set
    End Property


    ''' <summary>
    ''' Always returns False, so no two DashBoard_CaseData objects ever count as equal through this
    ''' method, not even an object compared with itself.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        Return False
    End Function
End Class

''' <summary>
''' Combines an expense amount, a paid count and flag, month and year fields, and the same five case
''' counts. Like DashBoard_CaseData, it keeps BaseData's arrGetPK.
''' </summary>
Public Class DashBoard_OfficeData
    Inherits BaseData


    Private _strOpr As String

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal value As String)
            Me._strOpr = value
        End Set
    End Property


    ''' <summary>
    ''' The expense amount and the paid count are separate fields. Setting dblTotalExpense to 250.75
    ''' leaves intTotal_No_Of_Paid at Nothing unless it is also assigned.
    ''' </summary>
    Private _dblTotalExpense As Nullable(Of Double)

    <DBColumn()>
    Public Property dblTotalExpense() As Nullable(Of Double)
        Get
            Return Me._dblTotalExpense
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me._dblTotalExpense = value
        End Set
    End Property

    Private _intTotal_No_Of_Paid As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotal_No_Of_Paid() As Nullable(Of Long)
        Get
            Return Me._intTotal_No_Of_Paid
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotal_No_Of_Paid = value
        End Set
    End Property

    ''' <summary>
    ''' Any Long is accepted, not just 0 or 1, and strIsPaid is not derived from it. The number and
    ''' its text must each be set by the caller.
    ''' </summary>
    Private _intIsPaid As Nullable(Of Long)

    <DBColumn()>
    Public Property intIsPaid() As Nullable(Of Long)
        Get
            Return Me._intIsPaid
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intIsPaid = value
        End Set
    End Property
    Private _strIsPaid As String

    <DBColumn()>
    Public Property strIsPaid() As String
        Get
            Return Me._strIsPaid
        End Get
        Set(ByVal value As String)
            Me._strIsPaid = value
        End Set
    End Property

    ''' <summary>
    ''' Month number and month name are independent here too: 0 or 13 is stored unchanged, and
    ''' strMonthName is never filled from it.
    ''' </summary>
    Private _intMonthNo As Nullable(Of Long)

    <DBColumn()>
    Public Property intMonthNo() As Nullable(Of Long)
        Get
            Return Me._intMonthNo
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intMonthNo = value
        End Set
    End Property

    Private _strMonthName As String

    <DBColumn()>
    Public Property strMonthName() As String
        Get
            Return Me._strMonthName
        End Get
        Set(ByVal value As String)
            Me._strMonthName = value
        End Set
    End Property

    Private _intTheYear As Nullable(Of Long)

    <DBColumn()>
    Public Property intTheYear() As Nullable(Of Long)
        Get
            Return Me._intTheYear
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTheYear = value
        End Set
    End Property

    ''' <summary>
    ''' The same five case counts as in the other two classes, with storage local to this object and
    ''' no consistency checks between them.
    ''' </summary>
    Private _intTotalCases As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCases() As Nullable(Of Long)
        Get
            Return Me._intTotalCases
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCases = value
        End Set
    End Property

    Private _intTotalCaseClosed As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseClosed() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseClosed
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseClosed = value
        End Set
    End Property

    Private _intTotalCaseOpened As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseOpened() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseOpened
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseOpened = value
        End Set
    End Property

    Private _intTotalCaseWinned As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseWinned() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseWinned
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseWinned = value
        End Set
    End Property


    Private _intTotalCaseLosed As Nullable(Of Long)

    <DBColumn()>
    Public Property intTotalCaseLosed() As Nullable(Of Long)
        Get
            Return Me._intTotalCaseLosed
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intTotalCaseLosed = value
        End Set
    End Property


    ''' <summary>
    ''' Returns False regardless of the argument, matching the other three classes.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        Return False
    End Function
End Class


''' <summary>
''' Holds one series' names, two enum type values and a numeric code, with intSeriesCode named as
''' the key through arrGetPK.
''' </summary>
Public Class SeriesData
    Inherits BaseData

    ''' <summary>
    ''' Unlike most properties in this file, strSerieseName_column and strSerieseName have no
    ''' DBColumn attribute. Only enSerieseNameTyp and intSeriesCode in this class carry it.
    ''' </summary>
    Private _strSerieseName_column As String

    Public Property strSerieseName_column() As String
        Get
            Return Me._strSerieseName_column
        End Get
        Set(ByVal value As String)
            Me._strSerieseName_column = value
        End Set
    End Property

    Private _strSerieseName As String

    Public Property strSerieseName() As String
        Get
            Return Me._strSerieseName
        End Get
        Set(ByVal value As String)
            Me._strSerieseName = value
        End Set
    End Property

    ''' <summary>
    ''' An enum field that starts at the enum's zero value, not Nothing, so it always reads as some
    ''' value. The setter does not check that the value is a defined member, and .NET enums accept
    ''' any value of the underlying type.
    ''' </summary>
    Private _enSerieseNameTyp As Globals.SeriesType_V2

    <DBColumn()>
    Public Property enSerieseNameTyp() As Globals.SeriesType_V2
        Get
            Return Me._enSerieseNameTyp
        End Get
        Set(ByVal value As Globals.SeriesType_V2)
            Me._enSerieseNameTyp = value
        End Set
    End Property

    ''' <summary>
    ''' A second enum with no DBColumn attribute. It defaults to its zero value and is not linked to
    ''' enSerieseNameTyp or strSerieseName_column.
    ''' </summary>
    Private _enSerieseName_columnTyp As Globals.SeriesType_Columns_Defini

    Public Property enSerieseName_columnTyp() As Globals.SeriesType_Columns_Defini
        Get
            Return Me._enSerieseName_columnTyp
        End Get
        Set(ByVal value As Globals.SeriesType_Columns_Defini)
            Me._enSerieseName_columnTyp = value
        End Set
    End Property

    ''' <summary>
    ''' The key property named in _arrGetPK. It is Nullable, so a new SeriesData has no key value
    ''' until this is set.
    ''' </summary>
    Private _intSeriesCode As Nullable(Of Long)
    <DBColumn()>
    Public Property intSeriesCode() As Nullable(Of Long)
        Get
            Return Me._intSeriesCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me._intSeriesCode = value
        End Set
    End Property
    ''' <summary>
    ''' A per-instance one-element array holding the text "intSeriesCode", returned by reference
    ''' from arrGetPK. Writes into the returned array change this object's key list, and renaming
    ''' the property leaves this text stale.
    ''' </summary>
    Private _arrGetPK() As String = {"intSeriesCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return Me._arrGetPK
        End Get
    End Property

    ''' <summary>
    ''' Returns False for any argument, so SeriesData objects are never reported equal by this
    ''' method, even when their intSeriesCode values match.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        Return False
    End Function

End Class
