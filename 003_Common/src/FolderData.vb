''' <summary>
''' Holds one folder record for a case, with name, description, path, category, code, last update
''' and previous name and path, each behind a plain get/set property. All properties carry DBColumn
''' except strFolderOldName and strFolderOldPath. blnCompareTwoObjects treats two folders as equal
''' when their names match as text, and blnEqualsBPK treats them as the same folder when their codes
''' match as text. Both return False for Nothing or for any argument that is not a FolderData.
''' </summary>
Public Class FolderData
    Inherits BaseData

#Region "MemberVariables"
    Private _intCaseCode As Nullable(Of Long)
    Private _intFolderCode As Nullable(Of Long)
	Private _strFolderName As String
	Private _strFolderDesc As String
    Private _strFolderPath As String
    Private _strOpr As String
    Private _dtmLastUpdatedDate As Nullable(Of Date)
    Private _intFolderCategory As Nullable(Of Long)
    ''' <summary>
    ''' The old name and path are the only properties without DBColumn. Nothing in this class copies
    ''' the current name or path into them, so they hold whatever a caller assigns.
    ''' </summary>
    Private _strFolderOldName As String
    Private _strFolderOldPath As String

#End Region

#Region "Public Properites"

    Public Property strFolderOldName() As String
        Get
            Return _strFolderOldName
        End Get
        Set(ByVal value As String)
            _strFolderOldName = value
        End Set
    End Property

    Public Property strFolderOldPath() As String
        Get
            Return _strFolderOldPath
        End Get
        Set(ByVal value As String)
            _strFolderOldPath = value
        End Set
    End Property
    <DBColumn()> Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property

    <DBColumn()> Public Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCaseCode = value
        End Set
    End Property
    <DBColumn()> Public Property intFolderCategory() As Nullable(Of Long)
        Get
            Return _intFolderCategory
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intFolderCategory = value
        End Set
    End Property
    <DBColumn()> Public Property intFolderCode() As Nullable(Of Long)
        Get
            Return _intFolderCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intFolderCode = value
        End Set
    End Property
    <DBColumn()> Public Property strFolderName() As String
        Get
            Return _strFolderName
        End Get
        Set(ByVal value As String)
            _strFolderName = value
        End Set
    End Property

    <DBColumn()> Public Property strFolderDesc() As String
        Get
            Return _strFolderDesc
        End Get
        Set(ByVal value As String)
            _strFolderDesc = value
        End Set
    End Property

    <DBColumn()> Public Property strFolderPath() As String
        Get
            Return _strFolderPath
        End Get
        Set(ByVal value As String)
            _strFolderPath = value
        End Set
    End Property
    <DBColumn()> Public Property dtmLastUpdatedDate() As Nullable(Of Date)
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmLastUpdatedDate = value
        End Set
    End Property
#End Region


#Region "Methods"


    ''' <summary>
    ''' Content match on strFolderName only. Folders with the same name but different paths,
    ''' descriptions, categories or cases count as equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean

        ' TypeOf is False for Nothing and for other types, which drop through to the final False.
        If TypeOf other Is FolderData Then
            Dim objOther As FolderData
            objOther = CType(other, FolderData)

            If Not Common.BaseData.strCheckNothing(objOther.strFolderName).Trim() = Common.BaseData.strCheckNothing(Me.strFolderName) Then
                Return False
            End If

            Return True

        End If
        Return False

    End Function

    ''' <summary>
    ''' Identity is decided by intFolderCode turned into text, not by name or path.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is FolderData Then

            ' Two folders with no code both give "" and match. A missing code never matches 0, and
            ' a code of 42 matches only 42.
            If Not strCheckNothing(CType(iobjOther, FolderData).intFolderCode.ToString()).Trim = strCheckNothing(Me.intFolderCode.ToString()) Then
                Return False
            End If

            Return True
        End If

        Return False
    End Function
#End Region
End Class
