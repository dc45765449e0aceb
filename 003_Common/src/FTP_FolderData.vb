' Describes one folder record: its code, name, path, category, a related code and the list of
' FTP_FileData it contains. arrGetPK keys on intFolderCode, and blnEqualsBPK requires both code
' and name to match. blnCompareTwoObjects treats a folder as changed when its name differs or when
' the other folder's file list reports any changes. Folder comparison therefore depends on the
' files' own change tracking.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Public Class FTP_FolderData
    Inherits BaseData
    Private _intRelatedCode As Nullable(Of Long)
    Private _intFolderCode As Nullable(Of Long)
    Private _strFolderName As String
    Private _strFolderPath As String
    Private _strOpr As String
    Private _intFolderCategory As Nullable(Of Long)
    ''' <summary>
    ''' Created with the key name intFileCode, the same name FTP_FileData.arrGetPK returns, so the
    ''' list and its items agree on the file key.
    ''' </summary>
    Private _lst_FTP_Files As New SerializableList(Of FTP_FileData)(New String() {"intFileCode"})
    Private _arrGetPK() As String = {"intFolderCode"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    ''' <summary>
    ''' Tagged DBColumn though it holds a collection. If this is set to Nothing,
    ''' blnCompareTwoObjects throws whenever this folder is the object passed in as other.
    ''' </summary>
    <DBColumn> Public Property lst_FTP_Files As SerializableList(Of FTP_FileData)
        Get
            Return _lst_FTP_Files
        End Get
        Set(ByVal Value As SerializableList(Of FTP_FileData))
            _lst_FTP_Files = Value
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
    <DBColumn> Public Property intRelatedCode() As Nullable(Of Long)
        Get
            Return _intRelatedCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intRelatedCode = value
        End Set
    End Property
    <DBColumn> Public Property intFolderCategory() As Nullable(Of Long)
        Get
            Return _intFolderCategory
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intFolderCategory = value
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
    <DBColumn> Public Property strFolderName() As String
        Get
            Return _strFolderName
        End Get
        Set(ByVal value As String)
            _strFolderName = value
        End Set
    End Property
    <DBColumn> Public Property strFolderPath() As String
        Get
            Return _strFolderPath
        End Get
        Set(ByVal value As String)
            _strFolderPath = value
        End Set
    End Property
    ''' <summary>
    ''' Returns False for Nothing or another type. Next the folder names must match. Then
    ''' lstGetChanges(False) on the other folder's file list must return an empty list, so one added
    ''' or edited file there makes the folders differ. strFolderPath, intFolderCategory and
    ''' intRelatedCode are not compared.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is FTP_FolderData Then
            Dim objOther As FTP_FolderData
            objOther = CType(other, FTP_FolderData)
            If Not strCheckNothing(objOther.strFolderName).Trim() = strCheckNothing(strFolderName) Then

                Return False
            End If
            Dim objChangedFiles As SerializableList(Of FTP_FileData) = objOther.lst_FTP_Files.lstGetChanges(False)
            If objChangedFiles.Count > 0 Then

                Return False
            End If


            If Not strCheckNothing(objOther.strFolderName).Trim() = strCheckNothing(strFolderName) Then

                Return False
            End If

            Return True

        End If

        Return False
    End Function

    ''' <summary>
    ''' Matches only when both the folder code and the name agree as text. For example, folder 3
    ''' named "Docs" against an unsaved folder named "Docs" fails on the code, because the unset
    ''' code's ToString gives an empty string, not "3".
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf iobjOther Is FTP_FolderData Then
            Dim objFTP_Folder As FTP_FolderData = CType(iobjOther, FTP_FolderData)
            If Not strCheckNothing(objFTP_Folder.intFolderCode.ToString()).Trim() = strCheckNothing(intFolderCode.ToString()) Then

                Return False

            End If
            If Not strCheckNothing(objFTP_Folder.strFolderName).Trim() = strCheckNothing(strFolderName) Then

                Return False

            End If
            Return True
        End If
        Return False
    End Function
End Class
