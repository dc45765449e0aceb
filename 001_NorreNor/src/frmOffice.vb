Imports Common
Imports DAL

''' <summary>
''' The office's information (one row): read on Load, saved with "Update"; GlobalCls.LstOfficeInfo, which the
''' reports' headers read, then holds what was saved.
''' </summary>
Public Class frmOffice

    Public Sub New()
        InitializeComponent()
        Name = "frmOffice"
    End Sub

    Private Sub frmOffice_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenOffice = False
    End Sub

    Private Sub frmOffice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BindingData(OfficeCls.Sql_Office_Trans(New OfficeData With {.strOpr = "Select"}))
    End Sub

    Private Sub BindingData(ByVal lstData As SerializableList(Of OfficeData))
        If lstData Is Nothing OrElse lstData.Count = 0 Then Exit Sub
        With lstData(0)
            txtOfficeName.Text = .strOfficeName
            txtOfficeNameTwo.Text = .strOfficeNameTwo
            txtLawerName.Text = .strLawerName
            txtAddress.Text = .strAddress
            txtOfficeNo.Text = .strOfficeNo
            txtOfficeNo2.Text = .strOfficeNo2
            txtOfficeNo3.Text = .strOfficeNo3
            txtOfficeMobile.Text = .strOfficeMobile
            txtOfficeMobile2.Text = .strOfficeMobile2
            txtOfficeFax.Text = .strOfficeFax
            txtEmail.Text = .strEmail
            txtWebSite.Text = .strWebSite
            txtPBox.Text = .strPBox
            txtPBoxCode.Text = .strPBoxCode
        End With
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If txtOfficeName.Text.Trim = "" Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtOfficeName.Focus()
            Exit Sub
        End If
        Dim lstData = OfficeCls.Sql_Office_Trans(New OfficeData With {.strOpr = "Update", .strOfficeName = txtOfficeName.Text.Trim,
            .strOfficeNameTwo = txtOfficeNameTwo.Text, .strLawerName = txtLawerName.Text, .strAddress = txtAddress.Text,
            .strOfficeNo = txtOfficeNo.Text, .strOfficeNo2 = txtOfficeNo2.Text, .strOfficeNo3 = txtOfficeNo3.Text,
            .strOfficeMobile = txtOfficeMobile.Text, .strOfficeMobile2 = txtOfficeMobile2.Text, .strOfficeFax = txtOfficeFax.Text,
            .strEmail = txtEmail.Text, .strWebSite = txtWebSite.Text, .strPBox = txtPBox.Text, .strPBoxCode = txtPBoxCode.Text})
        If lstData Is Nothing OrElse lstData.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
            Exit Sub
        End If
        GlobalCls.LstOfficeInfo = lstData
        BindingData(lstData)
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm() Then BindingData(GlobalCls.LstOfficeInfo)
    End Sub
End Class
