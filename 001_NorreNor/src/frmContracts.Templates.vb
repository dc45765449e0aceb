' Produces a Word document for the selected contract type by mail-merging a .doc template with
' party, case and lawyer data through Syncfusion DocIO. RetiveTemplateName must run first, because
' it stores the template path and the two party-side labels in public fields that OpenDocument and
' ControlMerge then read. OpenDocument opens that template and has ControlMerge fill it from the
' form's controls. It then saves the result as RSDOC.docx under the Templates folder and launches
' it. ControlMerge sorts the parties listed in CtrNoneCaseParties1 into client and opposite lists
' by matching their type names against the stored labels.
Imports Syncfusion.DocIO.DLS
Imports Syncfusion.DocIO
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class frmContracts
	Inherits BaseForm

#Region "Properities"
    ''' <summary>
    ''' When set, the case year and serial of its first element override objCaseData in the merged
    ''' CaseNo field, so a list that is not Nothing must hold at least one item.
    ''' </summary>
    Public lstContractData As Common.SerializableList(Of Common.ContractData)
    ''' <summary>
    ''' Apart from None and sanad_Dean, which get an empty path, each member selects
    ''' Templates\N.doc, where N is the member's own value. For example, Talab_Tsweer = 20 opens
    ''' 20.doc, so keep that pairing when adding members.
    ''' </summary>
    Private Enum TemplateNames
        None = 0
        wakalaPublic = 1
        wakalPrivate = 2
        wakalPrivate_Azel = 3
        wakalPrivate_3karat = 4

        warning_3dly_2khla_ma2jor = 5
        warning_3dly_l3azel = 6
        warning_3dly = 7

        sanad_Dean = 8
        sanad_Kafala_3dly = 9
        sanad_Kafala_Direct = 10
        sanad_Kafala = 11

        la27a_2st2na_7km = 12
        la27a_2st2na_Tanfethy = 13
        la27a_27wal = 14
        la27a_Sl7_7koki = 15
        la27a_Shakwa_jaza = 16

        Talab_23adh_items = 17
        Talab_Tajdeed_dawa = 18
        Talab_2khla2_Sabeel = 19
        Talab_Tsweer = 20
        Talab_2stbdal_7bs_bghrama = 21
    End Enum

    ''' <summary>
    ''' The results of this function are the three public fields below. Every named member ends
    ''' without a Return, so the function yields Nothing. Only a value outside the enum reaches the
    ''' Else and returns an empty string. The side label "None" acts as a pattern that matches only
    ''' type names containing that word, so such templates normally collect no parties on that side.
    ''' </summary>
    Private Function RetiveTemplateName(ByVal templateCode As TemplateNames, ByVal mergeType As String) As String
        If (templateCode = TemplateNames.None) Then
            strTempleFileName = ""
            strPartySide_Client = "None"
            strPartySide_Oppsite = "None"
        ElseIf (templateCode = TemplateNames.wakalPrivate) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\2.doc"
            strPartySide_Client = "الموكل"
            strPartySide_Oppsite = "None"
        ElseIf (templateCode = TemplateNames.wakalaPublic) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\1.doc"
            strPartySide_Client = "الموكل"
            strPartySide_Oppsite = "None"
        ElseIf (templateCode = TemplateNames.wakalPrivate_Azel) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\3.doc"
            strPartySide_Client = "الموكل"
            strPartySide_Oppsite = "None"
        ElseIf (templateCode = TemplateNames.wakalPrivate_3karat) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\4.doc"
            strPartySide_Client = "الموكل"
            strPartySide_Oppsite = "None"


        ElseIf (templateCode = TemplateNames.la27a_Shakwa_jaza) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\16.doc"
            strPartySide_Client = "مشتكي"
            strPartySide_Oppsite = "مشتكى عليه"
        ElseIf (templateCode = TemplateNames.la27a_Sl7_7koki) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\15.doc"
            strPartySide_Client = "مدعي"
            strPartySide_Oppsite = "مدعى عليه"

        ElseIf (templateCode = TemplateNames.la27a_27wal) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\14.doc"
            strPartySide_Client = "مدعي"
            strPartySide_Oppsite = "مدعى عليه"

        ElseIf (templateCode = TemplateNames.la27a_2st2na_Tanfethy) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\13.doc"
            strPartySide_Client = "مستأنف"
            strPartySide_Oppsite = "مستأنف عليه"
        ElseIf (templateCode = TemplateNames.la27a_2st2na_7km) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\12.doc"
            strPartySide_Client = "مستأنف"
            strPartySide_Oppsite = "مستأنف عليه"

        ElseIf (templateCode = TemplateNames.Talab_Tsweer) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\20.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = "None"
        ElseIf (templateCode = TemplateNames.Talab_Tajdeed_dawa) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\18.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = "None"
        ElseIf (templateCode = TemplateNames.Talab_23adh_items) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\17.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = "None"
        ElseIf (templateCode = TemplateNames.Talab_2khla2_Sabeel) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\19.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = "None"

        ElseIf (templateCode = TemplateNames.sanad_Kafala) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\11.doc"
            strPartySide_Client = "كفيل"
            strPartySide_Oppsite = "مكفول"
        ElseIf (templateCode = TemplateNames.sanad_Kafala_Direct) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\10.doc"
            strPartySide_Client = "كفيل"
            strPartySide_Oppsite = "مكفول"
        ElseIf (templateCode = TemplateNames.sanad_Kafala_3dly) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\9.doc"
            strPartySide_Client = "كفيل"
            strPartySide_Oppsite = "مكفول"
        ElseIf (templateCode = TemplateNames.sanad_Dean) Then
            strTempleFileName = ""
            strPartySide_Client = "None"
            strPartySide_Oppsite = "None"
        ElseIf (templateCode = TemplateNames.warning_3dly) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\7.doc"
            strPartySide_Client = "المنذر"
            strPartySide_Oppsite = "المنذر إليه"
        ElseIf (templateCode = TemplateNames.warning_3dly_l3azel) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\6.doc"
            strPartySide_Client = "المنذر"
            strPartySide_Oppsite = "المنذر إليه"
        ElseIf (templateCode = TemplateNames.warning_3dly_2khla_ma2jor) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\5.doc"
            strPartySide_Client = "المنذر"
            strPartySide_Oppsite = "المنذر إليه"
        ElseIf (templateCode = TemplateNames.Talab_2stbdal_7bs_bghrama) Then
            strTempleFileName = System.Windows.Forms.Application.StartupPath & "\Templates\21.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = ""
        Else
            Return ""
        End If

    End Function
    ''' <summary>
    ''' These are set by RetiveTemplateName. ControlMerge copies both labels before filtering and
    ''' OpenDocument opens strTempleFileName, so both use whatever the last call left here.
    ''' </summary>
    Public strPartySide_Oppsite As String
    Public strPartySide_Client As String
    Public strTempleFileName As String

#End Region


#Region "Contract_Form"
    ''' <summary>
    ''' A contractyp of 6 fills single fields from the first client and first opposite party, plus
    ''' Gregorian and Hijri dates. Any other value fills the Cl and Ol group regions with every
    ''' matched party, then fills the lawyer, date and subject fields. The document is changed in
    ''' place and saved by the caller.
    ''' </summary>
    Private Sub ControlMerge(ByVal contractyp As Integer, ByVal doc As WordDocument)

        Dim strClientName As String
        Dim strClientAddress As String
        Dim strClientTel As String
        Dim strOppsiteName As String
        Dim strClientSocialID As String
        '++++++++++++++++case Info +++++++++++++++++++++++++++++
        Dim strCourtName As String = cboCity.SelectedText + " " + cboCourtType.SelectedText
        Dim strFullCaseNo As String
      
        Dim LK As New Common.LookupData()

        Dim lstPartyData_C As New Common.SerializableList(Of Common.PartyData)
        Dim lstPartyData_O As New Common.SerializableList(Of Common.PartyData)


        Dim strClientPartSide As String
        Dim strOppsitePartSide As String

        strClientPartSide = strPartySide_Client
        strOppsitePartSide = strPartySide_Oppsite

        ' The selected lookup item supplies objLookupExtraValue_2, which becomes the
        ' LawyerSocialID field in the branch for types other than 6.
        LK = cboUserID.cboLookupData.SelectedItem

        ' The case number is "year / serial", so a year of 14 and a serial of 37 give "14 / 37".
        ' Contract data takes precedence over objCaseData when present, and with neither the
        ' number stays empty.
        If objCaseData Is Nothing Then
            strFullCaseNo = ""

        Else
            strFullCaseNo = objCaseData.intYear.ToString + " / " + objCaseData.intSerial.ToString


        End If
        'Contract Data
        If Not lstContractData Is Nothing Then

            strFullCaseNo = lstContractData(0).intContract_CaseYear.ToString + " / " + lstContractData(0).intContract_CaseSerial.ToString
        ElseIf objCaseData Is Nothing Then
            strFullCaseNo = ""

        End If

        If contractyp = 6 Then
            Dim dt As DateTime = dtpNoneCaseDate.Value
            ' This is a plain substring test, so a type name qualifies when it contains the label
            ' anywhere. With an empty label, IndexOf returns 0, which also counts as a match.
            For DC As Integer = 0 To CtrNoneCaseParties1.lstPartyData.Count - 1

                If Not CtrNoneCaseParties1.lstPartyData(DC).strPartyTypeName.IndexOf(strClientPartSide) = -1 Then
                    lstPartyData_C.Add(CtrNoneCaseParties1.lstPartyData(DC))

                End If
            Next

            For DO1 As Integer = 0 To CtrNoneCaseParties1.lstPartyData.Count - 1

                If Not CtrNoneCaseParties1.lstPartyData(DO1).strPartyTypeName.IndexOf(strOppsitePartSide) = -1 Then
                    lstPartyData_O.Add(CtrNoneCaseParties1.lstPartyData(DO1))

                End If
            Next
            ' The same picked date is given both as Gregorian parts and, through this calendar, as
            ' a Hijri day, month and year.
            Dim calender As New System.Globalization.HijriCalendar

            'Party1(Client)
            If Not lstPartyData_C Is Nothing Then
                If lstPartyData_C.Count > 0 Then

                    strClientName = lstPartyData_C(0).strPartyName
                    strClientAddress = lstPartyData_C(0).strAddress
                    strClientTel = lstPartyData_C(0).strMainTel
                    strClientSocialID = lstPartyData_C(0).strSocial_Party
                End If
            End If
            If Not lstPartyData_O Is Nothing Then
                If lstPartyData_O.Count > 0 Then

                    strOppsiteName = lstPartyData_O(0).strPartyName
                End If
            End If

            ' Names and values are paired by index, so both arrays must keep the same order and
            ' length. The integer date parts are converted to strings as they are placed in the
            ' array.
            Dim mergeNames() As String = {"CaseNo",
                                          "Day",
                                          "Month",
                                          "Year",
                                          "DayH",
                                          "MonthH",
                                          "YearH",
                                          "CourtName", _
                                           "Kafeel", "ClientSocialID", "ClientAddress", "ClientTel", "Makfool"}
            Dim mergeValues() As String = {" " + strFullCaseNo + " ",
                                              dtpNoneCaseDate.Value.Day,
                                               dtpNoneCaseDate.Value.Month,
                                               dtpNoneCaseDate.Value.Year,
                                                calender.GetDayOfMonth(dt),
                                                calender.GetMonth(dt),
                                                calender.GetYear(dt),
                                                strCourtName, _
                                       strClientName, strClientSocialID, strClientAddress, strClientTel, strOppsiteName}
            ' Any merge exception is swallowed here, so the caller still saves and opens the
            ' document with whatever fields were filled.
            Try
                doc.MailMerge.Execute(mergeNames, mergeValues)

            Catch ex As Exception
            End Try
        Else
            Dim regEx1 As New Text.RegularExpressions.Regex("")

            For C As Integer = 0 To CtrNoneCaseParties1.lstPartyData.Count - 1
                ' The client label is used as a regular-expression pattern, so any party whose
                ' type name contains it matches.
                Dim regEx As New System.Text.RegularExpressions.Regex(strClientPartSide)
                ' The second condition keeps opposite parties out of the client list when the
                ' opposite label extends the client label. For example, المنذر is contained in
                ' المنذر إليه, so a party typed المنذر إليه matches both labels and is excluded
                ' here.
                If regEx.IsMatch(CtrNoneCaseParties1.lstPartyData(C).strPartyTypeName) = True AndAlso
                    Not (strOppsitePartSide.Length > strClientPartSide.Length AndAlso strOppsitePartSide.Contains(strClientPartSide) AndAlso
                         CtrNoneCaseParties1.lstPartyData(C).strPartyTypeName.Contains(strOppsitePartSide)) Then
                    lstPartyData_C.Add(CtrNoneCaseParties1.lstPartyData(C))

                End If
            Next

            For O As Integer = 0 To CtrNoneCaseParties1.lstPartyData.Count - 1
                Dim regEx As New System.Text.RegularExpressions.Regex(strOppsitePartSide)
                If regEx.IsMatch(CtrNoneCaseParties1.lstPartyData(O).strPartyTypeName) = True Then
                    lstPartyData_O.Add(CtrNoneCaseParties1.lstPartyData(O))

                End If
            Next

            ' Each table feeds the template group of the same name (Cl or Ol). That group is
            ' repeated once per party in the list, so all matched parties appear, not only the
            ' first.
            Dim ClientData As New MailMergeDataTable("Cl", lstPartyData_C)
            Dim OppsiteData As New MailMergeDataTable("Ol", lstPartyData_O)
            ' These group merges are outside any Try, so a failure here propagates to
            ' OpenDocument, which logs it and saves nothing.
            doc.MailMerge.ExecuteGroup(ClientData)
            doc.MailMerge.ExecuteGroup(OppsiteData)
            Dim mergeNames() As String = {"CaseNo",
                                          "LawyerName",
                                          "LawyerSocialID",
                                          "IssueDate",
                                          "CourtName",
                                          "SubjectTitle", "Fact"}

            ' Text values are padded with one space on each side, so the case number "14 / 37"
            ' becomes " 14 / 37 ".
            Dim mergeValues() As String = {" " + strFullCaseNo + " ",
                                              " " + cboUserID.SelectedText + " ",
                                              " " + LK.objLookupExtraValue_2 + " ",
                                       dtpNoneCaseDate.Value.ToShortDateString, strCourtName, txtClocation.Text, txtContractNote.Text}
            Try
                doc.MailMerge.Execute(mergeNames, mergeValues)

            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' This relies on RetiveTemplateName having set strTempleFileName. Any open, merge or save
    ''' failure is caught by the outer handler and logged through ErrorHandlercls.
    ''' </summary>
    Private Sub OpenDocument()
        Try


            Dim doc As New WordDocument()
            If cboContractType.SelectedValue = 4 OrElse cboContractType.SelectedValue = 5 Then

            End If
            doc.Open(strTempleFileName)
            Try
                ' The selected contract type value becomes the contractyp that chooses
                ' ControlMerge's branch, and a value of 6 selects the single-field merge.
                ControlMerge(cboContractType.SelectedValue, doc)

                ' Every run overwrites the same RSDOC.docx file, and Process.Start opens it with
                ' the program the system associates with .docx files.
                doc.Save(System.Windows.Forms.Application.StartupPath & "\Templates\RSDOC.docx", FormatType.Docx)

                System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\Templates\RSDOC.docx")
            Finally
                ' Closing in Finally releases the document even when the merge, save or launch
                ' throws.
                doc.Close()
            End Try
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returning True marks a key as handled, so F1, F2, F3, F5 and Escape are swallowed. Enter
    ''' runs the save handler with Nothing arguments instead of reaching the focused control, and
    ''' all other keys go to the base form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F1 Then
            Return True
        ElseIf keyData = Keys.F2 Then
            Return True
        ElseIf keyData = Keys.F3 Then
            Return True
        ElseIf keyData = Keys.Enter Then
            CtrSaveCancelExecutionMethod_btnSaveClick(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F5 Then
            Return True
        ElseIf keyData = Keys.Escape Then
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function


#End Region



End Class
