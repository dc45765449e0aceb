' frmContracts_V2's template and party-side names, which the document merge sets, and the contract
' list it reads the case number from.
Partial Public Class frmContracts_V2

    Public Property strTempleFileName() As String
        Get
            Return _strTempleFileName
        End Get
        Set(ByVal value As String)
            _strTempleFileName = value
        End Set
    End Property

    Public Property strPartySide_Client() As String
        Get
            Return _strPartySide_Client
        End Get
        Set(ByVal value As String)
            _strPartySide_Client = value
        End Set
    End Property

    Public Property strPartySide_Oppsite() As String
        Get
            Return _strPartySide_Oppsite
        End Get
        Set(ByVal value As String)
            _strPartySide_Oppsite = value
        End Set
    End Property

    Public Property lstContractData() As SerializableList(Of ContractData)
        Get
            Return _lstContractData
        End Get
        Set(ByVal value As SerializableList(Of ContractData))
            _lstContractData = value
        End Set
    End Property

End Class
