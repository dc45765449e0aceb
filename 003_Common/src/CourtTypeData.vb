' Holds one court type record as a BaseData subclass. It carries a name, a registry book code, an
' active flag, an appearance count, the operation and error strings and last-update stamps, each
' behind a property marked DBColumn. arrGetPK names intCourtTypeCode as the key property. The two
' overrides judge records by content: blnCompareTwoObjects checks the name, active flag and
' appearance count, and blnEqualsBPK checks the name alone.
Option Strict Off
Option Explicit On
Imports System
Public Class CourtTypeData
    Inherits BaseData

    Private _intCourtTypeCode As Nullable(Of Long)
    Private _intRegBookCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _intNoOfAppearance As Nullable(Of Long)
    Private _strCourtTypeName As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' A plain Date, not nullable, so a record whose stamp was never set reports the default Date
    ''' value rather than Nothing.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date

    ''' <summary>
    ''' The single entry is the name of the intCourtTypeCode property below. The getter hands out
    ''' this same array, so a caller that changes an element changes the key list of this instance.
    ''' </summary>
    Private _arrGetPK() As String = {"intCourtTypeCode"}
    Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return Me._arrGetPK
        End Get
    End Property
    <DBColumn()> Public Property strCourtTypeName() As String
        Get
            Return Me._strCourtTypeName
        End Get

        Set(ByVal value As String)
            Me._strCourtTypeName = value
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

    <DBColumn()> Public Property intRegBookCode() As Nullable(Of Long)
        Get
            Return Me._intRegBookCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intRegBookCode = value
        End Set
    End Property

    <DBColumn()> Public Property intNoOfAppearance() As Nullable(Of Long)
        Get
            Return Me._intNoOfAppearance
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intNoOfAppearance = value
        End Set
    End Property
    <DBColumn()> Public Property intCourtTypeCode() As Nullable(Of Long)
        Get
            Return Me._intCourtTypeCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intCourtTypeCode = value
        End Set
    End Property
    <DBColumn()> Public Property strLastUpdatedBy() As String
        Get
            Return Me._strLastUpdatedBy
        End Get

        Set(ByVal value As String)
            Me._strLastUpdatedBy = value
        End Set
    End Property

    <DBColumn()> Public Property dtmLastUpdatedDate() As Date
        Get
            Return Me._dtmLastUpdatedDate
        End Get

        Set(ByVal value As Date)
            Me._dtmLastUpdatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Any argument that is not a CourtTypeData gives False. Code, registry book, operation, error
    ''' and update stamps take no part, so two records that differ only in those compare as equal.
    ''' </summary>
    Overrides Function blnCompareTwoObjects(ByVal other As Common.BaseData) As Boolean
        If TypeOf (other) Is CourtTypeData Then
            ' Option Strict Off lets this implicit narrowing from BaseData compile, and the TypeOf
            ' test above ensures the conversion succeeds.
            Dim objOther As CourtTypeData = other
            If strCheckNothing(objOther.strCourtTypeName).Trim() <> strCheckNothing(Me.strCourtTypeName) Then
                Return False
            End If
            ' Nullable ToString gives an empty string when no value is set, so an unset flag and a
            ' flag of 0 differ here: "" against "0" returns False.
            If strCheckNothing(objOther.intActive.ToString()).Trim() <> strCheckNothing(Me.intActive.ToString()) Then
                Return False
            End If
            ' The appearance count follows the same rule, so 3 on both sides compares "3" with "3"
            ' and passes, while Nothing against 3 fails.
            If strCheckNothing(objOther.intNoOfAppearance.ToString()).Trim() <> strCheckNothing(Me.intNoOfAppearance.ToString()) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Matches on the trimmed court type name only, so " Civil" and "Civil " count as the same
    ''' court type even when their codes, flags or counts differ.
    ''' </summary>
    Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf (iobjOther) Is CourtTypeData Then
            If strCheckNothing(DirectCast(iobjOther, CourtTypeData).strCourtTypeName).Trim() <> strCheckNothing(Me.strCourtTypeName).Trim() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If

    End Function
End Class
