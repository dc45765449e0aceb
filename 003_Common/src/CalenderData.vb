Option Strict Off
Option Explicit On

Imports System
''' <summary>
''' Calendar task record with reminder settings. intTEMCode is its key column.
''' </summary>
Public Class CalenderData
    Inherits BaseData
    ''' <summary>
    ''' Holds one calendar task as plain properties: type, category, sub-category and related codes
    ''' with their names, title and note, due date with start and end times, status, sender and
    ''' recipient, all-day and alert flags, the intRMD_ pair, and month, year, due-date range and
    ''' the intAll_ and intUP_ values. Every property just reads or writes its own private field
    ''' without checks, so any value, including no value, is stored as given. Through the BaseData
    ''' overrides, arrGetPK names intTEMCode as the key, blnEqualsBPK matches records on it and
    ''' blnCompareTwoObjects looks only at the type.
    ''' </summary>
    Private _intTEMCode As Nullable(Of Long)
    Private _intTEMType As Nullable(Of Long)
    ''' <summary>
    ''' Each description is stored beside its code but independently. Setting intTEMType or
    ''' intTEMCategoryCode leaves strTEMTypeDesc or strTEMCategoryDesc as it was, so whoever loads
    ''' one must load the other to keep them in step.
    ''' </summary>
    Private _strTEMTypeDesc As String
    Private _intTEMCategoryCode As Nullable(Of Long)
    Private _strTEMCategoryDesc As String

    Private _strTitle As String
    Private _strNote As String

    ''' <summary>
    ''' A Nullable(Of Date) with no value has HasValue False instead of holding Date.MinValue. Code
    ''' reading these fields can therefore tell a task with no due date or time from one with a real
    ''' date, and must check HasValue before using .Value, which throws InvalidOperationException
    ''' when empty.
    ''' </summary>
    Private _dtmDueDate As Nullable(Of Date)
    Private _tmStart As Nullable(Of Date)
    Private _tmEnd As Nullable(Of Date)
    Private _intTEMStatus As Nullable(Of Long)
    Private _strTEMStatus As String
    ''' <summary>
    ''' The numeric sender and recipient are kept apart from the text versions in _strSendTo and
    ''' _strSendFrom. No property here converts between them, so the two forms can disagree if only
    ''' one is set.
    ''' </summary>
    Private _intSendTo As Nullable(Of Long)
    Private _intSendFrom As Nullable(Of Long)
    Private _intAllDay As Nullable(Of Long)
    Private _intAlertIsActive As Nullable(Of Long)

    Private _strLastUpdatedBy As String
    Private _strCreateddBy As String

    Private _intRMD_Dur_Code As Nullable(Of Long)
    Private _strOnlyUser_Email As String
    Private _strNoOfMsgs As String
    Private _strTEMSelectedForm As String
    Private _intTEMSelectedForm As Nullable(Of Long)
    Private _intRMD_Dur_Time As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _strmyTimeDesc As String
    ''' <summary>
    ''' Backing fields for the unattributed range pair. Nothing here checks that the start lies on
    ''' or before the end, so a From later than To is stored unchanged.
    ''' </summary>
    Private _dtmDueDateFrom As Nullable(Of Date)
    Private _dtmDueDateTo As Nullable(Of Date)

    Private _strSearchMyTasks As String
    Private _strSendTo As String
    Private _strSendFrom As String
    ''' <summary>
    ''' Declared As Object, but its only assignment is in the strCreatedByName setter, which takes a
    ''' String. It therefore holds a String or Nothing.
    ''' </summary>
    Private _strCreatedByName As Object
    ''' <summary>
    ''' Backing fields for intAll_All through intUP_Month, which carry no DBColumn attribute. All
    ''' are Nullable(Of Long), so an unset value reads as no value rather than zero.
    ''' </summary>
    Private _intAll_Alert As Nullable(Of Long)
    Private _intAllNew As Nullable(Of Long)
    Private _intAllinProg As Nullable(Of Long)
    Private _intAllComplete As Nullable(Of Long)
    Private _intUP_Today As Nullable(Of Long)
    Private _intUP_Week As Nullable(Of Long)
    Private _intUP_Month As Nullable(Of Long)
    Private _intRelatedCode As Nullable(Of Long)
    Private _int_Cat_RelatedCode As Nullable(Of Long)

    Private _str_Cat_Related_Name As String
    Private _str_Related_Name As String
    Private _intSubCategoryCode As Nullable(Of Long)
    Private _str_Sub_Category_Name As String
    Private _intYear As Nullable(Of Long)
    Private _intMonth As Nullable(Of Long)
    ''' <summary>
    ''' From here through intUP_Month the properties carry no DBColumn attribute, unlike most of
    ''' this class.
    ''' </summary>
    Public Property intMonth() As Nullable(Of Long)
        Get
            ' No range is enforced on month or year. Any Long, for example 13 for intMonth or a
            ' negative year, is kept exactly as assigned, and an unset value returns Nothing.
            Return Me._intMonth
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intMonth = value
        End Set
    End Property
    Public Property intYear() As Nullable(Of Long)
        Get
            Return Me._intYear
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intYear = value
        End Set
    End Property
    Public Property str_Sub_Category_Name() As String
        Get
            Return Me._str_Sub_Category_Name
        End Get
        Set(ByVal value As String)
            Me._str_Sub_Category_Name = value
        End Set
    End Property
    Public Property str_Related_Name() As String
        Get
            Return Me._str_Related_Name
        End Get
        Set(ByVal value As String)
            Me._str_Related_Name = value
        End Set
    End Property
    Public Property str_Cat_Related_Name() As String
        Get
            Return Me._str_Cat_Related_Name
        End Get
        Set(ByVal value As String)
            Me._str_Cat_Related_Name = value
        End Set
    End Property

    ''' <summary>
    ''' The codes intSubCategoryCode, intRelatedCode and int_Cat_RelatedCode are held apart from the
    ''' name properties above. Setting a code does not look up or clear its name, so the pair stays
    ''' consistent only if both are assigned.
    ''' </summary>
    Public Property intSubCategoryCode() As Nullable(Of Long)
        Get
            Return Me._intSubCategoryCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intSubCategoryCode = value
        End Set
    End Property
    Public Property intRelatedCode() As Nullable(Of Long)
        Get
            Return Me._intRelatedCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intRelatedCode = value
        End Set
    End Property

    Public Property int_Cat_RelatedCode() As Nullable(Of Long)
        Get
            Return Me._int_Cat_RelatedCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._int_Cat_RelatedCode = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by _intAll_Alert. Several properties here differ from their fields (intAll_New and
    ''' _intAllNew, intAll_inProg and _intAllinProg), so rename both together.
    ''' </summary>
    Public Property intAll_All() As Nullable(Of Long)
        Get
            Return Me._intAll_Alert
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intAll_Alert = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by _intAllNew. intAll_inProg and intAll_Complete likewise use fields without the
    ''' underscore after All.
    ''' </summary>
    Public Property intAll_New() As Nullable(Of Long)
        Get
            Return Me._intAllNew
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intAllNew = value
        End Set
    End Property
    Public Property intAll_inProg() As Nullable(Of Long)
        Get
            Return Me._intAllinProg
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intAllinProg = value
        End Set
    End Property
    Public Property intAll_Complete() As Nullable(Of Long)
        Get
            Return Me._intAllComplete
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intAllComplete = value
        End Set
    End Property
    ''' <summary>
    ''' intUP_Today, intUP_Week and intUP_Month are three independent values. Nothing in the class
    ''' derives one from another or from dtmDueDate.
    ''' </summary>
    Public Property intUP_Today() As Nullable(Of Long)
        Get
            Return Me._intUP_Today
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intUP_Today = value
        End Set
    End Property
    Public Property intUP_Week() As Nullable(Of Long)
        Get
            Return Me._intUP_Week
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intUP_Week = value
        End Set
    End Property
    Public Property intUP_Month() As Nullable(Of Long)
        Get
            Return Me._intUP_Month
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intUP_Month = value
        End Set
    End Property
    ''' <summary>
    ''' Held as text, not as a number.
    ''' </summary>
    <DBColumn()> Public Property strNoOfMsgs() As String
        Get
            Return Me._strNoOfMsgs
        End Get

        Set(ByVal value As String)
            Me._strNoOfMsgs = value
        End Set
    End Property

    <DBColumn()> Public Property strCreatedByName() As String
        Get
            ' Returning an Object as a String compiles only because of Option Strict Off at the
            ' top of this file.
            Return _strCreatedByName
        End Get
        Set(ByVal value As String)
            _strCreatedByName = value
        End Set
    End Property

    ''' <summary>
    ''' Text counterpart of intSendTo. strSendFrom below likewise pairs with intSendFrom, and each
    ''' is stored independently of its numeric form.
    ''' </summary>
    <DBColumn()> Public Property strSendTo() As String
        Get
            Return _strSendTo
        End Get
        Set(ByVal value As String)
            _strSendTo = value
        End Set
    End Property

    <DBColumn()> Public Property strSendFrom() As String
        Get
            Return _strSendFrom
        End Get
        Set(ByVal value As String)
            _strSendFrom = value
        End Set
    End Property



    <DBColumn()> Public Property strSearchMyTasks() As String
        Get
            Return _strSearchMyTasks
        End Get
        Set(ByVal Value As String)
            _strSearchMyTasks = Value
        End Set
    End Property
    <DBColumn()> Public Property strmyTimeDesc() As String
        Get
            Return _strmyTimeDesc
        End Get
        Set(ByVal Value As String)
            _strmyTimeDesc = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the key property name as text, so renaming intTEMCode does not update this entry.
    ''' </summary>
    Private _arrGetPK() As String = {"intTEMCode"}
    ''' <summary>
    ''' The field initializer runs once per instance, so each CalenderData owns a separate array. A
    ''' change made through one record's arrGetPK does not reach another record, but it persists for
    ''' that record.
    ''' </summary>
    Overrides ReadOnly Property arrGetPK() As String()
        Get
            ' The same array is returned on every call, so writing into it changes this instance's
            ' key list.
            Return Me._arrGetPK
        End Get
    End Property

    ''' <summary>
    ''' intTEMSelectedForm and strTEMSelectedForm are two independent fields, and neither setter
    ''' updates the other.
    ''' </summary>
    <DBColumn()> Public Property intTEMSelectedForm() As Nullable(Of Long)
        Get
            Return Me._intTEMSelectedForm
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intTEMSelectedForm = value
        End Set
    End Property
    <DBColumn()> Public Property strTEMSelectedForm() As String
        Get
            Return Me._strTEMSelectedForm
        End Get
        Set(ByVal value As String)
            Me._strTEMSelectedForm = value
        End Set
    End Property

    <DBColumn()> Public Property strOnlyUser_Email() As String
        Get
            Return Me._strOnlyUser_Email
        End Get

        Set(ByVal value As String)
            Me._strOnlyUser_Email = value
        End Set
    End Property

    <DBColumn()> Public Property strTEMTypeDesc() As String
        Get
            Return Me._strTEMTypeDesc
        End Get
        Set(ByVal value As String)
            Me._strTEMTypeDesc = value
        End Set
    End Property
    ''' <summary>
    ''' Flag held as Nullable(Of Long), so an empty value is distinct from zero.
    ''' </summary>
    <DBColumn()> Public Property intAllDay() As Nullable(Of Long)
        Get
            Return Me._intAllDay
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intAllDay = value
        End Set
    End Property

    <DBColumn()> Public Property intSendTo() As Nullable(Of Long)
        Get
            Return Me._intSendTo
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intSendTo = value
        End Set
    End Property

    <DBColumn()> Public Property intSendFrom() As Nullable(Of Long)
        Get
            Return Me._intSendFrom
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intSendFrom = value
        End Set
    End Property
    ''' <summary>
    ''' intRMD_Dur_Code and intRMD_Dur_Time are stored as two separate nullable numbers. Nothing in
    ''' this class combines them into a date or checks one against the other.
    ''' </summary>
    <DBColumn()> Public Property intRMD_Dur_Code() As Nullable(Of Long)
        Get
            Return Me._intRMD_Dur_Code
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intRMD_Dur_Code = value
        End Set
    End Property

    <DBColumn()> Public Property intRMD_Dur_Time() As Nullable(Of Long)
        Get
            Return Me._intRMD_Dur_Time
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intRMD_Dur_Time = value
        End Set
    End Property
    ''' <summary>
    ''' The numeric status carries DBColumn, while its text form strTEMStatus below does not.
    ''' Assigning one leaves the other unchanged.
    ''' </summary>
    <DBColumn()> Public Property intTEMStatus() As Nullable(Of Long)
        Get
            Return Me._intTEMStatus
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intTEMStatus = value
        End Set
    End Property

    ''' <summary>
    ''' The key named by arrGetPK and compared in blnEqualsBPK. Changing it changes which other
    ''' CalenderData objects this one matches there.
    ''' </summary>
    <DBColumn()> Public Property intTEMCode() As Nullable(Of Long)
        Get
            Return Me._intTEMCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intTEMCode = value
        End Set
    End Property

    <DBColumn()> Public Property intTEMType() As Nullable(Of Long)
        Get
            Return Me._intTEMType
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intTEMType = value
        End Set
    End Property

    <DBColumn()> Public Property intTEMCategoryCode() As Nullable(Of Long)
        Get
            Return Me._intTEMCategoryCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intTEMCategoryCode = value
        End Set
    End Property

    <DBColumn()> Public Property strTitle() As String
        Get
            Return Me._strTitle
        End Get
        Set(ByVal value As String)
            Me._strTitle = value
        End Set
    End Property
    <DBColumn()> Public Property strNote() As String
        Get
            Return Me._strNote
        End Get
        Set(ByVal value As String)
            Me._strNote = value
        End Set
    End Property
    <DBColumn()> Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal value As String)
            Me._strOpr = value
        End Set
    End Property

    ''' <summary>
    ''' No setter compares the due date with the dtmDueDateFrom and dtmDueDateTo range, so a record
    ''' can hold a due date outside that range.
    ''' </summary>
    <DBColumn()> Public Property dtmDueDate() As Nullable(Of Date)
        Get
            Return Me._dtmDueDate
        End Get

        Set(ByVal value As Nullable(Of Date))
            Me._dtmDueDate = value
        End Set
    End Property
    ''' <summary>
    ''' tmStart and tmEnd are full Nullable(Of Date) values like dtmDueDate. No rule in this class
    ''' relates them to each other or to the due date.
    ''' </summary>
    <DBColumn()> Public Property tmStart() As Nullable(Of Date)
        Get
            Return Me._tmStart
        End Get

        Set(ByVal value As Nullable(Of Date))
            Me._tmStart = value
        End Set
    End Property
    <DBColumn()> Public Property tmEnd() As Nullable(Of Date)
        Get
            Return Me._tmEnd
        End Get

        Set(ByVal value As Nullable(Of Date))
            Me._tmEnd = value
        End Set
    End Property
    ''' <summary>
    ''' Nullable(Of Long) flag, so callers see three states: no value, zero, or any other number.
    ''' The class itself gives none of them a meaning.
    ''' </summary>
    <DBColumn()> Public Property intAlertIsActive() As Nullable(Of Long)
        Get
            Return Me._intAlertIsActive
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intAlertIsActive = value
        End Set
    End Property
    ''' <summary>
    ''' Holds a text name, not a numeric user code. The class never sets it itself, so it changes
    ''' only when a caller assigns it.
    ''' </summary>
    <DBColumn()> Public Property strLastUpdatedBy() As String
        Get
            Return Me._strLastUpdatedBy
        End Get

        Set(ByVal value As String)
            Me._strLastUpdatedBy = value
        End Set
    End Property

    <DBColumn()> Public Property strTEMCategoryDesc() As String
        Get
            Return Me._strTEMCategoryDesc
        End Get

        Set(ByVal value As String)
            Me._strTEMCategoryDesc = value
        End Set
    End Property
    ''' <summary>
    ''' This text form of the status carries no DBColumn attribute, while intTEMStatus does.
    ''' </summary>
    Public Property strTEMStatus() As String
        Get
            Return Me._strTEMStatus
        End Get

        Set(ByVal value As String)
            Me._strTEMStatus = value
        End Set
    End Property

    ''' <summary>
    ''' dtmDueDateFrom and dtmDueDateTo carry no DBColumn attribute, and either may be empty on its
    ''' own.
    ''' </summary>
    Public Property dtmDueDateFrom() As Nullable(Of Date)
        Get
            Return Me._dtmDueDateFrom
        End Get

        Set(ByVal value As Nullable(Of Date))
            Me._dtmDueDateFrom = value
        End Set
    End Property

    Public Property dtmDueDateTo() As Nullable(Of Date)
        Get
            Return Me._dtmDueDateTo
        End Get

        Set(ByVal value As Nullable(Of Date))
            Me._dtmDueDateTo = value
        End Set
    End Property

    ''' <summary>
    ''' No field is checked. Any two CalenderData records compare as equal, and every other type
    ''' gives False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        ' TypeOf ... Is is also True for any class derived from CalenderData. It is False when
        ' other is Nothing, so a Nothing argument gives False.
        If TypeOf (other) Is CalenderData Then


            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Two CalenderData records count as the same entity when their intTEMCode key values are
    ''' equal.
    ''' </summary>
    Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        ' A Nothing argument or a record of another type fails this test and yields False without
        ' touching intTEMCode.
        If TypeOf (iobjOther) Is CalenderData Then

            ' Nullable.Equals compares both HasValue flags and then the values. Keys 5 and 5 give
            ' True, 5 and 7 give False, 5 and no value give False, and two empty keys give True.
            Return Nullable.Equals(Me.intTEMCode, CType(iobjOther, CalenderData).intTEMCode)
        Else
            Return False
        End If

    End Function
End Class
