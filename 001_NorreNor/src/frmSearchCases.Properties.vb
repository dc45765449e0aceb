' frmSearchCases' dashboard preset, year and party, set by its openers.
Partial Public Class frmSearchCases

    Public Property enumSearchFromDash As Common.Globals.SearchFromDashBoard
        Get
            Return _SearchFromDashBoard
        End Get
        Set(ByVal value As Common.Globals.SearchFromDashBoard)
            _SearchFromDashBoard = value
        End Set
    End Property

    Public Property intDBYear As Long?
        Get
            Return _intDBYear
        End Get
        Set(ByVal value As Long?)
            _intDBYear = value
        End Set
    End Property

    Public Property objTheParty As ParticipantData
        Get
            Return _objTheParty
        End Get
        Set(ByVal value As ParticipantData)
            _objTheParty = value
        End Set
    End Property

End Class
