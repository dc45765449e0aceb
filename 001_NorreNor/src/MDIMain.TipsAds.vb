' Runs the main MDI window's menu actions and startup helpers: it opens child forms, loads tips
' and ads from XML, and updates the stored license record. Most menu handlers share one pattern. A
' Boolean flag in Common.GlobalCls guards a single child instance, the flag is set before the form
' is built, and the form is shown as an MDI child of this window. ReadTips and ReadAds fill shared
' lists in GlobalCls from files under Tips_Ads. GlobalCls.EnumLicenseType decides which menus
' ManageLicenseType shows and what entry ReadAds appends. GetLicInfoFromFile reads the license
' record through xlicbiz, updates it and saves it back.
Imports System.Xml
Imports Common
Imports Common.Globals
Imports DAL

Partial Public Class MDIMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each time the pointer enters the Windows menu, this strips two kinds of entries from the MDI
    ''' window list: those whose text holds the fixed Arabic caption and those holding "frmbackG".
    ''' The other child windows stay listed.
    ''' </summary>
    Private Sub WindowsMenu_MouseEnter(sender As Object, e As System.EventArgs) Handles WindowsMenu.MouseEnter
        ' A VB For loop reads its upper bound once, so lowering intLastIndex below does not shorten
        ' the loop; the check at the next step is what stops reads past the shrunken list.
        Dim intLastIndex = MenuStrip.MdiWindowListItem.DropDownItems.Count - 1
        For i As Integer = 0 To intLastIndex
            ' After a removal the list is one shorter, so indexes above the reduced intLastIndex no
            ' longer exist and must be skipped.
            If i <= intLastIndex Then
                If MenuStrip.MdiWindowListItem.DropDownItems.Item(i).Text.Contains("شاشة الاختصارات") Then
                    MenuStrip.MdiWindowListItem.DropDownItems.Remove(MenuStrip.MdiWindowListItem.DropDownItems.Item(i))
                    intLastIndex -= 1
                    ' Stepping i back means that after Next adds one, the same index is checked
                    ' again, because the item that followed the removed one has moved down into
                    ' this slot.
                    i -= 1
                ElseIf MenuStrip.MdiWindowListItem.DropDownItems.Item(i).Text.Contains("frmbackG") Then
                    MenuStrip.MdiWindowListItem.DropDownItems.Remove(MenuStrip.MdiWindowListItem.DropDownItems.Item(i))
                    intLastIndex -= 1
                    i -= 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Parses strdate with day-first ordering by using an en-GB format with the short pattern
    ''' dd/MM/yyyy and "/" as separator. As a side effect, it sets the current thread's culture and
    ''' UI culture to that en-GB instance. Later formatting and parsing on this thread therefore
    ''' follow it.
    ''' </summary>
    Private Function ChangeDateFormat(strdate As String) As DateTime
        Dim ciEN As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("en-GB")
        Dim dfi As System.Globalization.DateTimeFormatInfo = New System.Globalization.DateTimeFormatInfo()
        ciEN.DateTimeFormat = dfi 'Copies dfi into DateTimeFormatInfo.
        dfi.ShortDatePattern = "dd/mm/yyyy"
        dfi.DateSeparator = "/"
        Dim enGB As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("en-GB")
        System.Threading.Thread.CurrentThread.CurrentCulture = enGB
        System.Threading.Thread.CurrentThread.CurrentUICulture = enGB
        enGB.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        enGB.DateTimeFormat.LongDatePattern = "dddd, MMMM dd, yyyy"
        enGB.DateTimeFormat.DateSeparator = "/"
        ' Convert.ToDateTime throws a FormatException when the text cannot be read as a date under
        ' this format.
        Return Convert.ToDateTime(strdate, enGB.DateTimeFormat)
    End Function

    ''' <summary>
    ''' Reorders a "/"-separated date string following the first three letters of date_format, one
    ''' letter per part. For example, with format "mdy", part 0 becomes the month, part 1 the day
    ''' and part 2 the year. The result is the date's short string in the current culture. The
    ''' format must begin with exactly the letters d, m and y, case-insensitive, in some order. Any
    ''' other character leaves one part empty, and Convert.ToInt32 then throws.
    ''' </summary>
    Private Function ToDate(date_string As String, date_format As String) As String
        ' Split the string into its parts.
        Dim dateparts() As String = Split(date_string, "/")
        date_format = LCase(date_format)
        Dim dys As String = ""
        Dim mes As String = ""
        Dim yrs As String = ""
        ' Mid is 1-based, so this reads the first letter of the format and routes date part 0 to
        ' day, month or year.
        Select Case Mid(date_format, 1, 1)
            Case "d" : dys = dateparts(0)
            Case "m" : mes = dateparts(0)
            Case "y" : yrs = dateparts(0)
        End Select

        Select Case Mid(date_format, 2, 1)
            Case "d" : dys = dateparts(1)
            Case "m" : mes = dateparts(1)
            Case "y" : yrs = dateparts(1)
        End Select


        Select Case Mid(date_format, 3, 1)
            Case "d" : dys = dateparts(2)
            Case "m" : mes = dateparts(2)
            Case "y" : yrs = dateparts(2)
        End Select

        'Make a Date object out of the parts.
        Dim d As New Date(Convert.ToInt32(yrs), Convert.ToInt32(mes), Convert.ToInt32(dys))

        ' Display the result.
        Return d.ToShortDateString
    End Function

    ''' <summary>
    ''' Loads the saved license record into the shared GlobalCls.objmyLicInfo, then refreshes it
    ''' from this form's license fields (intDaysLeft, dtmLicFromDate, dtmLicToDate, strLicType,
    ''' strLicID) and saves it again. The branch depends on whether the record was already
    ''' initialised.
    ''' </summary>
    Private Sub GetLicInfoFromFile()
        Common.GlobalCls.objmyLicInfo = xlicbiz.RetrieveLicInfo()
        If (Common.GlobalCls.objmyLicInfo Is Nothing) Then
            Common.GlobalCls.objmyLicInfo.intDaysLeft = intDaysLeft
            Common.GlobalCls.objmyLicInfo.dtmEff = dtmLicFromDate
            Common.GlobalCls.objmyLicInfo.dtmExp = dtmLicToDate
            Common.GlobalCls.objmyLicInfo.dtmLastSignIn = Date.Now
            Common.GlobalCls.objmyLicInfo.strMachinID = xlicbiz.GetMachinCode()
            Common.GlobalCls.objmyLicInfo.strLicType = strLicType
            Common.GlobalCls.objmyLicInfo.strClientID = strLicID
            xlicbiz.SaveLicInfo(Common.GlobalCls.objmyLicInfo)
        Else
            ' An intFirstTime of 0 marks a record that has not been initialised. Only here are the
            ' machine code and last sign-in time written, and the flag is then set to 1 so later
            ' calls take the Else path.
            If Common.GlobalCls.objmyLicInfo.intFirstTime.Value = 0 Then
                Common.GlobalCls.objmyLicInfo.intDaysLeft = intDaysLeft
                Common.GlobalCls.objmyLicInfo.dtmEff = dtmLicFromDate
                Common.GlobalCls.objmyLicInfo.dtmExp = dtmLicToDate
                Common.GlobalCls.objmyLicInfo.strMachinID = xlicbiz.GetMachinCode()
                Common.GlobalCls.objmyLicInfo.dtmLastSignIn = Date.Now
                Common.GlobalCls.objmyLicInfo.strLicType = strLicType
                Common.GlobalCls.objmyLicInfo.strClientID = strLicID
                Common.GlobalCls.objmyLicInfo.intFirstTime = 1
                ' The notification email is tried while intEmailIsSent is unset or 0. It is marked
                ' 1 only when SendEmail reports success, so a failed send is tried again on the
                ' next call.
                If (Common.GlobalCls.objmyLicInfo.intEmailIsSent.HasValue) Then
                    If (Common.GlobalCls.objmyLicInfo.intEmailIsSent.Value = 0) Then
                        If Common.UtilCls.SendEmail(Common.GlobalCls.objmyLicInfo) Then
                            Common.GlobalCls.objmyLicInfo.intEmailIsSent = 1
                        End If
                    End If
                Else
                    If Common.UtilCls.SendEmail(Common.GlobalCls.objmyLicInfo) Then
                        Common.GlobalCls.objmyLicInfo.intEmailIsSent = 1
                    End If
                End If
                xlicbiz.SaveLicInfo(Common.GlobalCls.objmyLicInfo)
            Else
                ' An initialised record gets fresh dates, type and client ID, but keeps its stored
                ' machine code and last sign-in time.
                Common.GlobalCls.objmyLicInfo.intDaysLeft = intDaysLeft
                Common.GlobalCls.objmyLicInfo.dtmEff = dtmLicFromDate
                Common.GlobalCls.objmyLicInfo.dtmExp = dtmLicToDate
                Common.GlobalCls.objmyLicInfo.strLicType = strLicType
                Common.GlobalCls.objmyLicInfo.strClientID = strLicID
                If (Common.GlobalCls.objmyLicInfo.intEmailIsSent.HasValue) Then
                    If (Common.GlobalCls.objmyLicInfo.intEmailIsSent.Value = 0) Then
                        If Common.UtilCls.SendEmail(Common.GlobalCls.objmyLicInfo) Then
                            Common.GlobalCls.objmyLicInfo.intEmailIsSent = 1
                        End If
                    End If
                Else
                    If Common.UtilCls.SendEmail(Common.GlobalCls.objmyLicInfo) Then
                        Common.GlobalCls.objmyLicInfo.intEmailIsSent = 1
                    End If
                End If
                ' Any change, including a newly set email flag, is persisted here.
                xlicbiz.SaveLicInfo(Common.GlobalCls.objmyLicInfo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the basic-expense search form at most once. While IsOpenBaseExpSearch stays True, more
    ''' clicks do nothing, because the flag is set before the form is created.
    ''' </summary>
    Private Sub tsmBaseExpSearch_Click(sender As Object, e As System.EventArgs) Handles tsmBaseExpSearch.Click
        If (Not Common.GlobalCls.IsOpenBaseExpSearch) Then
            Common.GlobalCls.IsOpenBaseExpSearch = True
            BaseExpSearch = New frmSearchBasicExpenss()
            BaseExpSearch.MdiParent = Me
            BaseExpSearch.Show()
        End If
    End Sub

    Private Sub tsmOfficeExpens_Click(sender As Object, e As System.EventArgs) Handles tsmOfficeExpens.Click
        If (Not Common.GlobalCls.IsOpenOfficeExpens) Then
            Common.GlobalCls.IsOpenOfficeExpens = True
            OfficeExpensForm = New frmOfficeExpense()
            OfficeExpensForm.MdiParent = Me
            OfficeExpensForm.Show()
        End If
    End Sub

    Private Sub tsmOfficeExpSearch_Click(sender As Object, e As System.EventArgs) Handles tsmOfficeExpSearch.Click
        If (Not Common.GlobalCls.IsOpenOfficeExpensSearch) Then
            Common.GlobalCls.IsOpenOfficeExpensSearch = True
            OfficeExpensSearchForm = New frmOfficeExpensSearch()
            OfficeExpensSearchForm.MdiParent = Me
            OfficeExpensSearchForm.Show()
        End If
    End Sub

    Private Sub xformz_Load(sender As Object, e As EventArgs) Handles xformz.Load
    End Sub

    Private Sub xformz_Shown(sender As Object, e As EventArgs) Handles xformz.Shown

    End Sub

    Private Sub MDIMain_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
    End Sub

    Private Sub MDIMain_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
    End Sub

    Private Sub MDIMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    ''' <summary>
    ''' Appends one TipsAdsData to GlobalCls.LstTipsAdsData for each TArow element in Tips.xml. The
    ''' list is not cleared first, so each call adds the same tips again.
    ''' </summary>
    Private Sub ReadTips()
        Dim doc As New XmlDataDocument
        Dim xmlnode As XmlNodeList
        Dim strTACode As String
        ' The relative path resolves against the process's current directory, not
        ' Application.StartupPath. If the file cannot be found, opening it throws.
        Dim fs As New System.IO.FileStream("Tips_Ads/Tips.xml", IO.FileMode.Open, IO.FileAccess.Read)
        Dim i As Integer
        doc.Load(fs)
        ' The document is fully loaded into memory before the stream is closed, so closing here
        ' does not affect the loop.
        fs.Close()
        xmlnode = doc.GetElementsByTagName("TArow")

        For i = 0 To xmlnode.Count - 1
            Dim objtatips As New TipsAdsData()
            strTACode = xmlnode(i).ChildNodes.Item(0).InnerText.Trim()
            Dim strTitle = xmlnode(i).ChildNodes.Item(0).InnerText.Trim() & " | " & xmlnode(i).ChildNodes.Item(1).InnerText.Trim() & " | " & xmlnode(i).ChildNodes.Item(2).InnerText.Trim()
            ' Each TArow needs at least four child nodes in the order code, name, description,
            ' link. The code text must convert to Long, or CLng throws.
            objtatips.intTACode = CLng(xmlnode(i).ChildNodes.Item(0).InnerText)
            objtatips.strTAName = xmlnode(i).ChildNodes.Item(1).InnerText
            objtatips.strTADesc = xmlnode(i).ChildNodes.Item(2).InnerText
            objtatips.strTALink = xmlnode(i).ChildNodes.Item(3).InnerText
            Common.GlobalCls.LstTipsAdsData.Add(objtatips)
        Next
    End Sub

    Private Sub checkAddsUpdates()

        If (Common.UtilCls.IsConnectedToInternet()) Then
            If (System.IO.File.Exists(Application.StartupPath + "\Tips_Ads\Ads.xml")) Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds GlobalCls.LstAdsData from the TAds elements in Ads.xml and adds one more entry
    ''' after them that depends on the license type.
    ''' </summary>
    Private Sub ReadAds()
        If (Common.GlobalCls.LstAdsData IsNot Nothing) Then
            Common.GlobalCls.LstAdsData.Clear()
        End If
        Dim doc As New XmlDataDocument
        Dim xmlnode As XmlNodeList
        Dim strTACode As String
        Dim fs As New System.IO.FileStream("Tips_Ads/Ads.xml", IO.FileMode.Open, IO.FileAccess.Read)
        Dim i As Integer
        doc.Load(fs)
        fs.Close()
        xmlnode = doc.GetElementsByTagName("TAds")

        Dim strTitle As String
        ' The loop runs one step past the last node on purpose. For example, with 3 TAds nodes,
        ' indexes 0 to 2 read the XML and index 3 adds the license entry with code 4.
        For i = 0 To xmlnode.Count
            Dim objtatips As New TipsAdsData()
            ' For license types other than Silver and Golden, this extra entry is still added, but
            ' it keeps the default values of a new TipsAdsData.
            If (i = xmlnode.Count) Then
                If (Common.GlobalCls.EnumLicenseType = LicenseType.SilverLicense) Then
                    objtatips.intTACode = xmlnode.Count + 1
                    objtatips.strTAName = "  انت تستخدم الحزمة (الفضية) اتصل بنا اذا كنت ترغب بترقية الحزمة للاستفادة من الكثير من الخواص الجديدة زوروا موقعنا    "
                    objtatips.strTADesc = "  انت تستخدم الحزمة (الفضية) اتصل بنا اذا كنت ترغب بترقية الحزمة للاستفادة من الكثير من الخواص الجديدة زوروا موقعنا    "
                    objtatips.strTALink = "http://www.galrenia.example"
                ElseIf (Common.GlobalCls.EnumLicenseType = LicenseType.GoldenLicense) Then
                    objtatips.intTACode = xmlnode.Count + 1
                    objtatips.strTAName = "  انت تستخدم الحزمة (الذهبية) اتصل بنا اذا كنت ترغب بترقية الحزمة للاستفادة من الكثير من الخواص الجديدة زوروا موقعنا    "
                    objtatips.strTADesc = "  انت تستخدم الحزمة (الذهبية) اتصل بنا اذا كنت ترغب بترقية الحزمة للاستفادة من الكثير من الخواص الجديدة زوروا موقعنا    "
                    objtatips.strTALink = "http://www.galrenia.example"
                End If
            Else
                strTACode = xmlnode(i).ChildNodes.Item(0).InnerText.Trim()
                strTitle = xmlnode(i).ChildNodes.Item(0).InnerText.Trim() & " | " & xmlnode(i).ChildNodes.Item(1).InnerText.Trim() & " | " & xmlnode(i).ChildNodes.Item(2).InnerText.Trim()
                objtatips.intTACode = CLng(xmlnode(i).ChildNodes.Item(0).InnerText)
                objtatips.strTAName = xmlnode(i).ChildNodes.Item(1).InnerText
                objtatips.strTADesc = xmlnode(i).ChildNodes.Item(2).InnerText
                objtatips.strTALink = xmlnode(i).ChildNodes.Item(3).InnerText
            End If
            ' Every step, including the extra last one, adds exactly one object, so the list ends
            ' with Count + 1 entries.
            Common.GlobalCls.LstAdsData.Add(objtatips)
        Next
    End Sub

    Private Sub NotifyIconTips_BalloonTipClicked(sender As Object, e As EventArgs) Handles NotifyIconTips.BalloonTipClicked
    End Sub

    Private Sub NotifyIconTips_Click(sender As Object, e As EventArgs) Handles NotifyIconTips.Click
        ' The argument is the balloon timeout in milliseconds.
        NotifyIconTips.ShowBalloonTip(1000)
    End Sub

    Private Sub SuperMarquee1_ItemDoubleClicked(sender As Object, e As MarqueControl.EventArguments.ItemClickEventArgs) Handles SuperMarquee1.ItemDoubleClicked
        ' Both double-click handlers start whatever is stored in the Tag of the marquee's second
        ' element (index 1) through the shell. A link opens in the default browser. An empty or
        ' invalid Tag makes Process.Start throw.
        Process.Start(SuperMarquee1.Elements(1).Tag)
    End Sub

    Private Sub SuperMarquee1_DoubleClick(sender As Object, e As EventArgs) Handles SuperMarquee1.DoubleClick
        Process.Start(SuperMarquee1.Elements(1).Tag)
    End Sub

    Private Sub SuperMarquee1_MouseHover(sender As Object, e As EventArgs) Handles SuperMarquee1.MouseHover
        ' This only turns the text blue. The MouseLeave handler below is empty, so nothing changes
        ' the colour back.
        SuperMarquee1.Elements(1).ForeColor = Color.Blue
    End Sub

    Private Sub SuperMarquee1_MouseLeave(sender As Object, e As EventArgs) Handles SuperMarquee1.MouseLeave
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
    End Sub

    Private Sub tsmHelpFiles_Click(sender As Object, e As EventArgs) Handles tsmHelpFiles.Click
        ' Starting a folder path through the shell opens it in the file explorer. Process.Start
        ' throws if the folder does not exist.
        Process.Start(Application.StartupPath + "\HelpFiles\")
    End Sub

    Private Sub tsmConnString_Click(sender As Object, e As EventArgs) Handles tsmConnString.Click
        ' This shows the default instance of the form, not as an MDI child and without a guard
        ' flag.
        frmConnChanger.Show()
    End Sub

    Private Sub tsmDepartment_Click(sender As Object, e As EventArgs) Handles tsmDepartment.Click
        If (Not Common.GlobalCls.IsOpenDepartments) Then
            Common.GlobalCls.IsOpenDepartments = True
            DepartmentForm = New frmDepartments()
            DepartmentForm.MdiParent = Me
            DepartmentForm.Show()
        End If
    End Sub

    Private Sub tsmContracts_Click(sender As Object, e As EventArgs) Handles tsmContracts.Click
        If (Not Common.GlobalCls.IsOpenContracts) Then
            Common.GlobalCls.IsOpenContracts = True
            ContractsForm = New frmContracts()
            ContractsForm.MdiParent = Me
            ContractsForm.Show()
        End If
    End Sub

    Private Sub tsmDepGovProc_Click(sender As Object, e As EventArgs) Handles tsmDepGovProc.Click
        If (Not Common.GlobalCls.IsOpenGovProcs) Then
            Common.GlobalCls.IsOpenGovProcs = True
            GovProcForm = New frmGovProc()
            GovProcForm.MdiParent = Me
            GovProcForm.Show()
        End If
    End Sub

    Private Sub tsmOptSearch_Click(sender As Object, e As EventArgs) Handles tsmOptSearch.Click
        If (Not Common.GlobalCls.IsOpenWorkSearch) Then
            Common.GlobalCls.IsOpenWorkSearch = True
            GovProcSearchForm = New frmSearchContracts()
            GovProcSearchForm.MdiParent = Me
            GovProcSearchForm.Show()
        End If
    End Sub

    Private Sub TestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestToolStripMenuItem.Click
        ' This uses the default instance of frmUsersSecurity. It is separate from the instance
        ' tsmSecurity_Click creates and is not tracked by IsOpenUserSecurity.
        frmUsersSecurity.Show()
    End Sub

    Private Sub ManagePrevilige()

    End Sub

    Private Sub tsmSecurity_Click(sender As Object, e As EventArgs) Handles tsmSecurity.Click
        If (Not Common.GlobalCls.IsOpenUserSecurity) Then
            Common.GlobalCls.IsOpenUserSecurity = True
            FormUserSecurity = New frmUsersSecurity()
            FormUserSecurity.MdiParent = Me
            FormUserSecurity.Show()
        End If
    End Sub

    Private Sub tsmRates_Click(sender As Object, e As EventArgs) Handles tsmRates.Click
        If (Not Common.GlobalCls.IsOpenRate) Then
            Common.GlobalCls.IsOpenRate = True
            FormRate = New frmPayments()
            FormRate.MdiParent = Me
            FormRate.Show()
        End If
    End Sub

    Private Sub tsmCompanyCreation_Click(sender As Object, e As EventArgs) Handles tsmCompanyCreation.Click
        If (Not Common.GlobalCls.IsOpenCompanyCreate) Then
            Common.GlobalCls.IsOpenCompanyCreate = True
            FormCompany = New frmCompany()
            FormCompany.MdiParent = Me
            FormCompany.Show()
        End If
    End Sub

    ''' <summary>
    ''' Case finance and general finance (tsmGenMoney_Click) open with bln_Is_Case_Fin set to True
    ''' and False respectively. Each has its own open flag.
    ''' </summary>
    Private Sub tsmCaseMoney_Click(sender As Object, e As EventArgs) Handles tsmCaseMoney.Click
        If (Not Common.GlobalCls.IsOpenCaseMoney) Then
            Common.GlobalCls.IsOpenCaseMoney = True
            CaseMoneyForm = New frmCaseFin()
            CaseMoneyForm.bln_Is_Case_Fin = True
            CaseMoneyForm.MdiParent = Me
            CaseMoneyForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Invoices, receipt vouchers and payment vouchers all use frmVoucherMaster, told apart by
    ''' intInvoiceType. Because each has its own flag and field, all three can be open at once.
    ''' </summary>
    Private Sub tsmInvoiceMaster_Click(sender As Object, e As EventArgs) Handles tsmInvoiceMaster.Click
        If (Not Common.GlobalCls.IsOpenInvoiceMaster_INV) Then
            Common.GlobalCls.IsOpenInvoiceMaster_INV = True
            InvoiceForm = New frmVoucherMaster()
            InvoiceForm.intInvoiceType = VoucherTypes.Invoice_INV
            InvoiceForm.MdiParent = Me
            InvoiceForm.Show()
        End If
    End Sub

    Private Sub tsmReciptVoc_Click(sender As Object, e As EventArgs) Handles tsmReciptVoc.Click
        If (Not Common.GlobalCls.IsOpenReciptVoucher) Then
            Common.GlobalCls.IsOpenReciptVoucher = True
            ReciptVoucherForm = New frmVoucherMaster()
            ReciptVoucherForm.intInvoiceType = VoucherTypes.ReciptVoucher_RC
            ReciptVoucherForm.MdiParent = Me
            ReciptVoucherForm.Show()
        End If
    End Sub

    Private Sub tsmPayVoc_Click(sender As Object, e As EventArgs) Handles tsmPayVoc.Click
        If (Not Common.GlobalCls.IsOpenPaymentVoucher) Then
            Common.GlobalCls.IsOpenPaymentVoucher = True
            PaymentVoucherForm = New frmVoucherMaster()
            PaymentVoucherForm.intInvoiceType = VoucherTypes.PaymentVoucher_PM
            PaymentVoucherForm.MdiParent = Me
            PaymentVoucherForm.Show()
        End If
    End Sub

    Private Sub tsmSearchMoneyAdv_Click(sender As Object, e As EventArgs) Handles tsmSearchMoneyAdv.Click
        If (Not Common.GlobalCls.IsOpenSearchCaseMoney) Then
            Common.GlobalCls.IsOpenSearchCaseMoney = True
            SearchMoneyAdvForm = New frmSearchMoneyAdv()
            SearchMoneyAdvForm.MdiParent = Me
            SearchMoneyAdvForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Makes every licensed menu visible first, so each branch below only needs to hide items.
    ''' Calling it again therefore starts from a fully visible menu.
    ''' </summary>
    Private Sub ManageLicenseType()
        tsmCompanies.Visible = True
        tsmNoneCases.Visible = True
        tsmBaseExpSearch.Visible = True
        tsmOfficeExpSearch.Visible = True
        tsmOptSearch.Visible = True
        tsmCompanySearch.Visible = True
        tsmAlert.Visible = True
        tsmDepartment.Visible = True
        tsmDepGovProc.Visible = True
        tsmRates.Visible = True
        tsmISecrutity.Visible = True
        tsmSecurity.Visible = True
        tsmMoney.Visible = True
        Common.GlobalCls.EnumLicenseType = LicenseType.AllLicense
        If (Common.GlobalCls.EnumLicenseType = LicenseType.SilverLicense) Then
            tsmCompanies.Visible = False
            tsmNoneCases.Visible = False
            tsmBaseExpSearch.Visible = False
            tsmOfficeExpSearch.Visible = False
            tsmOptSearch.Visible = False
            tsmCompanySearch.Visible = False
            tsmAlert.Visible = False
            tsmDepartment.Visible = False
            tsmDepGovProc.Visible = False
            tsmRates.Visible = False
            tsmISecrutity.Visible = False
            tsmSecurity.Visible = False
            tsmMoney.Visible = False
        ElseIf (Common.GlobalCls.EnumLicenseType = LicenseType.GoldenLicense) Then
            tsmMoney.Visible = False
            tsmRates.Visible = False
            tsmCompanySearch.Visible = False
            tsmCompanies.Visible = False
        ElseIf (Common.GlobalCls.EnumLicenseType = LicenseType.PlatinumLicense) Then
        End If
    End Sub

    Private Sub lblHearingNotes_Click(sender As Object, e As EventArgs)
        If (Not Common.GlobalCls.IsOpenLawyerSchedule) Then
            Common.GlobalCls.IsOpenLawyerSchedule = True
            LawyerScheduleForm = New frmLawyerSchedule()
            LawyerScheduleForm.MdiParent = Me
            LawyerScheduleForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Searches hearings with notice code 1 and hearing type 1 and keeps the result in the lstHearN
    ''' field. It creates a new criteria object each call and replaces any earlier list.
    ''' </summary>
    Private Sub checkHearingNote()
        objHearN = New HearingData()
        objHearN.intHearingNoticeCode = 1
        objHearN.intHearingType = 1
        lstHearN = DAL.HearingCls.Sql_Hearing_Search(objHearN)

    End Sub

    Private Sub tsmGalrenia_Click(sender As Object, e As EventArgs) Handles tsmGalrenia.Click
        ' The .url shortcut in the startup folder is opened by the shell, which passes it to the
        ' default browser.
        Process.Start(Application.StartupPath + "\Galrenia.url")
    End Sub

    Private Sub tsmGenMoney_Click(sender As Object, e As EventArgs) Handles tsmGenMoney.Click
        If (Not Common.GlobalCls.IsOpenGenMoney) Then
            Common.GlobalCls.IsOpenGenMoney = True
            GenMoneyForm = New frmGenFin()
            GenMoneyForm.bln_Is_Case_Fin = False
            GenMoneyForm.MdiParent = Me
            GenMoneyForm.Show()
        End If

    End Sub

    Private Sub tsmCompanySearch_Click(sender As Object, e As EventArgs) Handles tsmCompanySearch.Click
        If (Not Common.GlobalCls.IsOpenCompanySearch) Then
            Common.GlobalCls.IsOpenCompanySearch = True
            CompanySearchForm = New frmSearchCompany()
            CompanySearchForm.MdiParent = Me
            CompanySearchForm.Show()
        End If
    End Sub

    Private Sub tsmInvoiceSearch_Click(sender As Object, e As EventArgs) Handles tsmInvoiceSearch.Click
        If (Not Common.GlobalCls.IsOpenInvoiceSearch) Then
            Common.GlobalCls.IsOpenInvoiceSearch = True
            SearchInvoice = New frmSearchVoucher()
            SearchInvoice.MdiParent = Me
            SearchInvoice.Show()

        End If
    End Sub

    Private Sub tsmCompanyType_Click(sender As Object, e As EventArgs) Handles tsmCompanyType.Click
        If (Not Common.GlobalCls.IsOpenCCompanyType) Then
            Common.GlobalCls.IsOpenCCompanyType = True
            CompanyType = New frmCompanyType()
            CompanyType.MdiParent = Me
            CompanyType.Show()
        End If
    End Sub

    Private Sub tsmCompanyEstablish_Click(sender As Object, e As EventArgs) Handles tsmCompanyEstablish.Click
        If (Not Common.GlobalCls.IsOpenCCompanyEstablish) Then
            Common.GlobalCls.IsOpenCCompanyEstablish = True
            CompanyEstablish = New frmCompanyEstablish()
            CompanyEstablish.MdiParent = Me
            CompanyEstablish.Show()
        End If
    End Sub

    Private Sub tsmCOmpanyStatus_Click(sender As Object, e As EventArgs) Handles tsmCOmpanyStatus.Click
        If (Not Common.GlobalCls.IsOpenCCompanyStatus) Then
            Common.GlobalCls.IsOpenCCompanyStatus = True
            CompanyStatus = New frmCompanyStatus()
            CompanyStatus.MdiParent = Me
            CompanyStatus.Show()
        End If
    End Sub

    Private Sub MDIMain_RightToLeftChanged(sender As Object, e As EventArgs) Handles Me.RightToLeftChanged
    End Sub

    Private Sub MDIMain_ChangeUICues(sender As Object, e As UICuesEventArgs) Handles Me.ChangeUICues
    End Sub

    Private Sub tsmClose_Click(sender As Object, e As EventArgs) Handles tsmClose.Click
        ' Closing the MDI parent also closes its MDI child forms.
        Me.Close()

    End Sub
End Class
