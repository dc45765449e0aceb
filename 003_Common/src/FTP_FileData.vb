' Describes one file record: its code, owning folder code, name, path and numeric size. It also
' holds untagged details: a local path, an existing path, a folder name, a size text and an update
' status. Only the DBColumn-tagged properties are marked as columns. strFileLocalPath,
' strFolderName, strExistingFilePath, strFileSize and enumIsUpdated carry no tag.
' blnCompareTwoObjects checks the file name alone, while blnEqualsBPK requires both the code and
' the name to match.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Public Class FTP_FileData
    Inherits BaseData
    Private _intFileCode As Nullable(Of Long)
    Private _intFolderCode As Nullable(Of Long)
    Private _strFileName As String
    Private _strOpr As String
    Private _strFilePath As String
    Private _strExistingFilePath As String
    Private _strFileLocalPath As String
    Private _strFolderName As String
    Private _dblFileSize As Nullable(Of Double)
    ''' <summary>
    ''' Text form of the size, kept apart from dblFileSize. Nothing in this class derives one from
    ''' the other, so each must be set by whoever fills the object.
    ''' </summary>
    Private _strFileSize As String
    ''' <summary>
    ''' Starts at the default value of Globals.FileUpdateStatus, is not tagged DBColumn, and changes
    ''' only through enumIsUpdated.
    ''' </summary>
    Private _enumFileUpdated As Globals.FileUpdateStatus
    Private _arrGetPK() As String = {"intFileCode"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    Public Property enumIsUpdated() As Globals.FileUpdateStatus
        Get
            Return _enumFileUpdated
        End Get
        Set(ByVal value As Globals.FileUpdateStatus)
            _enumFileUpdated = value
        End Set
    End Property
    <DBColumn> Public Property dblFileSize() As Nullable(Of Double)
        Get
            Return _dblFileSize
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblFileSize = value
        End Set
    End Property
    Public Property strFileSize() As String
        Get
            Return _strFileSize
        End Get
        Set(ByVal value As String)
            _strFileSize = value
        End Set
    End Property
    Public Property strFileLocalPath() As String
        Get
            Return _strFileLocalPath
        End Get
        Set(ByVal Value As String)
            _strFileLocalPath = Value
        End Set
    End Property

    Public Property strFolderName As String
        Get
            Return _strFolderName
        End Get
        Set(ByVal Value As String)
            _strFolderName = Value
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
    <DBColumn> Public Property intFolderCode() As Nullable(Of Long)
        Get
            Return _intFolderCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intFolderCode = value
        End Set
    End Property

    <DBColumn> Public Property intFileCode() As Nullable(Of Long)
        Get
            Return _intFileCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intFileCode = value
        End Set
    End Property

    <DBColumn> Public Property strFileName() As String
        Get
            Return _strFileName
        End Get
        Set(ByVal Value As String)
            _strFileName = Value
        End Set
    End Property

    <DBColumn> Public Property strFilePath() As String
        Get
            Return _strFilePath
        End Get
        Set(ByVal Value As String)
            _strFilePath = Value
        End Set
    End Property
    Public Property strExistingFilePath() As String
        Get
            Return _strExistingFilePath
        End Get
        Set(ByVal Value As String)
            _strExistingFilePath = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns False for Nothing or another type. Otherwise two files differ only when their names
    ''' differ, so a change of path, size or folder alone leaves the pair equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is FTP_FileData Then
            If Not strCheckNothing(CType(other, FTP_FileData).strFileName).Trim() = strCheckNothing(strFileName) Then

                Return False
            End If
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Requires both the file code and the name to agree. Codes are compared through ToString, so
    ''' two new files with no code yet both give an empty string and match when their names match.
    ''' File 4 named "a.txt" and file 4 named "b.txt" do not match.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf iobjOther Is FTP_FileData Then
            Dim objFTP_File As FTP_FileData = CType(iobjOther, FTP_FileData)
            If Not strCheckNothing(objFTP_File.intFileCode.ToString()).Trim() = strCheckNothing(intFileCode.ToString()) Then

                Return False

            End If
            If Not strCheckNothing(objFTP_File.strFileName).Trim() = strCheckNothing(strFileName) Then

                Return False

            End If

            Return True
        End If
        Return False
    End Function

End Class
