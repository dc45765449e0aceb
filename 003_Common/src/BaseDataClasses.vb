''' <summary>
''' Carries the same set of columns as LogData.
''' </summary>
Public Class CustomData
    Inherits BaseData

    ''' <summary>
    ''' The log code is nullable, so a record that has not been given a code reads as Nothing, with
    ''' HasValue False, and stays distinct from one coded 0.
    ''' </summary>
    Private _intLogCode As Nullable(Of Long)
    Private _strPageName As String
    Private _strLogDesc As String
    Private _strLogLink As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' Holds Date.MinValue from construction until a date is assigned, because a plain Date field
    ''' cannot be empty.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date
    Private _intLogCategory As Nullable(Of Long)
    ''' <summary>
    ''' Both bounds are nullable and are stored independently. Nothing in this class checks that the
    ''' from date comes before the to date, so either one, both or neither may be set.
    ''' </summary>
    Private _dtmFromDate As Nullable(Of Date)
    Private _dtmToDate As Nullable(Of Date)
    Private _strUserName As String
    Private _strLoginName As String
    Private _strLogCategoryDesc As String

    ''' <summary>
    ''' Auto-implemented property. Its hidden backing field starts as Nothing, like the explicit
    ''' string fields above.
    ''' </summary>
    <DBColumn()>
    Public Property NewData As String

    ''' <summary>
    ''' Independent of NewData. Either text can be set or left as Nothing without affecting the
    ''' other.
    ''' </summary>
    <DBColumn()>
    Public Property OldData As String

    ''' <summary>
    ''' The getter and setter pass the value straight through, with no trimming or validation.
    ''' Nothing, empty text and padded text are all stored exactly as given.
    ''' </summary>
    <DBColumn()>
    Public Property strLoginName() As String
        Get
            Return _strLoginName
        End Get
        Set(ByVal Value As String)
            _strLoginName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strUserName() As String
        Get
            Return _strUserName
        End Get
        Set(ByVal Value As String)
            _strUserName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLogCategoryDesc() As String
        Get
            Return _strLogCategoryDesc
        End Get
        Set(ByVal Value As String)
            _strLogCategoryDesc = Value
        End Set
    End Property


    ''' <summary>
    ''' Assigning Nothing clears the bound back to no value rather than to a default date.
    ''' </summary>
    <DBColumn()>
    Public Property dtmFromDate() As Nullable(Of Date)
        Get
            Return _dtmFromDate
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _dtmFromDate = Value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmToDate() As Nullable(Of Date)
        Get
            Return _dtmToDate
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _dtmToDate = Value
        End Set
    End Property


    ''' <summary>
    ''' A nullable category lets an unset category be told apart from category 0.
    ''' </summary>
    <DBColumn()>
    Public Property intLogCategory() As Nullable(Of Long)
        Get
            Return _intLogCategory
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intLogCategory = Value
        End Set
    End Property

    ''' <summary>
    ''' Each instance gets its own array from this field initializer. The property hands back that
    ''' same array rather than a copy, so a caller that writes into it changes the key list of this
    ''' instance only.
    ''' </summary>
    Private _arrGetPK() As String = {"intCourtCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property strLogLink() As String
        Get
            Return _strLogLink
        End Get
        Set(ByVal Value As String)
            _strLogLink = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLogDesc() As String
        Get
            Return _strLogDesc
        End Get
        Set(ByVal Value As String)
            _strLogDesc = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strPageName() As String
        Get
            Return _strPageName
        End Get
        Set(ByVal Value As String)
            _strPageName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so reading .Value before a code is assigned raises an InvalidOperationException.
    ''' Checking HasValue first avoids that.
    ''' </summary>
    <DBColumn()>
    Public Property intLogCode() As Nullable(Of Long)
        Get
            Return _intLogCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intLogCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property


    ''' <summary>
    ''' Plain Date rather than Nullable, so an unset value reads as Date.MinValue instead of
    ''' nothing.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property


    ''' <summary>
    ''' Returns True for any other CustomData, whatever its field values, and False for every other
    ''' BaseData subclass and for Nothing. Two CustomData records therefore never report a
    ''' difference through this method.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf (other) Is CustomData Then
            Dim m As CustomData = CType(other, CustomData)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Every CustomData shares one business key under this test: any two instances match, and only
    ''' a non-CustomData argument returns False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is CustomData Then
            Dim m As CustomData = CType(iobjOther, CustomData)
            Return True
        Else
            Return False
        End If
    End Function
End Class

''' <summary>
''' Tracks a window that is currently open. None of its properties carry DBColumn, unlike the other
''' records here.
''' </summary>
Public Class OpenedFormsData
    Inherits BaseData

    ''' <summary>
    ''' The form code is nullable. An unset code turns into empty text when the comparisons below
    ''' call ToString on it.
    ''' </summary>
    Private _intFormCode As Nullable(Of Long)
    Private _strFormName As String
    Private _strFormScreenName As String
    ''' <summary>
    ''' Stores a reference to the form object itself, not a copy or a handle.
    ''' </summary>
    Private _frmFormobj As Windows.Forms.Form

    ''' <summary>
    ''' The key column is intFormCode, while blnEqualsBPK matches on form name only. The two ideas
    ''' of identity can disagree when codes differ.
    ''' </summary>
    Private _arrGetPK() As String = {"intFormCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    ''' <summary>
    ''' Holds the live form object, which stays reachable for as long as this record is kept.
    ''' </summary>
    Public Property frmFormobj() As Windows.Forms.Form
        Get
            Return _frmFormobj
        End Get
        Set(ByVal Value As Windows.Forms.Form)
            _frmFormobj = Value
        End Set
    End Property

    ''' <summary>
    ''' Both comparison methods read this name, so changing it changes which entries match one
    ''' another.
    ''' </summary>
    Public Property strFormName() As String
        Get
            Return _strFormName
        End Get
        Set(ByVal Value As String)
            _strFormName = Value
        End Set
    End Property

    Public Property strFormScreenName() As String
        Get
            Return _strFormScreenName
        End Get
        Set(ByVal Value As String)
            _strFormScreenName = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this to Nothing makes it format as empty text in blnCompareTwoObjects, where it then
    ''' matches another entry whose code is also unset.
    ''' </summary>
    Public Property intFormCode() As Nullable(Of Long)
        Get
            Return _intFormCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intFormCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Matches on form name and form code, both compared as text. For example, code 12 on each side
    ''' gives "12" = "12".
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' A Nothing argument fails the TypeOf test, so every comparison in these records returns
        ' False for it.
        If TypeOf (other) Is OpenedFormsData Then
            Dim m As OpenedFormsData = CType(other, OpenedFormsData)
            ' The first mismatch returns at once, so the code check below runs only when the names
            ' agree.
            If strCheckNothing(m.strFormName).Trim() <> strCheckNothing(strFormName) Then
                Return False
            End If
            ' An unset code formats to the same text on both sides, so two entries that both lack
            ' a code still match here.
            If strCheckNothing(m.intFormCode.ToString()).Trim() <> strCheckNothing(intFormCode.ToString()) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Keyed by form name alone, compared exactly without trimming. Entries with the same name but
    ''' different codes count as one.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        ' Only an OpenedFormsData argument reaches the name comparison. After the TypeOf test the
        ' CType cast below cannot fail.
        If TypeOf (iobjOther) Is OpenedFormsData Then
            ' Calling ToString on a String gives back the same text, so this is a direct
            ' comparison of the two names.
            If CType(iobjOther, OpenedFormsData).strFormName.ToString() <> strFormName.ToString() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
End Class


''' <summary>
''' Activity log entry record. Every value property is marked DBColumn, including the old and new
''' data texts.
''' </summary>
Public Class LogData
    Inherits BaseData

    ''' <summary>
    ''' The log code is nullable, so an uncoded entry stays distinct from one coded 0.
    ''' </summary>
    Private _intLogCode As Nullable(Of Long)
    Private _strPageName As String
    Private _strLogDesc As String
    Private _strLogLink As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' A plain Date field, so it holds Date.MinValue until a value is assigned.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date
    Private _intLogCategory As Nullable(Of Long)
    ''' <summary>
    ''' The from and to dates are stored independently. No check here ties one to the other or
    ''' requires either to be present.
    ''' </summary>
    Private _dtmFromDate As Nullable(Of Date)
    Private _dtmToDate As Nullable(Of Date)
    Private _strUserName As String
    Private _strLoginName As String
    Private _strLogCategoryDesc As String

    ''' <summary>
    ''' Auto-implemented, with a backing field that starts as Nothing.
    ''' </summary>
    <DBColumn()>
    Public Property NewData As String

    ''' <summary>
    ''' Set independently of NewData. An entry may carry one text, both or neither.
    ''' </summary>
    <DBColumn()>
    Public Property OldData As String

    ''' <summary>
    ''' Values are stored as given, with no trimming or null handling in the setter.
    ''' </summary>
    <DBColumn()>
    Public Property strLoginName() As String
        Get
            Return _strLoginName
        End Get
        Set(ByVal Value As String)
            _strLoginName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strUserName() As String
        Get
            Return _strUserName
        End Get
        Set(ByVal Value As String)
            _strUserName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLogCategoryDesc() As String
        Get
            Return _strLogCategoryDesc
        End Get
        Set(ByVal Value As String)
            _strLogCategoryDesc = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing returns the bound to no value instead of a default date.
    ''' </summary>
    <DBColumn()>
    Public Property dtmFromDate() As Nullable(Of Date)
        Get
            Return _dtmFromDate
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _dtmFromDate = Value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmToDate() As Nullable(Of Date)
        Get
            Return _dtmToDate
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _dtmToDate = Value
        End Set
    End Property


    ''' <summary>
    ''' A nullable category keeps an unset category apart from category 0.
    ''' </summary>
    <DBColumn()>
    Public Property intLogCategory() As Nullable(Of Long)
        Get
            Return _intLogCategory
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intLogCategory = Value
        End Set
    End Property

    ''' <summary>
    ''' This array is created per instance and returned by reference. Changes a caller makes to its
    ''' elements persist on this instance.
    ''' </summary>
    Private _arrGetPK() As String = {"intCourtCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property strLogLink() As String
        Get
            Return _strLogLink
        End Get
        Set(ByVal Value As String)
            _strLogLink = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLogDesc() As String
        Get
            Return _strLogDesc
        End Get
        Set(ByVal Value As String)
            _strLogDesc = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strPageName() As String
        Get
            Return _strPageName
        End Get
        Set(ByVal Value As String)
            _strPageName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property

    ''' <summary>
    ''' Reading .Value while the code is unset throws. HasValue tells the two states apart.
    ''' </summary>
    <DBColumn()>
    Public Property intLogCode() As Nullable(Of Long)
        Get
            Return _intLogCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intLogCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property


    ''' <summary>
    ''' Plain Date rather than Nullable, so an unset value reads as Date.MinValue instead of
    ''' nothing.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property


    ''' <summary>
    ''' Any LogData compared with any other LogData gives True, whatever their fields hold. Other
    ''' types and Nothing give False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf (other) Is LogData Then
            Dim m As LogData = CType(other, LogData)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' All LogData instances share a single business key under this test, because no field is
    ''' compared.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is LogData Then
            Dim m As LogData = CType(iobjOther, LogData)
            Return True
        Else
            Return False
        End If
    End Function
End Class

''' <summary>
''' Permission set for one user group, keyed by intGroupCode. Each flag is Nullable(Of Long), so an
''' unset flag stays distinct from 0.
''' </summary>
Public Class UserSecurityData
    Inherits BaseData

    ''' <summary>
    ''' The group code is nullable. When blnCompareTwoObjects formats it as text, an unset code
    ''' gives empty text, and 5 gives "5".
    ''' </summary>
    Private _intGroupCode As Nullable(Of Long)
    Private _strGroupName As String
    ''' <summary>
    ''' The status and error texts are plain pass-through strings with no link to the permission
    ''' flags.
    ''' </summary>
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String

    ''' <summary>
    ''' Flags are grouped by area. Each area has an Access flag plus some of Delete, Report,
    ''' ViewOnly and Post, but not every area has every flag.
    ''' </summary>
    Private _intCaseAccess As Nullable(Of Long)
    ''' <summary>
    ''' The Case area is the only one with an Unlink flag.
    ''' </summary>
    Private _intCaseDelete As Nullable(Of Long)
    Private _intCaseReport As Nullable(Of Long)
    Private _intCaseUnlink As Nullable(Of Long)

    ''' <summary>
    ''' The Work area has Access, Delete, Report and ViewOnly flags, but no Post flag.
    ''' </summary>
    Private _intWorkAccess As Nullable(Of Long)
    Private _intWorkDelete As Nullable(Of Long)
    Private _intWorkReport As Nullable(Of Long)


    ''' <summary>
    ''' The Money area's Delete, ViewOnly and Post flags are declared further down, apart from these
    ''' two.
    ''' </summary>
    Private _intMoneyAccess As Nullable(Of Long)
    Private _intMoneyReport As Nullable(Of Long)

    ''' <summary>
    ''' Office, Admin and Balance each have only an Access flag. Setting also has Delete and Report.
    ''' </summary>
    Private _intOfficeAccess As Nullable(Of Long)
    Private _intAdminAccess As Nullable(Of Long)
    Private _intBalanceAccess As Nullable(Of Long)
    Private _intSettingAccess As Nullable(Of Long)
    Private _intSettingDelete As Nullable(Of Long)
    Private _intSettingReport As Nullable(Of Long)

    Private _intExpenseAccess As Nullable(Of Long)
    Private _intMoneyDelete As Nullable(Of Long)
    Private _intMoneyViewOnly As Nullable(Of Long)
    Private _intMoneyPost As Nullable(Of Long)
    Private _intWorkViewOnly As Nullable(Of Long)
    Private _intCaseViewOnly As Nullable(Of Long)
    ''' <summary>
    ''' Client portal is a single flag and belongs to none of the area groups.
    ''' </summary>
    Private _intClientPortal As Nullable(Of Long)

    ''' <summary>
    ''' The Collect area has the full set of flags: Access, Post, Delete, Report and ViewOnly.
    ''' </summary>
    Private _intCollectAccess As Nullable(Of Long)
    Private _intCollectPost As Nullable(Of Long)
    Private _intCollectDelete As Nullable(Of Long)
    Private _intCollectReport As Nullable(Of Long)
    Private _intCollectViewOnly As Nullable(Of Long)

    ''' <summary>
    ''' These use the Expens spelling while the access flag is intExpenseAccess. Anything that looks
    ''' flags up by name must use each spelling as it stands.
    ''' </summary>
    Private _intExpensPost As Nullable(Of Long)
    Private _intExpensDelete As Nullable(Of Long)
    Private _intExpensReport As Nullable(Of Long)
    Private _intExpensViewOnly As Nullable(Of Long)
    ''' <summary>
    ''' Party has only an Access flag.
    ''' </summary>
    Private _intPartyAccess As Nullable(Of Long)

    ''' <summary>
    ''' Every flag property passes its nullable value straight through. An unset flag stays Nothing
    ''' and is not turned into 0.
    ''' </summary>
    <DBColumn()>
    Public Property intPartyAccess() As Nullable(Of Long)
        Get
            Return _intPartyAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intPartyAccess = Value
        End Set
    End Property


    ''' <summary>
    ''' Collect flags are stored independently. Nothing here forces Report, Post, Delete or ViewOnly
    ''' off when Access is unset.
    ''' </summary>
    <DBColumn()>
    Public Property intCollectReport() As Nullable(Of Long)
        Get
            Return _intCollectReport
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCollectReport = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCollectAccess() As Nullable(Of Long)
        Get
            Return _intCollectAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCollectAccess = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCollectPost() As Nullable(Of Long)
        Get
            Return _intCollectPost
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCollectPost = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCollectDelete() As Nullable(Of Long)
        Get
            Return _intCollectDelete
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCollectDelete = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCollectViewOnly() As Nullable(Of Long)
        Get
            Return _intCollectViewOnly
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCollectViewOnly = Value
        End Set
    End Property


    ''' <summary>
    ''' Declared under the Expens spelling. The matching access flag is intExpenseAccess further
    ''' down.
    ''' </summary>
    <DBColumn()>
    Public Property intExpensReport() As Nullable(Of Long)
        Get
            Return _intExpensReport
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intExpensReport = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intExpensDelete() As Nullable(Of Long)
        Get
            Return _intExpensDelete
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intExpensDelete = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intExpensViewOnly() As Nullable(Of Long)
        Get
            Return _intExpensViewOnly
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intExpensViewOnly = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intExpensPost() As Nullable(Of Long)
        Get
            Return _intExpensPost
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intExpensPost = Value
        End Set
    End Property

    ''' <summary>
    ''' Money flags are independent of one another, so a record may hold Delete set while Access is
    ''' unset or 0.
    ''' </summary>
    <DBColumn()>
    Public Property intMoneyDelete() As Nullable(Of Long)
        Get
            Return _intMoneyDelete
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intMoneyDelete = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intMoneyViewOnly() As Nullable(Of Long)
        Get
            Return _intMoneyViewOnly
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intMoneyViewOnly = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intMoneyPost() As Nullable(Of Long)
        Get
            Return _intMoneyPost
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intMoneyPost = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intWorkViewOnly() As Nullable(Of Long)
        Get
            Return _intWorkViewOnly
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intWorkViewOnly = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseViewOnly() As Nullable(Of Long)
        Get
            Return _intCaseViewOnly
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseViewOnly = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored like the area flags, but no other flag is tied to it.
    ''' </summary>
    <DBColumn()>
    Public Property intClientPortal() As Nullable(Of Long)
        Get
            Return _intClientPortal
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intClientPortal = Value
        End Set
    End Property

    ''' <summary>
    ''' Each instance gets its own key array, returned by reference.
    ''' </summary>
    Private _arrGetPK() As String = {"intGroupCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    ''' <summary>
    ''' The only Expense-area property under this spelling. Its companion flags use the Expens
    ''' spelling.
    ''' </summary>
    <DBColumn()>
    Public Property intExpenseAccess() As Nullable(Of Long)
        Get
            Return _intExpenseAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intExpenseAccess = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property

    ''' <summary>
    ''' Nullable group code. It takes part in blnCompareTwoObjects but not in blnEqualsBPK.
    ''' </summary>
    <DBColumn()>
    Public Property intGroupCode() As Nullable(Of Long)
        Get
            Return _intGroupCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intGroupCode = Value
        End Set
    End Property

    ''' <summary>
    ''' The group name is the sole input to the business-key test, and the first input to the change
    ''' test.
    ''' </summary>
    <DBColumn()>
    Public Property strGroupName() As String
        Get
            Return _strGroupName
        End Get
        Set(ByVal Value As String)
            _strGroupName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseAccess() As Nullable(Of Long)
        Get
            Return _intCaseAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseAccess = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseDelete() As Nullable(Of Long)
        Get
            Return _intCaseDelete
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseDelete = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseReport() As Nullable(Of Long)
        Get
            Return _intCaseReport
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseReport = Value
        End Set
    End Property

    ''' <summary>
    ''' Unique to the Case area. No other area declares an Unlink flag.
    ''' </summary>
    <DBColumn()>
    Public Property intCaseUnlink() As Nullable(Of Long)
        Get
            Return _intCaseUnlink
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseUnlink = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intWorkAccess() As Nullable(Of Long)
        Get
            Return _intWorkAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intWorkAccess = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intWorkDelete() As Nullable(Of Long)
        Get
            Return _intWorkDelete
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intWorkDelete = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intWorkReport() As Nullable(Of Long)
        Get
            Return _intWorkReport
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intWorkReport = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intMoneyAccess() As Nullable(Of Long)
        Get
            Return _intMoneyAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intMoneyAccess = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intMoneyReport() As Nullable(Of Long)
        Get
            Return _intMoneyReport
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intMoneyReport = Value
        End Set
    End Property

    ''' <summary>
    ''' The Setting area has Access, Delete and Report flags only.
    ''' </summary>
    <DBColumn()>
    Public Property intSettingAccess() As Nullable(Of Long)
        Get
            Return _intSettingAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intSettingAccess = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intSettingDelete() As Nullable(Of Long)
        Get
            Return _intSettingDelete
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intSettingDelete = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intSettingReport() As Nullable(Of Long)
        Get
            Return _intSettingReport
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intSettingReport = Value
        End Set
    End Property

    ''' <summary>
    ''' Balance, Admin and Office each carry only an Access flag.
    ''' </summary>
    <DBColumn()>
    Public Property intBalanceAccess() As Nullable(Of Long)
        Get
            Return _intBalanceAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intBalanceAccess = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intAdminAccess() As Nullable(Of Long)
        Get
            Return _intAdminAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAdminAccess = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intOfficeAccess() As Nullable(Of Long)
        Get
            Return _intOfficeAccess
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intOfficeAccess = Value
        End Set
    End Property


    ''' <summary>
    ''' Only the group name and code are checked. A change limited to permission flags leaves this
    ''' returning True.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf (other) Is UserSecurityData Then
            Dim m As UserSecurityData = CType(other, UserSecurityData)
            ' A mismatched name returns False at once, before the code is looked at.
            If strCheckNothing(m.strGroupName).Trim() <> strCheckNothing(strGroupName) Then
                Return False
            End If
            ' Codes are compared as text. For example, 5 and 5 give "5" = "5" and match, 5 and
            ' unset give "5" and "" and differ, and two unset codes give "" = "" and match.
            If strCheckNothing(m.intGroupCode.ToString()).Trim() <> strCheckNothing(intGroupCode.ToString()) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Two groups are the same key when their names match after trimming both sides, e.g. " Admins"
    ''' and "Admins". The group code is not compared, so equal names with different codes still
    ''' match.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        ' Nothing and other record types fail this TypeOf test and return False.
        If TypeOf (iobjOther) Is UserSecurityData Then
            If strCheckNothing(CType(iobjOther, UserSecurityData).strGroupName).Trim() <> strCheckNothing(strGroupName).Trim() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
End Class


''' <summary>
''' Government procedure, linked to its department through intDepartmentCode.
''' </summary>
Public Class GovProcData
    Inherits BaseData

    ''' <summary>
    ''' The procedure code is nullable. Neither comparison method reads it.
    ''' </summary>
    Private _intGovProcCode As Nullable(Of Long)
    ''' <summary>
    ''' The link to a department is held only as this nullable code. Nothing here checks that the
    ''' department exists.
    ''' </summary>
    Private _intDepartmentCode As Nullable(Of Long)
    Private _strGovProcName As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Date

    ''' <summary>
    ''' Each instance builds its own copy of this key array, and the property returns it by
    ''' reference.
    ''' </summary>
    Private _arrGetPK() As String = {"intCourtCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property strGovProcName() As String
        Get
            Return _strGovProcName
        End Get
        Set(ByVal Value As String)
            _strGovProcName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intDepartmentCode() As Nullable(Of Long)
        Get
            Return _intDepartmentCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intDepartmentCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so an unassigned procedure code reads as Nothing rather than 0.
    ''' </summary>
    <DBColumn()>
    Public Property intGovProcCode() As Nullable(Of Long)
        Get
            Return _intGovProcCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intGovProcCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain Date, so an unset value reads as Date.MinValue.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property


    ''' <summary>
    ''' Only the procedure name is compared. Changes to the department code or procedure code go
    ''' unnoticed here.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf (other) Is GovProcData Then
            Dim m As GovProcData = CType(other, GovProcData)
            ' The name is the only field checked, so a mismatch here is the only way this method
            ' returns False for another GovProcData.
            If strCheckNothing(m.strGovProcName).Trim() <> strCheckNothing(strGovProcName) Then
                Return False
            End If

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Business key is the trimmed procedure name. Two procedures with the same name in different
    ''' departments count as equal.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        ' Only GovProcData arguments reach the name test. Anything else returns False.
        If TypeOf (iobjOther) Is GovProcData Then
            If strCheckNothing(CType(iobjOther, GovProcData).strGovProcName).Trim() <> strCheckNothing(strGovProcName).Trim() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If

    End Function
End Class

''' <summary>
''' Department record with an active flag stored as Nullable(Of Long).
''' </summary>
Public Class DepartmentData
    Inherits BaseData

    Private _intDepartmentCode As Nullable(Of Long)
    ''' <summary>
    ''' The active flag is nullable, so unset, 0 and 1 are three distinct states. When formatted as
    ''' text they give "", "0" and "1".
    ''' </summary>
    Private _intActive As Nullable(Of Long)
    Private _strDepartmentName As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Date

    ''' <summary>
    ''' The key array is per instance and is returned by reference, not copied.
    ''' </summary>
    Private _arrGetPK() As String = {"intCourtCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property strDepartmentName() As String
        Get
            Return _strDepartmentName
        End Get
        Set(ByVal Value As String)
            _strDepartmentName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property

    ''' <summary>
    ''' Both comparison methods read this flag, so changing it can change both the change test and
    ''' the business-key match.
    ''' </summary>
    <DBColumn()>
    Public Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intActive = Value
        End Set
    End Property

    ''' <summary>
    ''' Nullable department code. It is consulted by neither comparison method.
    ''' </summary>
    <DBColumn()>
    Public Property intDepartmentCode() As Nullable(Of Long)
        Get
            Return _intDepartmentCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intDepartmentCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain Date, so an unset value reads as Date.MinValue.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Compares name and active flag as text. The department code is ignored, so a record whose
    ''' only change is its code compares equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf (other) Is DepartmentData Then
            Dim m As DepartmentData = CType(other, DepartmentData)
            ' A name mismatch exits first, and the active flag is checked only when the names
            ' agree.
            If strCheckNothing(m.strDepartmentName).Trim() <> strCheckNothing(strDepartmentName) Then
                Return False
            End If

            ' The flags are compared as formatted text. For example, 1 against 0 gives "1" and "0"
            ' and returns False, and 1 against unset gives "1" and "" and also returns False.
            If strCheckNothing(m.intActive.ToString()).Trim() <> strCheckNothing(intActive.ToString()) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Departments match on trimmed name plus active flag. The department code is not consulted.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is DepartmentData Then
            Dim m As DepartmentData = CType(iobjOther, DepartmentData)
            ' Names are trimmed on both sides here, so " Sales" and "Sales" match.
            If strCheckNothing(m.strDepartmentName).Trim() <> strCheckNothing(strDepartmentName).Trim() Then
                Return False
            End If
            ' The active flag is part of a department's business key. The same name with a
            ' different active flag therefore counts as a different department.
            If strCheckNothing(m.intActive).Trim() <> strCheckNothing(intActive.ToString()).Trim() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
End Class


''' <summary>
''' Location record, keyed by intCLocationCode.
''' </summary>
Public Class CLocationData
    Inherits BaseData

    Private _intCLocationCode As Nullable(Of Long)
    ''' <summary>
    ''' A nullable active flag. An unset flag formats as empty text and matches neither "0" nor "1".
    ''' </summary>
    Private _intActive As Nullable(Of Long)
    Private _strCLocationName As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Date

    ''' <summary>
    ''' Unlike several records above, the key column named here is a property this class declares,
    ''' intCLocationCode.
    ''' </summary>
    Private _arrGetPK() As String = {"intCLocationCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property strCLocationName() As String
        Get
            Return _strCLocationName
        End Get
        Set(ByVal Value As String)
            _strCLocationName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intActive = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 0 through the constructor, so HasValue is already True on a new instance.
    ''' </summary>
    <DBColumn()>
    Public Property intCLocationCode() As Nullable(Of Long)
        Get
            Return _intCLocationCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCLocationCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain Date, so an unset value reads as Date.MinValue.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property

    ''' <summary>
    ''' A new location starts with code 0 rather than no value, so the code reads 0 until a real
    ''' code is assigned.
    ''' </summary>
    Public Sub New()
        ' Assigned through the property setter, so the backing field holds a value of 0 rather
        ' than Nothing, and ToString on it gives "0".
        intCLocationCode = 0
    End Sub
    ''' <summary>
    ''' Only name and active flag are compared. The location code, including the 0 set by the
    ''' constructor, plays no part.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf (other) Is CLocationData Then
            Dim m As CLocationData = CType(other, CLocationData)
            ' A name mismatch returns False before the active flag is examined.
            If strCheckNothing(m.strCLocationName).Trim() <> strCheckNothing(strCLocationName) Then
                Return False
            End If

            ' For example, active 1 against active 1 gives "1" = "1" and the check passes, while 1
            ' against unset gives "1" and "" and returns False.
            If strCheckNothing(m.intActive.ToString()).Trim() <> strCheckNothing(intActive.ToString()) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Business key is trimmed name plus active flag, so changing a location's active flag changes
    ''' whether it matches.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is CLocationData Then
            Dim m As CLocationData = CType(iobjOther, CLocationData)
            ' Both names are trimmed, so surrounding spaces on either side do not prevent a match.
            If strCheckNothing(m.strCLocationName).Trim() <> strCheckNothing(strCLocationName).Trim() Then
                Return False
            End If
            ' The flag must also agree, so the same name with a different active value is treated
            ' as a separate location.
            If strCheckNothing(m.intActive).Trim() <> strCheckNothing(intActive.ToString()).Trim() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
End Class

''' <summary>
''' Court classification record, holding a degree code, a degree name and an active flag.
''' </summary>
Public Class CClassifcationData
    Inherits BaseData

    ''' <summary>
    ''' A nullable degree code. Neither comparison method reads it.
    ''' </summary>
    Private _intCourtDegreeCode As Nullable(Of Long)
    ''' <summary>
    ''' The active flag counts in blnCompareTwoObjects only, so toggling it changes the change test
    ''' but not the business-key test.
    ''' </summary>
    Private _intActive As Nullable(Of Long)
    Private _strCourtDegreeName As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Date

    ''' <summary>
    ''' Each instance builds its own key array, which the property returns by reference.
    ''' </summary>
    Private _arrGetPK() As String = {"intCourtCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property strCourtDegreeName() As String
        Get
            Return _strCourtDegreeName
        End Get
        Set(ByVal Value As String)
            _strCourtDegreeName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intActive = Value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so an unassigned degree code stays Nothing and is never defaulted to 0.
    ''' </summary>
    <DBColumn()>
    Public Property intCourtDegreeCode() As Nullable(Of Long)
        Get
            Return _intCourtDegreeCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCourtDegreeCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain Date, so an unset value reads as Date.MinValue.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Compares name and active flag. The degree code is not checked.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf (other) Is CClassifcationData Then
            Dim m As CClassifcationData = CType(other, CClassifcationData)
            ' A name mismatch exits first, so the active flag is compared only between records
            ' whose names agree.
            If strCheckNothing(m.strCourtDegreeName).Trim() <> strCheckNothing(strCourtDegreeName) Then
                Return False
            End If

            ' The active flags are compared as text. For example, 0 against unset gives "0" and ""
            ' and returns False.
            If strCheckNothing(m.intActive.ToString()).Trim() <> strCheckNothing(intActive.ToString()) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Business key is the trimmed name alone, although the active flag does count in
    ''' blnCompareTwoObjects.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is CClassifcationData Then
            ' Names are trimmed on both sides, so "First " and "First" count as the same key.
            If strCheckNothing(CType(iobjOther, CClassifcationData).strCourtDegreeName).Trim() <> strCheckNothing(strCourtDegreeName).Trim() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
End Class
