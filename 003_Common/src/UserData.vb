' Holds one user account record as a BaseData subclass. It carries login, name, phone, email,
' password strings, role, group, participant and external identifiers, a database name, a user
' limit, an active flag and a last-access time, each behind a property marked DBColumn. arrGetPK
' names intUserCode as the key property. Content checks go by other fields: blnCompareTwoObjects
' treats two users as equal when login, role code and active flag match, and blnEqualsBPK when the
' trimmed logins alone match. The login therefore serves as the identity in those checks, while
' intUserCode is the named key.
Option Strict Off
Option Explicit On
Imports System
Public Class UserData
    Inherits BaseData
    Private _intUserCode As Nullable(Of Long)
    Private _intRoleCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)

    Private _strUserName As String
    Private _strUserLogin As String
    Private _strUserTel As String
    Private _strUserPassword As String
    Private _strEmailPassword As String
    Private _strLastUpdatedBy As String
    Private _strOpr As String
    Private _strError As String
    ''' <summary>
    ''' Backs the intParticipantCode property. The field and property names differ, and no property
    ''' is named after this field, so the exposed name is intParticipantCode.
    ''' </summary>
    Private _intPartyCode As Nullable(Of Long)
    Private _intGroupCode As Nullable(Of Long)
    Private _strUserEmail As String
    Private _strDataBaseName As String
    Private _intMaxUsers As Nullable(Of Long)
    Private _intExternal_Type As Nullable(Of Long)
    Private _intExternal_ID As Nullable(Of Long)
    ''' <summary>
    ''' Nullable, so an unset access time reads as Nothing rather than the default Date value.
    ''' </summary>
    Private _dtm_LastTimeAccess As Nullable(Of Date)
    <DBColumn()> Public Property dtm_LastTimeAccess() As Nullable(Of Date)
        Get
            Return Me._dtm_LastTimeAccess
        End Get

        Set(ByVal value As Nullable(Of Date))
            Me._dtm_LastTimeAccess = value
        End Set
    End Property
    <DBColumn()> Public Property intExternal_Type() As Nullable(Of Long)
        Get
            Return Me._intExternal_Type
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intExternal_Type = value
        End Set
    End Property
    <DBColumn()> Public Property intExternal_ID() As Nullable(Of Long)
        Get
            Return Me._intExternal_ID
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intExternal_ID = value
        End Set
    End Property
    <DBColumn()> Public Property strDataBaseName() As String
        Get
            Return Me._strDataBaseName
        End Get

        Set(ByVal value As String)
            Me._strDataBaseName = value
        End Set
    End Property
    <DBColumn()> Public Property intMaxUsers() As Nullable(Of Long)
        Get
            Return Me._intMaxUsers
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intMaxUsers = value
        End Set
    End Property
    <DBColumn()> Public Property strUserEmail() As String
        Get
            Return Me._strUserEmail
        End Get

        Set(ByVal value As String)
            Me._strUserEmail = value
        End Set
    End Property
    <DBColumn()> Public Property intParticipantCode() As Nullable(Of Long)
        Get
            Return Me._intPartyCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intPartyCode = value
        End Set
    End Property

    ''' <summary>
    ''' The single entry is the name of the intUserCode property. The getter returns this same array
    ''' instance, so changing an element through it changes this object's key list.
    ''' </summary>
    Private _arrGetPK() As String = {"intUserCode"}
    Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return Me._arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property strUserName() As String
        Get
            Return Me._strUserName
        End Get

        Set(ByVal value As String)
            Me._strUserName = value
        End Set
    End Property

    <DBColumn()> Public Property strError() As String
        Get
            Return Me._strError
        End Get

        Set(ByVal value As String)
            Me._strError = value
        End Set
    End Property

    <DBColumn()> Public Property intActive() As Nullable(Of Long)
        Get
            Return Me._intActive
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intActive = value
        End Set
    End Property

    <DBColumn()> Public Property intUserCode() As Nullable(Of Long)
        Get
            Return Me._intUserCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intUserCode = value
        End Set
    End Property

    <DBColumn()> Public Property intRoleCode() As Nullable(Of Long)
        Get
            Return Me._intRoleCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intRoleCode = value
        End Set
    End Property

    <DBColumn()> Public Property strUserLogin() As String
        Get
            Return Me._strUserLogin
        End Get

        Set(ByVal value As String)
            Me._strUserLogin = value
        End Set
    End Property

    <DBColumn()> Public Property strUserTel() As String
        Get
            Return Me._strUserTel
        End Get

        Set(ByVal value As String)
            Me._strUserTel = value
        End Set
    End Property
    <DBColumn()> Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property


    <DBColumn()> Public Property strEmailPassword() As String
        Get
            Return Me._strEmailPassword
        End Get

        Set(ByVal value As String)
            Me._strEmailPassword = value
        End Set
    End Property
    <DBColumn()> Public Property strUserPassword() As String
        Get
            Return Me._strUserPassword
        End Get

        Set(ByVal value As String)
            Me._strUserPassword = value
        End Set
    End Property

    <DBColumn()> Public Property intGroupCode() As Nullable(Of Long)
        Get
            Return Me._intGroupCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intGroupCode = value
        End Set
    End Property
    ''' <summary>
    ''' Any argument that is not a UserData gives False. Name, phone, email, passwords, group,
    ''' participant, database and external fields take no part, so two records that differ only in
    ''' those compare as equal.
    ''' </summary>
    Overrides Function blnCompareTwoObjects(ByVal other As Common.BaseData) As Boolean
        If TypeOf (other) Is UserData Then
            ' Option Strict Off allows this implicit narrowing from BaseData, and the TypeOf test
            ' above ensures it succeeds.
            Dim objOther As UserData = other
            ' Both values are trimmed, so spaces around either record's value do not count as a
            ' difference.
            If strCheckNothing(objOther.strUserLogin).Trim() <> strCheckNothing(Me.strUserLogin).Trim() Then
                Return False
            End If
            ' Nullable ToString turns an unset role into "", so Nothing never matches a role of 0.
            ' Set values compare as digit strings: role 5 on both sides gives "5" against "5" and
            ' passes.
            If strCheckNothing(objOther.intRoleCode.ToString()).Trim() <> strCheckNothing(Me.intRoleCode.ToString()) Then
                Return False
            End If
            ' The active flag uses the same string rule: Nothing against 1 compares "" with "1"
            ' and returns False.
            If strCheckNothing(objOther.intActive.ToString()).Trim() <> strCheckNothing(Me.intActive.ToString()) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns True whenever the trimmed logins match, whatever the codes, role or flag. For
    ''' example, " admin" and "admin " count as the same user here even if intUserCode differs.
    ''' </summary>
    Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf (iobjOther) Is UserData Then
            ' The TypeOf test above guarantees the DirectCast succeeds.
            If strCheckNothing(DirectCast(iobjOther, UserData).strUserLogin).Trim() <> strCheckNothing(Me.strUserLogin).Trim() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
End Class
