' A user control that shows alert counts for one related record and category: all, new, in
' progress, complete, and those due today, this week and this month. Initail_Alert_View stores the
' related and category codes, which every later query and dialog uses. The add button opens the
' alert form in add mode and then fetches fresh counts through GetAlert_Summary, which passes them
' to bind to refill the labels. Clicking a count opens a list dialog, and the search operation
' string chosen for each label decides which alerts it lists.
Imports DAL
Imports Common
Public Class UC_ALert_View_Vertical

    Private SearchTaskForm As frmSearchTasks
    Private AlertForm As frmAllAlerts
    ''' <summary>
    ''' Holds the list last passed to bind, replaced on each call.
    ''' </summary>
    Public lstCalenderData As New SerializableList(Of CalenderData)
    Public Property intMaxRecords As Long?
    Private FormTaskView As frmShowRelatedAlerts
    Public Property intRelatedCode As Long?

    Private _AddEnable As Boolean
    ''' <summary>
    ''' The setter also enables or disables the add button. The getter returns the stored field, not
    ''' the button's live state, so EnableAddAlert can change the button without this value
    ''' following.
    ''' </summary>
    Public Property btnAddEnabled As Boolean
        Get
            Return _AddEnable
        End Get
        Set(value As Boolean)
            _AddEnable = value
            btnAddAlert.Enabled = value
        End Set
    End Property

    Public Property strMyCategoryDesc As String
    Public Property ScreenCategory As Globals.RelatedCategory = Nothing

    Private _EnableAddAlert As Boolean = True
    ''' <summary>
    ''' Starts as True and switches the panel and the button together. It writes the same button as
    ''' btnAddEnabled, so whichever setter runs last wins.
    ''' </summary>
    Public Property EnableAddAlert As Boolean
        Get
            Return _EnableAddAlert
        End Get
        Set(value As Boolean)
            _EnableAddAlert = value
            pnlbtnadd.Enabled = value
            btnAddAlert.Enabled = value
        End Set
    End Property

    Public Property intRelatedCategoryCode As Long?
    ''' <summary>
    ''' Only the first element is read, so a non-Nothing list needs at least one item. Each of the
    ''' seven counters is nullable and read through Value before its label shows it. For example,
    ''' intAll_New = 3 makes lblNew show "3".
    ''' </summary>
    Public Sub bind(lstdata As SerializableList(Of CalenderData))

        lstCalenderData = lstdata

        If lstdata IsNot Nothing Then
            lblAll.Text = lstdata(0).intAll_All.Value
            lblNew.Text = lstdata(0).intAll_New.Value
            lblAllProg.Text = lstdata(0).intAll_inProg.Value
            lblAllComp.Text = lstdata(0).intAll_Complete.Value
            lblToday.Text = lstdata(0).intUP_Today.Value
            lblThisWeek.Text = lstdata(0).intUP_Week.Value
            lblThisMonth.Text = lstdata(0).intUP_Month.Value
        End If
    End Sub

    Private Sub btnAddAlert_Click(sender As Object, e As EventArgs) Handles btnAddAlert.Click

        ' The shared IsOpenAllAlert flag keeps a second alert form from opening while this one is
        ' in use. It is set before the form is built.
        If Not GlobalCls.IsOpenAllAlert Then
            GlobalCls.IsOpenAllAlert = True
            Me.Enabled = False

            AlertForm = New frmAllAlerts
            ' Opens the form in add mode and hands it this control's related code, category and
            ' description, so the new alert is tied to the same record.
            AlertForm.blnAddAlertFromMaster = Common.Globals.LookUpOperationEnm.Add
            AlertForm.intRelatedCategoryCode = intRelatedCategoryCode
            AlertForm.intRelatedCode = intRelatedCode
            AlertForm.ScreenCategory = ScreenCategory
            AlertForm.strMyCategoryDesc = strMyCategoryDesc
            Me.Enabled = True
            ' ShowDialog blocks until the form closes, so Dispose and the count refresh run only
            ' after the user is done.
            AlertForm.ShowDialog()
            AlertForm.Dispose()
            GetAlert_Summary()
        End If
    End Sub

    ''' <summary>
    ''' Asks for the "Summary_Numbers" operation for the current related code and category and the
    ''' logged-in user (first entry of lstLoginInfo), then rebinds the labels with the result.
    ''' </summary>
    Private Sub GetAlert_Summary()

        Dim resualt As New SerializableList(Of CalenderData)

        resualt = CalenderCls.sql_Calender_Get_Summary_opr(intRelatedCode, intRelatedCategoryCode, "Summary_Numbers", GlobalCls.lstLoginInfo(0).intUserCode)

        bind(resualt)

    End Sub

    ''' <summary>
    ''' Sets the codes that GetAlert_Summary and every count handler pass on, so it must run before
    ''' the user clicks anything on the control.
    ''' </summary>
    Public Sub Initail_Alert_View(RCode As Long?, CatCode As Long?)

        intRelatedCode = RCode
        intRelatedCategoryCode = CatCode
        btnAddAlert.Enabled = True

    End Sub

    ''' <summary>
    ''' Each count handler follows this pattern and differs only in the search operation string. The
    ''' shared IsOpenTaskViewer flag keeps a second list dialog from opening, and the dialog gets
    ''' the category, related code and user code as party.
    ''' </summary>
    Private Sub lblAll_DoubleClick(sender As Object, e As EventArgs) Handles lblAll.DoubleClick

        If Not GlobalCls.IsOpenTaskViewer Then
            GlobalCls.IsOpenTaskViewer = True
            Me.Enabled = False
            FormTaskView = New frmShowRelatedAlerts
            FormTaskView.Enum_Related_Category = intRelatedCategoryCode
            FormTaskView.int_Sended_relatedCode = intRelatedCode
            FormTaskView.intPartyCode = GlobalCls.lstLoginInfo(0).intUserCode

            FormTaskView.str_Search_opr = "Summary_All"
            Me.Enabled = True
            FormTaskView.ShowDialog()
            FormTaskView.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the other count labels, this one reacts to a single Click instead of a DoubleClick.
    ''' </summary>
    Private Sub lblNew_Click(sender As Object, e As EventArgs) Handles lblNew.Click
        If Not GlobalCls.IsOpenTaskViewer Then
            GlobalCls.IsOpenTaskViewer = True
            Me.Enabled = False
            FormTaskView = New frmShowRelatedAlerts
            FormTaskView.Enum_Related_Category = intRelatedCategoryCode
            FormTaskView.int_Sended_relatedCode = intRelatedCode
            FormTaskView.intPartyCode = GlobalCls.lstLoginInfo(0).intUserCode

            ' "Summary_New" lists the alerts counted in lblNew.
            FormTaskView.str_Search_opr = "Summary_New"
            Me.Enabled = True
            FormTaskView.ShowDialog()
            FormTaskView.Dispose()
        End If

    End Sub


    Private Sub lblAllProg_DoubleClick(sender As Object, e As EventArgs) Handles lblAllProg.DoubleClick
        If Not GlobalCls.IsOpenTaskViewer Then
            GlobalCls.IsOpenTaskViewer = True
            Me.Enabled = False
            FormTaskView = New frmShowRelatedAlerts
            FormTaskView.Enum_Related_Category = intRelatedCategoryCode
            FormTaskView.int_Sended_relatedCode = intRelatedCode
            FormTaskView.intPartyCode = GlobalCls.lstLoginInfo(0).intUserCode

            ' "Summary_InProg" lists the in-progress alerts counted in lblAllProg.
            FormTaskView.str_Search_opr = "Summary_InProg"
            Me.Enabled = True
            FormTaskView.ShowDialog()
            FormTaskView.Dispose()
        End If
    End Sub

    Private Sub lblAllComp_DoubleClick(sender As Object, e As EventArgs) Handles lblAllComp.DoubleClick
        If Not GlobalCls.IsOpenTaskViewer Then
            GlobalCls.IsOpenTaskViewer = True
            Me.Enabled = False
            FormTaskView = New frmShowRelatedAlerts
            FormTaskView.Enum_Related_Category = intRelatedCategoryCode
            FormTaskView.int_Sended_relatedCode = intRelatedCode
            FormTaskView.intPartyCode = GlobalCls.lstLoginInfo(0).intUserCode

            ' "Summary_Complete" lists the completed alerts counted in lblAllComp.
            FormTaskView.str_Search_opr = "Summary_Complete"
            Me.Enabled = True
            FormTaskView.ShowDialog()
            FormTaskView.Dispose()
        End If
    End Sub

    Private Sub lblToday_DoubleClick(sender As Object, e As EventArgs) Handles lblToday.DoubleClick
        If Not GlobalCls.IsOpenTaskViewer Then
            GlobalCls.IsOpenTaskViewer = True
            Me.Enabled = False
            FormTaskView = New frmShowRelatedAlerts
            FormTaskView.Enum_Related_Category = intRelatedCategoryCode
            FormTaskView.int_Sended_relatedCode = intRelatedCode
            FormTaskView.intPartyCode = GlobalCls.lstLoginInfo(0).intUserCode

            ' "Summary_Today" lists the alerts counted in lblToday.
            FormTaskView.str_Search_opr = "Summary_Today"
            Me.Enabled = True
            FormTaskView.ShowDialog()
            FormTaskView.Dispose()
        End If
    End Sub

    Private Sub lblThisWeek_DoubleClick(sender As Object, e As EventArgs) Handles lblThisWeek.DoubleClick
        If Not GlobalCls.IsOpenTaskViewer Then
            GlobalCls.IsOpenTaskViewer = True
            Me.Enabled = False
            FormTaskView = New frmShowRelatedAlerts
            FormTaskView.Enum_Related_Category = intRelatedCategoryCode
            FormTaskView.int_Sended_relatedCode = intRelatedCode
            FormTaskView.intPartyCode = GlobalCls.lstLoginInfo(0).intUserCode

            ' "Summary_Week" lists the alerts counted in lblThisWeek.
            FormTaskView.str_Search_opr = "Summary_Week"
            Me.Enabled = True
            FormTaskView.ShowDialog()
            FormTaskView.Dispose()
        End If
    End Sub

    Private Sub lblThisMonth_DoubleClick(sender As Object, e As EventArgs) Handles lblThisMonth.DoubleClick
        If Not GlobalCls.IsOpenTaskViewer Then
            GlobalCls.IsOpenTaskViewer = True
            Me.Enabled = False
            FormTaskView = New frmShowRelatedAlerts
            FormTaskView.Enum_Related_Category = intRelatedCategoryCode
            FormTaskView.int_Sended_relatedCode = intRelatedCode
            FormTaskView.intPartyCode = GlobalCls.lstLoginInfo(0).intUserCode

            ' "Summary_Month" lists the alerts counted in lblThisMonth.
            FormTaskView.str_Search_opr = "Summary_Month"
            Me.Enabled = True
            FormTaskView.ShowDialog()
            FormTaskView.Dispose()
        End If
    End Sub
End Class
