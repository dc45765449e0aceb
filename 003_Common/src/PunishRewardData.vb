Imports System.ComponentModel
Imports System.Data.SqlTypes
''' <summary>
''' Penalty or reward entry for a party: category, amount, reason, issue date, balance and posted
''' flag. intTheCode is the key.
''' </summary>
Public Class PunishRewardData
    Inherits BaseData
    ''' <summary>
    ''' Key value for this entry. It is the only field named in arrGetPK and the only one read by
    ''' blnEqualsBPK.
    ''' </summary>
    Private _intTheCode As Nullable(Of Long)
    Private _intIsPosted As Nullable(Of Long)
    Private _strTheReason As String
    Private _strOpr As String
    Private _strError As String
    ''' <summary>
    ''' Category code, paired with _strCat_Pun_Rew_Name. Neither setter updates the other, so a
    ''' caller that changes the code must also set the name.
    ''' </summary>
    Private _intCat_Pun_Rew As Nullable(Of Long)
    Private _strCat_Pun_Rew_Name As String

    ''' <summary>
    ''' Amount and balance are stored independently. No setter here works out one from the other.
    ''' </summary>
    Private _dblAmount As Nullable(Of Double)
    Private _intParty_Code As Nullable(Of Long)
    ''' <summary>
    ''' The backing field lacks the dtm prefix that its property dtmIssueDate carries.
    ''' </summary>
    Private _IssueDate As Nullable(Of Date)
    Private _dblBalance As Nullable(Of Double)
    ''' <summary>
    ''' Created once per instance and returned as the same array on every read of arrGetPK.
    ''' </summary>
    Private _arrGetPK() As String = {"intTheCode"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property


    <DBColumn> Public Property intParty_Code() As Nullable(Of Long)
        Get
            Return _intParty_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intParty_Code = value
        End Set
    End Property


    <DBColumn> Public Property dtmIssueDate() As Nullable(Of Date)

        Get
            Return _IssueDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _IssueDate = value
        End Set
    End Property

    <DBColumn> Public Property dblBalance() As Nullable(Of Double)
        Get
            Return _dblBalance
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblBalance = value
        End Set
    End Property
    <DBColumn> Public Property dblAmount() As Nullable(Of Double)
        Get
            Return _dblAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblAmount = value
        End Set
    End Property

    <DBColumn> Public Property intCat_Pun_Rew() As Nullable(Of Long)
        Get
            Return _intCat_Pun_Rew
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCat_Pun_Rew = value
        End Set
    End Property

    <DBColumn> Public Property strCat_Pun_Rew_Name() As String
        Get
            Return _strCat_Pun_Rew_Name
        End Get
        Set(ByVal value As String)
            _strCat_Pun_Rew_Name = value
        End Set
    End Property

    <DBColumn> Public Property strTheReason() As String
        Get
            Return _strTheReason
        End Get
        Set(ByVal value As String)
            _strTheReason = value
        End Set
    End Property

    <DBColumn> Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property

    <DBColumn> Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal value As String)
            _strError = value
        End Set
    End Property
    <DBColumn> Public Property intIsPosted() As Nullable(Of Long)
        Get
            Return _intIsPosted
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intIsPosted = value
        End Set
    End Property
    ''' <summary>
    ''' Assigning a new value changes the identity that blnEqualsBPK matches on.
    ''' </summary>
    <DBColumn> Public Property intTheCode() As Nullable(Of Long)
        Get
            Return _intTheCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intTheCode = value
        End Set
    End Property
    ''' <summary>
    ''' No field is compared. Any other PunishRewardData reports no change, and any other type
    ''' reports one.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        ' A Nothing argument fails this TypeOf test and ends up at the False return.
        If TypeOf other Is PunishRewardData Then
            Dim objOther As PunishRewardData
            objOther = CType(other, PunishRewardData)

            Return True

        End If

        Return False
    End Function

    ''' <summary>
    ''' The same-key test uses intTheCode alone, in line with arrGetPK. Amount, date and category
    ''' play no part in it.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf iobjOther Is PunishRewardData Then
            ' The key is compared as trimmed text. For example, 7 against 7 gives "7" = "7" and
            ' reaches True, while 7 against 8 returns False here.
            If Not strCheckNothing(CType(iobjOther, PunishRewardData).intTheCode).Trim() = strCheckNothing(intTheCode.ToString()).Trim() Then

                Return False

            End If

            Return True
        End If
        ' An argument of any other type, or Nothing, is never treated as having the same key.
        Return False
    End Function
End Class
