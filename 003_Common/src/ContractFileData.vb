''' <summary>
''' Carries one contract file record: nullable contract and file codes, a file name, a description
''' and a path, an operation string and a nullable last-update time. Each value sits in a private
''' field behind a DBColumn-marked property that stores and returns it without validation. Both
''' BaseData comparison overrides decide identity from the file name alone, so callers get the same
''' answer from either one.
''' </summary>
Public Class ContractFileData
    Inherits BaseData

    ''' <summary>
    ''' Nullable, so Nothing means no code and stays distinct from a real code of 0.
    ''' </summary>
    Private _intContractCode As Nullable(Of Long)
    Private _intFileCode As Nullable(Of Long)
    Private _strFileName As String
    Private _strFileDesc As String
    Private _strFilePath As String
    Private _strOpr As String
    ''' <summary>
    ''' Nullable, unlike the plain DateTime used for the same field in some other data classes, so
    ''' an unset record reads Nothing here rather than DateTime.MinValue.
    ''' </summary>
    Private _dtmLastUpdatedDate As Nullable(Of DateTime)

#Region "Public Function"

    <DBColumn>
    Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal Value As String)
            Me._strOpr = Value
        End Set
    End Property

    <DBColumn>
    Public Property intContractCode() As Nullable(Of Long)
        Get
            Return Me._intContractCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intContractCode = Value
        End Set
    End Property

    <DBColumn>
    Public Property intFileCode() As Nullable(Of Long)
        Get
            Return Me._intFileCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intFileCode = Value
        End Set
    End Property

    <DBColumn>
    Public Property strFileName() As String
        Get
            Return Me._strFileName
        End Get
        Set(ByVal Value As String)
            Me._strFileName = Value
        End Set
    End Property

    <DBColumn>
    Public Property strFileDesc() As String
        Get
            Return Me._strFileDesc
        End Get
        Set(ByVal Value As String)
            Me._strFileDesc = Value
        End Set
    End Property


    <DBColumn>
    Public Property strFilePath() As String
        Get
            Return Me._strFilePath
        End Get
        Set(ByVal Value As String)
            Me._strFilePath = Value
        End Set
    End Property

    <DBColumn>
    Public Property dtmLastUpdatedDate() As Nullable(Of DateTime)
        Get
            Return Me._dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            Me._dtmLastUpdatedDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only when other is a ContractFileData with a matching file name. Any other
    ''' type, including Nothing, gives False. The other object's name is trimmed before the compare
    ''' but this object's name is not. So "a.pdf" here against "a.pdf " there matches, while "a.pdf
    ''' " here against "a.pdf" there does not.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is ContractFileData Then
            Dim objOther As ContractFileData = CType(other, ContractFileData)
            If strCheckNothing(objOther.strFileName).Trim <> strCheckNothing(Me.strFileName) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Applies the same test as blnCompareTwoObjects, with the file name as the only key. Two
    ''' records with different file codes or paths but the same name therefore count as equal.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean

        If TypeOf iobjOther Is ContractFileData Then
            Dim objOther As ContractFileData = CType(iobjOther, ContractFileData)
            If strCheckNothing(objOther.strFileName).Trim <> strCheckNothing(Me.strFileName) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

#End Region

End Class
