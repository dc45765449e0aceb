''' <summary>
''' Court settings record. The primary key is intCourtCode; the business key is court category,
''' location and name, so two rows with different codes can still count as the same court.
''' </summary>
Public Class CourtData
    Inherits BaseData


    ''' <summary>
    ''' Numeric fields are Nullable so that an unset value stays distinct from zero.
    ''' </summary>
    Private _intCourtCode As Nullable(Of Long)
    ''' <summary>
    ''' The court name is trimmed before both comparisons below. "Main Court " and "Main Court"
    ''' therefore count as the same name in blnEqualsBPK and as no change in blnCompareTwoObjects.
    ''' </summary>
    Private _strCourtName As String
    ''' <summary>
    ''' This field and _strCtypeDesc are exposed by properties without DBColumn, and neither
    ''' comparison method reads them. A change to either text alone never makes two records differ.
    ''' </summary>
    Private _strClocationName As String
    Private _strCtypeDesc As String
    ''' <summary>
    ''' The type code is checked by blnCompareTwoObjects but is not part of the business key. A
    ''' court moved to another type still counts as the same court in blnEqualsBPK, which uses
    ''' _intCourtCategoryCode instead.
    ''' </summary>
    Private _intCtypeCode As Nullable(Of Long)
    Private _intClocationCode As Nullable(Of Long)
    Private _intEditLawsuit As Nullable(Of Long)
    Private _intTrialDays As Nullable(Of Long)
    Private _intPrintMinutesOption As Nullable(Of Long)
    ''' <summary>
    ''' The go-live date is compared as text in blnCompareTwoObjects. The text form of a Date
    ''' includes its time of day, so two values on the same day but at different times count as a
    ''' change.
    ''' </summary>
    Private _dtmGoLiveDate As Nullable(Of Date)
    Private _strUserLogin As String
    Private _intIsDefault As Nullable(Of Long)
    Private _intCourtCategoryCode As Nullable(Of Long)
    Private _intHavePermissionOnSealed As Nullable(Of Long)
    Private _intHavePermissionOnJuvenile As Nullable(Of Long)
    Private _intGroupCode As Nullable(Of Long)
    ''' <summary>
    ''' The hearing start time is stored and compared as plain text, not as a time value. "08:30"
    ''' and "8:30" therefore count as different, while "08:30 " and "08:30" match after trimming.
    ''' </summary>
    Private _strHearingStartingTime As String
    ''' <summary>
    ''' The server date has a DBColumn property but is never compared. Records that differ only here
    ''' still match in blnCompareTwoObjects.
    ''' </summary>
    Private _dtmServerDate As Nullable(Of Date)
    Private _intDefaultRegBookCode As Nullable(Of Long)
    Private _intNdExist As Nullable(Of Long)
    Private _intActivateDMS As Nullable(Of Long)
    Private _intSendCasesToThisDepartment As Nullable(Of Long)
    Private _intMaxSearchPeriod As Nullable(Of Long)
    Private _intNotAllowedNames As Nullable(Of Long)
    Private _intAbandonedIntrestIn As Nullable(Of Long)
    Private _intPetitionNumberMandotory As Nullable(Of Long)
    Private _intExecutionPresident As Nullable(Of Long)
    Private _strExecutionPresident As String
    ''' <summary>
    ''' Holds exactly one key column name, filled in by the constructor.
    ''' </summary>
    Private _arrGetPK(0) As String

    Public Sub New()
        ' Must match the name of the intCourtCode property, since the key is given by name rather
        ' than by reference.
        _arrGetPK(0) = "intCourtCode"
    End Sub

    ''' <summary>
    ''' Returns the single array filled by the constructor, whose only entry is "intCourtCode". The
    ''' same array instance comes back on every call.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property intPetitionNumberMandotory() As Nullable(Of Long)
        Get
            Return _intPetitionNumberMandotory
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPetitionNumberMandotory = value
        End Set
    End Property

    <DBColumn()>
    Public Property intExecutionPresident() As Nullable(Of Long)
        Get
            Return _intExecutionPresident
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intExecutionPresident = value
        End Set
    End Property

    <DBColumn()>
    Public Property strExecutionPresident() As String
        Get
            Return _strExecutionPresident
        End Get
        Set(ByVal value As String)
            _strExecutionPresident = value
        End Set
    End Property

    ''' <summary>
    ''' This property and those for intNdExist, intGroupCode, intHavePermissionOnJuvenile,
    ''' intHavePermissionOnSealed, intCourtCategoryCode, intIsDefault, strClocationName,
    ''' strCtypeDesc and strUserLogin carry no DBColumn attribute.
    ''' </summary>
    Public Property intDefaultRegBookCode() As Nullable(Of Long)
        Get
            Return _intDefaultRegBookCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intDefaultRegBookCode = value
        End Set
    End Property

    Public Property intNdExist() As Nullable(Of Long)
        Get
            Return _intNdExist
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intNdExist = value
        End Set
    End Property

    Public Property intGroupCode() As Nullable(Of Long)
        Get
            Return _intGroupCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intGroupCode = value
        End Set
    End Property

    Public Property intHavePermissionOnJuvenile() As Nullable(Of Long)
        Get
            Return _intHavePermissionOnJuvenile
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intHavePermissionOnJuvenile = value
        End Set
    End Property

    <DBColumn()>
    Public Property intNotAllowedNames() As Nullable(Of Long)
        Get
            Return _intNotAllowedNames
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intNotAllowedNames = value
        End Set
    End Property

    <DBColumn()>
    Public Property intAbandonedIntrestIn() As Nullable(Of Long)
        Get
            Return _intAbandonedIntrestIn
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intAbandonedIntrestIn = value
        End Set
    End Property


    Public Property intHavePermissionOnSealed() As Nullable(Of Long)
        Get
            Return _intHavePermissionOnSealed
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intHavePermissionOnSealed = value
        End Set
    End Property

    ''' <summary>
    ''' The primary key is not compared by either comparison method. Two records with codes 3 and 7
    ''' can still match in both blnCompareTwoObjects and blnEqualsBPK.
    ''' </summary>
    <DBColumn()>
    Public Property intCourtCode() As Nullable(Of Long)
        Get
            Return _intCourtCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCourtCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property strCourtName() As String
        Get
            Return _strCourtName
        End Get
        Set(ByVal value As String)
            _strCourtName = value
        End Set
    End Property
    <DBColumn()>
    Public Property intCtypeCode() As Nullable(Of Long)
        Get
            Return _intCtypeCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCtypeCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property intClocationCode() As Nullable(Of Long)
        Get
            Return _intClocationCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intClocationCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property intEditLawsuit() As Nullable(Of Long)
        Get
            Return _intEditLawsuit
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intEditLawsuit = value
        End Set
    End Property
    <DBColumn()>
    Public Property intTrialDays() As Nullable(Of Long)
        Get
            Return _intTrialDays
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intTrialDays = value
        End Set
    End Property
    <DBColumn()>
    Public Property intPrintMinutesOption() As Nullable(Of Long)
        Get
            Return _intPrintMinutesOption
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPrintMinutesOption = value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmGoLiveDate() As Nullable(Of Date)
        Get
            Return _dtmGoLiveDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmGoLiveDate = value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmServerDate() As Nullable(Of Date)
        Get
            Return _dtmServerDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmServerDate = value
        End Set
    End Property

    <DBColumn()>
    Public Property strHearingStartingTime() As String
        Get
            Return _strHearingStartingTime
        End Get
        Set(ByVal value As String)
            _strHearingStartingTime = value
        End Set
    End Property

    ''' <summary>
    ''' The category code has no DBColumn attribute, yet it is the first field blnEqualsBPK checks.
    ''' An unset category on one record against a set one on the other makes them unequal.
    ''' </summary>
    Public Property intCourtCategoryCode() As Nullable(Of Long)
        Get
            Return _intCourtCategoryCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCourtCategoryCode = value
        End Set
    End Property
    Public Property intIsDefault() As Nullable(Of Long)
        Get
            Return _intIsDefault
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intIsDefault = value
        End Set
    End Property

    Public Property strClocationName() As String
        Get
            Return _strClocationName
        End Get
        Set(ByVal value As String)
            _strClocationName = value
        End Set
    End Property

    Public Property strCtypeDesc() As String
        Get
            Return _strCtypeDesc
        End Get
        Set(ByVal value As String)
            _strCtypeDesc = value
        End Set
    End Property

    Public Property strUserLogin() As String
        Get
            Return _strUserLogin
        End Get
        Set(ByVal value As String)
            _strUserLogin = value
        End Set
    End Property

    <DBColumn()>
    Public Property intActivateDMS() As Nullable(Of Long)
        Get
            Return _intActivateDMS
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intActivateDMS = value
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its backing field _intSendCasesToThisDepartment, so search by
    ''' the property name when tracing uses.
    ''' </summary>
    <DBColumn()>
    Public Property intSendCriminalCasesToProsDepartment() As Nullable(Of Long)
        Get
            Return _intSendCasesToThisDepartment
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intSendCasesToThisDepartment = value
        End Set
    End Property
    <DBColumn()>
    Public Property intMaxSearchPeriod() As Nullable(Of Long)
        Get
            Return _intMaxSearchPeriod
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intMaxSearchPeriod = value
        End Set
    End Property

    ''' <summary>
    ''' Reports whether an edited court record still matches another, field by field. The first
    ''' difference returns False. Changes only to strExecutionPresident, intNotAllowedNames,
    ''' intFtCourtCode, intFtIntegration or fields without DBColumn are not seen as differences.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' A record of another type, or Nothing, never matches, because TypeOf on Nothing is False.
        If TypeOf other Is CourtData Then
            ' The cast cannot fail here, because the TypeOf test above has already passed.
            Dim objOther As CourtData = CType(other, CourtData)
            ' Fields are checked in a fixed order: name, location, type, go-live date, print
            ' minutes option, trial days and edit lawsuit come first. The first difference returns
            ' at once, so later fields are not read.
            If strCheckNothing(objOther.strCourtName).Trim() <> strCheckNothing(strCourtName).Trim() Then
                Return False
            ElseIf strCheckNothing(objOther.intClocationCode.ToString()).Trim() <> strCheckNothing(intClocationCode).Trim() Then
                Return False
            ElseIf strCheckNothing(objOther.intCtypeCode.ToString()).Trim() <> strCheckNothing(intCtypeCode).Trim() Then
                Return False
            ElseIf strCheckNothing(objOther.dtmGoLiveDate.ToString()).Trim() <> strCheckNothing(dtmGoLiveDate).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intPrintMinutesOption.ToString()).Trim() <> strCheckNothing(intPrintMinutesOption).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intTrialDays.ToString()).Trim() <> strCheckNothing(intTrialDays).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intEditLawsuit.ToString()).Trim() <> strCheckNothing(intEditLawsuit).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.strHearingStartingTime).Trim() <> strCheckNothing(strHearingStartingTime).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intActivateDMS.ToString()).Trim() <> strCheckNothing(intActivateDMS).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intMaxSearchPeriod.ToString()).Trim() <> strCheckNothing(intMaxSearchPeriod).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intSendCriminalCasesToProsDepartment.ToString()).Trim() <> strCheckNothing(intSendCriminalCasesToProsDepartment).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intPetitionNumberMandotory.ToString()).Trim() <> strCheckNothing(intPetitionNumberMandotory).ToString.Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intAbandonedIntrestIn.ToString()).Trim() <> strCheckNothing(intAbandonedIntrestIn).Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intExecutionPresident.ToString()).Trim() <> strCheckNothing(intExecutionPresident).Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intFtActive.ToString()).Trim() <> strCheckNothing(intFtActive).Trim Then
                Return False
            Else
                ' Reached only when all fifteen checks above find equal text, for example two
                ' records that differ only in intCourtCode and dtmServerDate.
                Return True
            End If
        Else
            ' Nothing, or a record of another BaseData type, ends here.
            Return False
        End If
    End Function

    ''' <summary>
    ''' Business-key equality uses court category, location and name, and ignores intCourtCode. It
    ''' is used to find a second court with the same identity under another code.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        ' Anything that is not a CourtData, including Nothing, is never equal.
        If TypeOf iobjOther Is CourtData Then
            Dim objOther As CourtData = CType(iobjOther, CourtData)
            ' Both codes are compared as Nullable ToString text. Two unset codes therefore compare
            ' as equal, while unset against 0 gives "" against "0" and compares as different.
            If objOther.intCourtCategoryCode.ToString() <> intCourtCategoryCode.ToString() Then
                Return False
            ElseIf objOther.intClocationCode.ToString() <> intClocationCode.ToString() Then
                Return False
            ElseIf strCheckNothing(objOther.strCourtName).Trim() <> strCheckNothing(strCourtName).Trim() Then
                Return False
            Else
                ' True here means the same court identity, not the same settings. Trial days,
                ' dates and all other fields may still differ.
                Return True
            End If
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Auto-implemented properties with no explicit backing field. They take part in persistence
    ''' through DBColumn like the others.
    ''' </summary>
    <DBColumn()>
    Public Property intFtCourtCode() As Nullable(Of Long)
    ''' <summary>
    ''' Of the three auto-implemented properties, only this one is read by blnCompareTwoObjects.
    ''' </summary>
    <DBColumn()>
    Public Property intFtActive() As Nullable(Of Long)
    ''' <summary>
    ''' Neither comparison method reads this value, so changing only intFtIntegration leaves records
    ''' matching.
    ''' </summary>
    <DBColumn()>
    Public Property intFtIntegration() As Nullable(Of Long)


End Class
