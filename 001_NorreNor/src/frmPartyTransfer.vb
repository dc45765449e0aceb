' Hosts UC_PartyTransfer1 for moving parties. On load it copies the court type and names into the
' control, initiates it, and binds the parent and child lists. When the control raises
' evSaved_SelectedParty, the form takes its lstInheritsData back into lstchild.
Imports Common
Imports DAL

Public Class frmPartyTransfer
    Property MyChildCourt As Long? = 0

    Property strMyParentName As String = ""
    Property strMyChildName As String = ""
    Private Sub frmPartyTransfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UC_PartyTransfer1.ChildcourtType = MyChildCourt
        UC_PartyTransfer1.strMyChildName = strMyChildName
        UC_PartyTransfer1.strMyParentName = strMyParentName
        UC_PartyTransfer1.InitiatePartyTrans()
        UC_PartyTransfer1.Bind(lstparnt, lstchild)
        strSetScreenName = "نقل الأطراف"
    End Sub
    ''' <summary>
    ''' Callers fill these lists before the form loads, because Load binds them.
    ''' </summary>
    Property lstparnt As New SerializableList(Of PartyData)
    Property lstchild As New SerializableList(Of PartyData)

    Private Sub UC_PartyTransfer1_evSaved_SelectedParty() Handles UC_PartyTransfer1.evSaved_SelectedParty
        lstchild = UC_PartyTransfer1.lstInheritsData
    End Sub
End Class
