''' <summary>
''' Stores a note's text and type together with its active flag and case and case group codes, each
''' behind a DBColumn-marked property over a private field. arrGetPK gives intNoteCode as the key
''' property name. blnCompareTwoObjects matches two notes by content, that is note type and then
''' note text. blnEqualsBPK matches them by the string form of intNoteCode.
''' </summary>
Public Class NoteData
    Inherits BaseData

#Region " Private Mempers "
    Private _intNoteCode As Long?
    Private _intActive As Long?
    Private _strNote As String
    Private _strNoteType As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _intCaseCode As Long?
    Private _intCaseGroupID As Long?
    ''' <summary>
    ''' Holds a property name as text, so it must keep spelling the intNoteCode property exactly.
    ''' blnEqualsBPK below reads that same property directly.
    ''' </summary>
    Private _arrGetPK As String() = {"intNoteCode"}
#End Region

#Region " Properties "
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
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
    Public Property strNoteType() As String
        Get
            Return _strNoteType
        End Get
        Set(ByVal Value As String)
            _strNoteType = Value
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
    Public Property intNoteCode() As Long?
        Get
            Return _intNoteCode
        End Get
        Set(ByVal Value As Long?)
            _intNoteCode = Value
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

        ' TypeOf yields False for Nothing as well as for other BaseData subclasses, so both cases
        ' reach the final Return False. An object of a NoteData subclass passes this test.
        If TypeOf (other) Is NoteData Then
            Dim p As NoteData = CType(other, NoteData)

            ' The note type is checked before the note text, and only these two fields take part.
            ' Two notes that differ only in intNoteCode, intActive or the case codes therefore
            ' compare as equal.
            If BaseData.strCheckNothing(p.strNoteType).Trim <> BaseData.strCheckNothing(strNoteType) Then
                Return False
            ElseIf BaseData.strCheckNothing(p.strNote).Trim() <> BaseData.strCheckNothing(strNote) Then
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
        ' A non-NoteData argument, including Nothing, skips this block and gets False.
        If TypeOf iobjOther Is NoteData Then
            ' Compares string forms rather than the Long? values. A Nullable with no value gives
            ' an empty string, so two unset codes match. Nothing against 0 gives an empty string
            ' against 0 and does not match. For example, 42 on both sides gives "42" = "42" and
            ' the method returns True.
            If Not CType(iobjOther, NoteData).intNoteCode.ToString = intNoteCode.ToString Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function

#End Region

End Class
