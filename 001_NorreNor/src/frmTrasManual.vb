Imports Common
Imports Common.Globals
Imports DAL

''' <summary>
''' A manual journal entry ("قيد يدوي"): its date and description, and its lines (an account with its debit or
''' credit), saved through TransService.TransOpreations once its debits and credits balance (the entry's
''' dblBalance, debits less credits, is 0). The GL search opens it for a new entry, or with intTransCode to show
''' a saved one (read only).
''' </summary>
Public Class frmTrasManual
    Inherits BaseForm

    ''' <summary>The saved entry shown; Nothing while a new one is made.</summary>
    Public Property intTransCode As Long?

    Private lstLines As New SerializableList(Of TransDetailData)
    Private lstAccounts As SerializableList(Of LookupData)

    Public Sub New()
        InitializeComponent()
        Name = "frmTrasManual"
    End Sub

    Private Sub frmTrasManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lstAccounts = VoucherCls.Sql_Accounts_Lookup(New LookupData)
        cboAccount.DisplayMember = "strLookupText"
        cboAccount.ValueMember = "intLookupId"
        cboAccount.DataSource = lstAccounts
        cboAccount.SelectedValue = -1
        dtpDate.Value = Date.Today
        If intTransCode.HasValue Then
            Dim lst As SerializableList(Of TransMasterData) = VoucherCls.Sql_TRAN_Master_Trans(New TransMasterData With {.strOpr = "Select", .intTransCode = intTransCode, .dtmTransDate = Date.Today})
            If lst IsNot Nothing AndAlso lst.Count > 0 Then
                dtpDate.Value = If(lst(0).dtmTransDate, Date.Today)
                txtDesc.Text = lst(0).strTransDesc
            End If
            lstLines = VoucherCls.Sql_TRAN_Detail_Trans(New TransDetailData With {.strOpr = "Select", .intTransCode = intTransCode})
            For Each objLine In lstLines
                objLine.strAccountName = lstAccounts.Where(Function(a) a.intLookupId = objLine.intAccountCode).Select(Function(a) a.strLookupText).FirstOrDefault
            Next
            grpInfo.Enabled = False
            CtrSaveCancle1.Visible = False
        End If
        ShowLines()
    End Sub

    Private Sub ShowLines()
        dgvLines.AutoGenerateColumns = False
        dgvLines.DataSource = Nothing
        dgvLines.DataSource = New SortableBindingList(Of TransDetailData)(lstLines)
        lblDebit.Text = lstLines.Sum(Function(l) l.dblDebit.GetValueOrDefault)
        lblCredit.Text = lstLines.Sum(Function(l) l.dblCredit.GetValueOrDefault)
    End Sub

    ''' <summary>A line needs its account and a debit or a credit.</summary>
    Private Sub btnAddLine_Click(sender As Object, e As EventArgs) Handles btnAddLine.Click
        Dim dblDebit As Double = Val(txtDebit.Text), dblCredit As Double = Val(txtCredit.Text)
        If cboAccount.SelectedValue Is Nothing OrElse CLng(cboAccount.SelectedValue) <= 0 OrElse dblDebit + dblCredit = 0 Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Exit Sub
        End If
        lstLines.Add(New TransDetailData With {.intAccountCode = CLng(cboAccount.SelectedValue), .strAccountName = cboAccount.SelectedText,
                     .dblDebit = dblDebit, .dblCredit = dblCredit, .intSerialCode = lstLines.Count + 1})
        txtDebit.Text = "0"
        txtCredit.Text = "0"
        ShowLines()
    End Sub

    Private Sub btnDeleteLine_Click(sender As Object, e As EventArgs) Handles btnDeleteLine.Click
        If dgvLines.CurrentRow Is Nothing Then Exit Sub
        lstLines.Remove(CType(dgvLines.CurrentRow.DataBoundItem, TransDetailData))
        For i = 0 To lstLines.Count - 1
            lstLines(i).intSerialCode = i + 1
        Next
        ShowLines()
    End Sub

    ''' <summary>Saves the entry with its lines; one without lines, or whose debits and credits differ, is refused.</summary>
    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If lstLines.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.GridIsEmpty)
            Exit Sub
        End If
        Dim objTrans As New TransMasterData With {.dtmTransDate = dtpDate.Value.Date, .strTransDesc = txtDesc.Text.Trim, .lstTransDetailData = lstLines,
            .dblAmount = lstLines.Sum(Function(l) l.dblDebit.GetValueOrDefault),
            .dblBalance = Math.Round(lstLines.Sum(Function(l) l.dblDebit.GetValueOrDefault - l.dblCredit.GetValueOrDefault), 3),
            .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode}
        If objTrans.dblBalance <> 0 Then
            MessageShowCls.ShowError(Dalvatra.TransNotBalanced)
            Exit Sub
        End If
        Dim lstTrans As New SerializableList(Of TransMasterData)
        lstTrans.TrackChanges()
        lstTrans.Add(objTrans)
        TransService.TransOpreations(lstTrans)
        If objTrans.intTransCode Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        intTransCode = objTrans.intTransCode
        grpInfo.Enabled = False
        CtrSaveCancle1.Visible = False
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If Not CtrSaveCancle1.Affirm Then Exit Sub
        lstLines.Clear()
        txtDesc.Text = ""
        ShowLines()
    End Sub

    Private Sub frmTrasManual_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenManualTrans = False
    End Sub
End Class
