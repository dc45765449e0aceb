''' <summary>
''' Carries one top-level record with intHeadCode, names in two languages, an active flag,
''' strIsDebit, a balance and the ControlAccountData records beneath it. The children can sit in two
''' properties. lstControlAccount is a SerializableList created by the constructor and keyed by
''' intControlCode, and lstControlAccount_List is a plain List left as Nothing until it is assigned.
''' blnEqualsBPK matches on intHeadCode through Nullable.Equals rather than by text, and
''' blnCompareTwoObjects accepts any instance of this type.
''' </summary>
Public Class HeadAccountData
    Inherits BaseData
#Region "Table Columns"
    ''' <summary>
    ''' Names the key property by text, so it must stay in step with the intHeadCode property below.
    ''' </summary>
    Dim _arrGetPK() As String = {"intHeadCode"}

    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    Dim _intHeadCode As Long?
    <DBColumn>
    Public Property intHeadCode() As Long?
        Get
            Return _intHeadCode
        End Get
        Set(value As Long?)
            _intHeadCode = value
        End Set
    End Property

    Dim _strName_EN As String
    <DBColumn>
    Public Property strName_EN() As String
        Get
            Return _strName_EN
        End Get
        Set(value As String)
            _strName_EN = value
        End Set
    End Property

    Dim _strName_AR As String
    <DBColumn>
    Public Property strName_AR() As String
        Get
            Return _strName_AR
        End Get
        Set(value As String)
            _strName_AR = value
        End Set
    End Property

    Dim _intActive As Long?
    <DBColumn>
    Public Property intActive() As Long?
        Get
            Return _intActive
        End Get
        Set(value As Long?)
            _intActive = value
        End Set
    End Property
    Dim _strIsDebit As String
    <DBColumn>
    Public Property strIsDebit() As String
        Get
            Return _strIsDebit
        End Get
        Set(value As String)
            _strIsDebit = value
        End Set
    End Property

    Dim _strOpr As String
    <DBColumn>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property

    Dim _strError As String
    <DBColumn>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property
    Dim _strLastUpdatedBy As String
    Dim _dtmLastUpdatedDate As Date
    <DBColumn>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(value As Date)
            _dtmLastUpdatedDate = value
        End Set
    End Property
    Dim _lstControlAccount As SerializableList(Of ControlAccountData)
    <DBColumn>
    Public Property lstControlAccount() As SerializableList(Of ControlAccountData)
        Get
            Return _lstControlAccount
        End Get
        Set(value As SerializableList(Of ControlAccountData))
            _lstControlAccount = value
        End Set
    End Property

    ''' <summary>
    ''' Not created in the constructor, so this is Nothing until a caller assigns a list. Nothing in
    ''' this class copies entries between it and lstControlAccount.
    ''' </summary>
    Dim _lstControlAccount_list As List(Of ControlAccountData)
    <DBColumn>
    Public Property lstControlAccount_List() As List(Of ControlAccountData)
        Get
            Return _lstControlAccount_list
        End Get
        Set(value As List(Of ControlAccountData))
            _lstControlAccount_list = value
        End Set
    End Property
    Dim _dblBalance As Double?
    <DBColumn>
    Public Property dblBalance() As Double?
        Get
            Return _dblBalance
        End Get
        Set(value As Double?)
            _dblBalance = value
        End Set
    End Property
    Dim _IsEnglish As Long?
    <DBColumn>
    Public Property IsEnglish() As Long?
        Get
            Return _IsEnglish
        End Get
        Set(value As Long?)
            _IsEnglish = value
        End Set
    End Property
#End Region
    Public Sub New()

        ' "intControlCode" matches ControlAccountData's arrGetPK, and the list exists from
        ' construction on.
        lstControlAccount = New SerializableList(Of ControlAccountData)("intControlCode")

    End Sub
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If (TypeOf (other) Is HeadAccountData) Then
            Dim x = CType(other, HeadAccountData)

            ' Every HeadAccountData counts as equal here, regardless of names, balance or
            ' children.
            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If (TypeOf (iobjOther) Is HeadAccountData) Then
            Dim obj As HeadAccountData = CType(iobjOther, HeadAccountData)
            ' Nullable.Equals returns True when both codes are Nothing or both hold the same
            ' value, and False when only one is set: 3 against 3 is True, and 3 against Nothing is
            ' False.
            Return Nullable.Equals(obj.intHeadCode, intHeadCode)
        Else
            Return False
        End If
    End Function
End Class
