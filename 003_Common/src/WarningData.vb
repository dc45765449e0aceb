''' <summary>
''' Stores a warning with its name, note, warning and notification dates, active flag and case and
''' case group codes, each behind a DBColumn-marked property over a private field. arrGetPK gives
''' intWarningCode as the key property name. Both comparison overrides decide equality by the
''' warning name alone. Each passes both names through BaseData.strCheckNothing and Trim before
''' comparing them, and each returns False for any argument that is not a WarningData.
''' </summary>
Public Class WarningData
    Inherits BaseData

#Region " Private Mempers "
    Private _intWarningCode As Long?
    ''' <summary>
    ''' Both dates are nullable, so Nothing marks a date that has not been set. Neither date is
    ''' checked against the other.
    ''' </summary>
    Private _dtmWarningDate As DateTime?
    Private _dtmNotification As DateTime?
    Private _intActive As Long?
    Private _strWarningName As String
    Private _strOpr As String
    Private _strNote As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _intCaseCode As Long?
    Private _intCaseGroupID As Long?
    ''' <summary>
    ''' Holds a property name as text, so it must keep spelling the intWarningCode property exactly
    ''' when either is renamed.
    ''' </summary>
    Private _arrGetPK As String() = {"intWarningCode"}
#End Region

#Region " Properties "
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property strWarningName() As String
        Get
            Return _strWarningName
        End Get
        Set(ByVal Value As String)
            _strWarningName = Value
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
    Public Property strNote() As String
        Get
            Return _strNote
        End Get
        Set(ByVal Value As String)
            _strNote = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intActive() As Long?
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Long?)
            _intActive = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intWarningCode() As Long?
        Get
            Return _intWarningCode
        End Get
        Set(ByVal Value As Long?)
            _intWarningCode = Value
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

    <DBColumn()>
    Public Property dtmWarningDate() As DateTime?
        Get
            Return _dtmWarningDate
        End Get
        Set(ByVal Value As DateTime?)
            _dtmWarningDate = Value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmNotification() As DateTime?
        Get
            Return _dtmNotification
        End Get
        Set(ByVal Value As DateTime?)
            _dtmNotification = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseCode() As Long?
        Get
            Return _intCaseCode
        End Get
        Set(ByVal Value As Long?)
            _intCaseCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseGroupID() As Long?
        Get
            Return _intCaseGroupID
        End Get
        Set(ByVal Value As Long?)
            _intCaseGroupID = Value
        End Set
    End Property


#End Region

#Region " Methods "

    ' compare with another object
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean

        ' TypeOf yields False for Nothing and for other BaseData subclasses, so both fall through
        ' to Return False.
        If TypeOf (other) Is WarningData Then
            Dim p As WarningData = CType(other, WarningData)

            ' Both names are trimmed, so " Late" and "Late " both become "Late" and match. Inner
            ' spaces are not normalized. Letter case follows the project's Option Compare setting,
            ' which governs the <> operator on strings.
            If BaseData.strCheckNothing(p.strWarningName).Trim <> BaseData.strCheckNothing(strWarningName).Trim Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ' comparing the primary key for two objects
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        ' Nothing or any non-WarningData argument skips this block and returns False.
        If TypeOf iobjOther Is WarningData Then
            ' Applies the same trimmed-name test as blnCompareTwoObjects and does not read
            ' intWarningCode. Two warnings with different codes but the same trimmed name
            ' therefore count as equal here.
            If BaseData.strCheckNothing(CType(iobjOther, WarningData).strWarningName).Trim <> BaseData.strCheckNothing(strWarningName).Trim Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function

#End Region

End Class
