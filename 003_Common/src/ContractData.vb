''' <summary>
''' Holds one contract record as a set of fields, each exposed through a plain get/set property that
''' stores and returns the value unchanged, with no validation or conversion. Most properties carry
''' the DBColumn attribute, but strMainTell, strAddress and strSocial do not. The two BaseData
''' overrides judge sameness at two different levels. blnCompareTwoObjects looks only at the note
''' text and the contract date, while blnEqualsBPK looks only at the contract type text. Neither
''' method reads the numeric contract code, so two records with different codes can still match
''' under either test.
''' </summary>
Public Class ContractData
    Inherits BaseData
#Region "Private Data"
    Dim _strOpr As String
    Dim _strError As String
    ''' <summary>
    ''' Value-type fields are declared nullable (Long?, Date?), so Nothing marks a value that was
    ''' never set, which is distinct from zero or from a real date.
    ''' </summary>
    Dim _intContractCode As Long?
    Dim _strContractName As String
    Dim _strContractNote As String
    Dim _intContractType As Long?
    ''' <summary>
    ''' _intContractType and _strContractType are set independently, and nothing in this class keeps
    ''' the code and its text in step; blnEqualsBPK reads only the text.
    ''' </summary>
    Dim _strContractType As String
    Dim _strContractDepartment As String
    Dim _dtmContractDate As Date?
    Dim _strLastUpdatedBy As String
    Dim _intContractDepartment As Long?
    Dim _intContractGovProc As Long?
    Dim _intHearingAppearance As Long?
    Dim _intParticipantCode As Long?
    Dim _intAlertCode As Long?
    Dim _strHearingAppearance As String
    Dim _strParticipantName As String
    ''' <summary>
    ''' _dtmWarningDate is stored and returned exactly as given; nothing here derives it from
    ''' _dtmContractDate or checks their order.
    ''' </summary>
    Dim _dtmWarningDate As Date?
    Dim _strContractGovProc As String
    Dim _intCaseCode As Long?
    Dim _strCaseName As String
    Dim _intContract_Location As Long?
    Dim _intContract_Court As Long?
    Dim _intContractType_Sub As Long?
    Dim _intContract_IsRejected As Long?
    Dim _strContract_RequestNo As String
    Dim _strContractType_Sub As String
    Dim _strMainTell As String
    Dim _strSocial As String
    Dim _strAddress As String
    Dim _intContract_CaseSerial As Long?
    Dim _intContract_CaseYear As Long?
    ''' <summary>
    ''' _strContractYear is a String, while the case serial and case year above are Long?, so year
    ''' values reach callers in two different types.
    ''' </summary>
    Dim _strContractYear As String
#End Region

#Region "Public Property"
    <DBColumn>
    Public Property strContractYear() As String
        Get
            Return _strContractYear
        End Get
        Set(ByVal value As String)
            _strContractYear = value
        End Set
    End Property
    <DBColumn>
    Public Property intContract_CaseSerial() As Long?
        Get
            Return _intContract_CaseSerial
        End Get
        Set(ByVal value As Long?)
            _intContract_CaseSerial = value
        End Set
    End Property
    <DBColumn>
    Public Property intContract_CaseYear() As Long?
        Get
            Return _intContract_CaseYear
        End Get
        Set(ByVal value As Long?)
            _intContract_CaseYear = value
        End Set
    End Property
    ''' <summary>
    ''' strMainTell, strAddress and strSocial carry no DBColumn attribute, unlike the properties
    ''' around them.
    ''' </summary>
    Public Property strMainTell() As String
        Get
            Return _strMainTell
        End Get
        Set(ByVal value As String)
            _strMainTell = value
        End Set
    End Property
    Public Property strAddress() As String
        Get
            Return _strAddress
        End Get
        Set(ByVal value As String)
            _strAddress = value
        End Set
    End Property
    Public Property strSocial() As String
        Get
            Return _strSocial
        End Get
        Set(ByVal value As String)
            _strSocial = value
        End Set
    End Property
    <DBColumn>
    Public Property strContractType_Sub() As String
        Get
            Return _strContractType_Sub
        End Get
        Set(ByVal value As String)
            _strContractType_Sub = value
        End Set
    End Property
    <DBColumn>
    Public Property strContract_RequestNo() As String
        Get
            Return _strContract_RequestNo
        End Get
        Set(ByVal value As String)
            _strContract_RequestNo = value
        End Set
    End Property
    ''' <summary>
    ''' Held as Long? rather than Boolean, so any number may be stored, and Nothing stays distinct
    ''' from 0.
    ''' </summary>
    <DBColumn>
    Public Property intContract_IsRejected() As Long?
        Get
            Return _intContract_IsRejected
        End Get
        Set(ByVal value As Long?)
            _intContract_IsRejected = value
        End Set
    End Property
    <DBColumn>
    Public Property intContractType_Sub() As Long?
        Get
            Return _intContractType_Sub
        End Get
        Set(ByVal value As Long?)
            _intContractType_Sub = value
        End Set
    End Property
    <DBColumn>
    Public Property intContract_Court() As Long?
        Get
            Return _intContract_Court
        End Get
        Set(ByVal value As Long?)
            _intContract_Court = value
        End Set
    End Property
    <DBColumn>
    Public Property intContract_Location() As Long?
        Get
            Return _intContract_Location
        End Get
        Set(ByVal value As Long?)
            _intContract_Location = value
        End Set
    End Property
    <DBColumn>
    Public Property intCaseCode() As Long?
        Get
            Return _intCaseCode
        End Get
        Set(ByVal value As Long?)
            _intCaseCode = value
        End Set
    End Property
    <DBColumn>
    Public Property strCaseName() As String
        Get
            Return _strCaseName
        End Get
        Set(ByVal value As String)
            _strCaseName = value
        End Set
    End Property
    ''' <summary>
    ''' The key list is built once per instance, and the same array is returned on every read, so
    ''' writing into the returned array changes what later reads see; it holds the single name
    ''' intCourtCode.
    ''' </summary>
    Dim _arrGetPK() As String = {"intCourtCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn>
    Public Property dtmContractDate() As Date?
        Get
            Return _dtmContractDate
        End Get
        Set(ByVal value As Date?)
            _dtmContractDate = value
        End Set
    End Property
    <DBColumn>
    Public Property dtmWarningDate() As Date?
        Get
            Return _dtmWarningDate
        End Get
        Set(ByVal value As Date?)
            _dtmWarningDate = value
        End Set
    End Property
    <DBColumn>
    Public Property strContractName() As String
        Get
            Return _strContractName
        End Get
        Set(ByVal value As String)
            _strContractName = value
        End Set
    End Property
    <DBColumn>
    Public Property strContractDepartment() As String
        Get
            Return _strContractDepartment
        End Get
        Set(ByVal value As String)
            _strContractDepartment = value
        End Set
    End Property
    <DBColumn>
    Public Property strContractNote() As String
        Get
            Return _strContractNote
        End Get
        Set(ByVal value As String)
            _strContractNote = value
        End Set
    End Property
    <DBColumn>
    Public Property strHearingAppearance() As String
        Get
            Return _strHearingAppearance
        End Get
        Set(ByVal value As String)
            _strHearingAppearance = value
        End Set
    End Property
    <DBColumn>
    Public Property strParticipantName() As String
        Get
            Return _strParticipantName
        End Get
        Set(ByVal value As String)
            _strParticipantName = value
        End Set
    End Property
    <DBColumn>
    Public Property intAlertCode() As Long?
        Get
            Return _intAlertCode
        End Get
        Set(ByVal value As Long?)
            _intAlertCode = value
        End Set
    End Property
    <DBColumn>
    Public Property strContractGovProc() As String
        Get
            Return _strContractGovProc
        End Get
        Set(ByVal value As String)
            _strContractGovProc = value
        End Set
    End Property
    <DBColumn>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property
    <DBColumn>
    Public Property strContractType() As String
        Get
            Return _strContractType
        End Get
        Set(ByVal value As String)
            _strContractType = value
        End Set
    End Property
    ''' <summary>
    ''' intContractCode is not read by either comparison method below.
    ''' </summary>
    <DBColumn>
    Public Property intContractCode() As Long?
        Get
            Return _intContractCode
        End Get
        Set(ByVal value As Long?)
            _intContractCode = value
        End Set
    End Property
    <DBColumn>
    Public Property intContractType() As Long?
        Get
            Return _intContractType
        End Get
        Set(ByVal value As Long?)
            _intContractType = value
        End Set
    End Property
    <DBColumn>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal value As String)
            _strLastUpdatedBy = value
        End Set
    End Property
    <DBColumn>
    Public Property intContractDepartment() As Long?
        Get
            Return _intContractDepartment
        End Get
        Set(ByVal value As Long?)
            _intContractDepartment = value
        End Set
    End Property
    <DBColumn>
    Public Property intContractGovProc() As Long?
        Get
            Return _intContractGovProc
        End Get
        Set(ByVal value As Long?)
            _intContractGovProc = value
        End Set
    End Property
    <DBColumn>
    Public Property intHearingAppearance() As Long?
        Get
            Return _intHearingAppearance
        End Get
        Set(ByVal value As Long?)
            _intHearingAppearance = value
        End Set
    End Property
    <DBColumn>
    Public Property intParticipantCode() As Long?
        Get
            Return _intParticipantCode
        End Get
        Set(ByVal value As Long?)
            _intParticipantCode = value
        End Set
    End Property
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Returns False at once for Nothing or for any object that is not a ContractData, since a
    ''' TypeOf test is False for Nothing. Otherwise it checks fields in order and stops at the first
    ''' difference.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is ContractData Then
            ' The implicit narrowing from BaseData cannot fail here, because the TypeOf test above
            ' has already passed.
            Dim objOther As ContractData = other
            ' Only the other object's note is trimmed, so the check is not symmetric. This note
            ' 'abc' against other 'abc  ' matches, but this note 'abc  ' against other 'abc' does
            ' not.
            If BaseData.strCheckNothing(objOther.strContractNote).Trim() <> BaseData.strCheckNothing(strContractNote) Then
                Return False
            End If
            ' The nullable date is compared as text. An unset date's ToString gives an empty
            ' string, so two unset dates match. A set date is formatted by the current culture
            ' including its time part, so two dates on the same day but at different times fail
            ' this check.
            If BaseData.strCheckNothing(objOther.dtmContractDate.ToString).Trim() <> BaseData.strCheckNothing(dtmContractDate.ToString()) Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Business-key match: two contracts count as the same if their contract type text is equal
    ''' after trimming both sides. For example, 'Lease ' and ' Lease' match even when
    ''' intContractCode differs. Nothing or a non-ContractData returns False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is ContractData Then
            Dim objOther As ContractData = iobjOther
            If BaseData.strCheckNothing(objOther.strContractType).Trim() <> BaseData.strCheckNothing(Me.strContractType).Trim() Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function
#End Region

End Class
