' Builds a filled-in Word document for the selected contract or court paper and opens it for the
' user. RetiveTemplateName turns a TemplateNames code into three form fields: the template path,
' the client role word and the opposite-party role word. OpenDocument opens that template and
' passes it to ControlMerge. ControlMerge sorts the parties entered on the form into client and
' opposite lists by matching those role words against each party's type name, then mail-merges the
' lists and the case details into the document. OpenDocument then saves the result and starts it
' with the program associated with .docx files.
Imports DAL
Imports Common
Imports Syncfusion.DocIO
Imports Syncfusion.DocIO.DLS
Imports Syncfusion.Windows.Forms
Imports System.Globalization
Imports System.Text.RegularExpressions

Partial Public Class frmContracts_V2
    Inherits BaseForm

    ''' <summary>
    ''' For every code except None and sanad_Dean, the numeric value is also the template's file
    ''' name, so Talab_Tsweer = 20 opens Templates\20.doc; a new template should keep this pairing.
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
    ''' Each branch writes the template path under StartupPath\Templates and the two role words into
    ''' form fields that OpenDocument and ControlMerge read later. "None" marks a side with no role;
    ''' no party type name is expected to contain it, so that list stays empty. None and sanad_Dean
    ''' leave the path empty.
    ''' </summary>
    Private Function RetiveTemplateName(ByVal templateCode As TemplateNames, ByVal mergeType As String) As String
        If templateCode = TemplateNames.None Then 'غير معين
            strTempleFileName = ""
            strPartySide_Client = "None"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.wakalPrivate Then 'توكيل خاص داخلي
            strTempleFileName = Application.StartupPath & "\Templates\" & "2.doc"
            strPartySide_Client = "الموكل"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.wakalaPublic Then 'توكيل عام داخلي
            strTempleFileName = Application.StartupPath & "\Templates\" & "1.doc"
            strPartySide_Client = "الموكل"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.wakalPrivate_Azel Then 'توكيل خاص عزل
            strTempleFileName = Application.StartupPath & "\Templates\" & "3.doc"
            strPartySide_Client = "الموكل"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.wakalPrivate_3karat Then 'توكيل خاص تنفيذ
            strTempleFileName = Application.StartupPath & "\Templates\" & "4.doc"
            strPartySide_Client = "الموكل"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.la27a_Shakwa_jaza Then 'غياب شكوى جزائية
            strTempleFileName = Application.StartupPath & "\Templates\" & "16.doc"
            strPartySide_Client = "مشتكي"
            strPartySide_Oppsite = "مشتكى عليه"
        ElseIf templateCode = TemplateNames.la27a_Sl7_7koki Then 'غياب صلح حقوقي
            strTempleFileName = Application.StartupPath & "\Templates\" & "15.doc"
            strPartySide_Client = "مدعي"
            strPartySide_Oppsite = "مدعى عليه"
        ElseIf templateCode = TemplateNames.la27a_27wal Then 'غياب استدعاء
            strTempleFileName = Application.StartupPath & "\Templates\" & "14.doc"
            strPartySide_Client = "مدعي"
            strPartySide_Oppsite = "مدعى عليه"
        ElseIf templateCode = TemplateNames.la27a_2st2na_Tanfethy Then 'غياب استئناف تنفيذي
            strTempleFileName = Application.StartupPath & "\Templates\" & "13.doc"
            strPartySide_Client = "مستأنف"
            strPartySide_Oppsite = "مستأنف عليه"
        ElseIf templateCode = TemplateNames.la27a_2st2na_7km Then 'غياب استئناف حكم
            strTempleFileName = Application.StartupPath & "\Templates\" & "12.doc"
            strPartySide_Client = "مستأنف"
            strPartySide_Oppsite = "مستأنف عليه"
        ElseIf templateCode = TemplateNames.Talab_Tsweer Then 'طلب تصوير
            strTempleFileName = Application.StartupPath & "\Templates\" & "20.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.Talab_Tajdeed_dawa Then 'طلب تجديد دعوى
            strTempleFileName = Application.StartupPath & "\Templates\" & "18.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.Talab_23adh_items Then 'طلب إعادة أشياء
            strTempleFileName = Application.StartupPath & "\Templates\" & "17.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.Talab_2khla2_Sabeel Then 'طلب إخلاء سبيل
            strTempleFileName = Application.StartupPath & "\Templates\" & "19.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.sanad_Kafala Then 'سند كفالة
            strTempleFileName = Application.StartupPath & "\Templates\" & "11.doc"
            strPartySide_Client = "كفيل"
            strPartySide_Oppsite = "مكفول"
        ElseIf templateCode = TemplateNames.sanad_Kafala_Direct Then 'سند كفالة باتة
            strTempleFileName = Application.StartupPath & "\Templates\" & "10.doc"
            strPartySide_Client = "كفيل"
            strPartySide_Oppsite = "مكفول"
        ElseIf templateCode = TemplateNames.sanad_Kafala_3dly Then 'سند كفالة عدلي
            strTempleFileName = Application.StartupPath & "\Templates\" & "9.doc"
            strPartySide_Client = "كفيل"
            strPartySide_Oppsite = "مكفول"
        ElseIf templateCode = TemplateNames.sanad_Dean Then 'سند دين
            strTempleFileName = ""
            strPartySide_Client = "None"
            strPartySide_Oppsite = "None"
        ElseIf templateCode = TemplateNames.warning_3dly Then 'إنذار عدلي
            strTempleFileName = Application.StartupPath & "\Templates\" & "7.doc"
            strPartySide_Client = "المنذر"
            strPartySide_Oppsite = "المنذر إليه"
        ElseIf templateCode = TemplateNames.warning_3dly_l3azel Then 'إنذار عدلي لإعزال
            strTempleFileName = Application.StartupPath & "\Templates\" & "6.doc"
            strPartySide_Client = "المنذر"
            strPartySide_Oppsite = "المنذر إليه"
        ElseIf templateCode = TemplateNames.warning_3dly_2khla_ma2jor Then 'إنذار عدلي بإخلاء مأجور
            strTempleFileName = Application.StartupPath & "\Templates\" & "5.doc"
            strPartySide_Client = "المنذر"
            strPartySide_Oppsite = "المنذر إليه"
        ElseIf templateCode = TemplateNames.Talab_2stbdal_7bs_bghrama Then 'طلب استبدال حبس بغرامة
            strTempleFileName = Application.StartupPath & "\Templates\" & "21.doc"
            strPartySide_Client = "مستدعي"
            strPartySide_Oppsite = ""
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' There are two paths. Type 6 fills flat fields from the first client and first opposite
    ''' party, with Gregorian and Hijri dates. Every other type merges the whole client and opposite
    ''' lists into the template's "Cl" and "Ol" groups. Both paths then fill simple fields by name.
    ''' </summary>
    Private Sub ControlMerge(ByVal contractyp As Integer, ByVal doc As WordDocument)
        Dim str_CaseNo As String
        Dim strMakfool As String = ""
        Dim strClientName As String = ""
        Dim strClientSocialID As String = ""
        Dim strClientAddress As String = ""
        Dim strClientTel As String = ""
        Dim mFieldNames() As String
        Dim mFieldValues() As String
        ' These hold the client and opposite party roles. The loops below split parties by them.
        Dim strClientPartSide As String = strPartySide_Client
        Dim strOppsitePartSide As String = strPartySide_Oppsite
        Dim strCourtNames As String
        Dim objLawyerLookup As New LookupData
        Dim Cl As New SerializableList(Of PartyData)

        strCourtNames = cboCity.SelectedText & " " & cboCourtType.SelectedText

        ' If no user is selected, objLawyerLookup is Nothing, and the branch that reads
        ' objLookupExtraValue_2 would throw.
        objLawyerLookup = CType(cboUserID.cboLookupData.SelectedItem, LookupData)

        Dim Ol As New SerializableList(Of PartyData)

        If objCaseData Is Nothing Then
            str_CaseNo = ""
        Else
            str_CaseNo = objCaseData.intYear.ToString + " / " + objCaseData.intSerial.ToString
        End If

        ' Contract data takes priority over the case record. A non-Nothing lstContractData must
        ' hold at least one element, because element 0 is read. With year 12 and serial 7 the
        ' result is " 12 / 7 " once padded below.
        If Not lstContractData Is Nothing Then
            str_CaseNo = lstContractData(0).intContract_CaseYear.ToString + " / " + lstContractData(0).intContract_CaseSerial.ToString
        ElseIf objCaseData Is Nothing Then
            str_CaseNo = ""
        End If
        ' Only Cl(0) and Ol(0) are used here, so when several parties share a role, only the first
        ' one in the form's order reaches the document.
        If contractyp = 6 Then 'إنذار عدلي لإخلاء مأجور
            Dim dOrig As Date = dtpNoneCaseDate.Value
            For intC As Integer = 0 To CtrNoneCaseParties1.lstPartyData.Count - 1
                If CtrNoneCaseParties1.lstPartyData(intC).strPartyTypeName.IndexOf(strClientPartSide) <> -1 Then
                    Cl.Add(CtrNoneCaseParties1.lstPartyData.Item(intC))
                End If
            Next
            For intC As Integer = 0 To CtrNoneCaseParties1.lstPartyData.Count - 1
                If CtrNoneCaseParties1.lstPartyData(intC).strPartyTypeName.IndexOf(strOppsitePartSide) <> -1 Then
                    Ol.Add(CtrNoneCaseParties1.lstPartyData.Item(intC))
                End If
            Next
            ' The Hijri day, month and year are taken from the same date as the Gregorian fields,
            ' so both calendars describe one day.
            Dim objHijri As New System.Globalization.HijriCalendar

            If Not Cl Is Nothing Then
                If Cl.Count > 0 Then
                    strClientName = Cl(0).strPartyName
                    strClientAddress = Cl(0).strAddress
                    strClientTel = Cl(0).strMainTel
                    strClientSocialID = Cl(0).strSocial_Party
                End If
            End If
            If Not Ol Is Nothing Then
                If Ol.Count > 0 Then
                    strMakfool = Ol(0).strPartyName
                End If
            End If
            ' Names and values pair up by position, so both arrays must keep the same order and
            ' length. The Day, Month, Year and Hijri numbers are converted to strings implicitly
            ' when the array is built.
            mFieldNames = New String() {"CaseNo", "Day", "Month", "Year", "DayH", "MonthH", "YearH", "CourtName", "Kafeel", "ClientSocialID", "ClientAddress", "ClientTel", "Makfool"}
            mFieldValues = New String() {" " + str_CaseNo + " ",
                                       dtpNoneCaseDate.Value.Day(),
                                        dtpNoneCaseDate.Value.Month(),
                                        dtpNoneCaseDate.Value.Year(),
                                        objHijri.GetDayOfMonth(dOrig),
                                        objHijri.GetMonth(dOrig),
                                        objHijri.GetYear(dOrig), strCourtNames,
                                        strClientName,
                                       strClientSocialID, strClientAddress, strClientTel, strMakfool}


        Else

            '--------------------
            Dim emptyRegex As New Regex("")
            ' The role words contain no regex special characters, so IsMatch works as a substring
            ' test. For the appeal templates, the client role "مستأنف" is part of the opposite
            ' role "مستأنف عليه". The second condition keeps a party typed "مستأنف عليه" out of
            ' the client list even though it matches the client pattern.
            For intC As Integer = 0 To CtrNoneCaseParties1.lstPartyData.Count - 1
                Dim clientRegex As New Regex(strClientPartSide)
                If clientRegex.IsMatch(CtrNoneCaseParties1.lstPartyData(intC).strPartyTypeName) AndAlso
                    Not (strOppsitePartSide.Length > strClientPartSide.Length AndAlso strOppsitePartSide.Contains(strClientPartSide) AndAlso
                         CtrNoneCaseParties1.lstPartyData(intC).strPartyTypeName.Contains(strOppsitePartSide)) Then
                    Cl.Add(CtrNoneCaseParties1.lstPartyData.Item(intC))
                End If
            Next
            ' The opposite list has no matching exclusion, because a longer opposite role already
            ' fails to match a party that carries only the shorter client word.
            For intC As Integer = 0 To CtrNoneCaseParties1.lstPartyData.Count - 1
                Dim oppsiteRegex As New Regex(strOppsitePartSide)
                If oppsiteRegex.IsMatch(CtrNoneCaseParties1.lstPartyData(intC).strPartyTypeName) Then
                    Ol.Add(CtrNoneCaseParties1.lstPartyData.Item(intC))
                End If
            Next

            ' Each group is filled once per party in its list, which repeats the template's "Cl"
            ' or "Ol" region for every entry. An empty list leaves that region without data.
            Dim DT1 As New MailMergeDataTable("Cl", Cl)
            Dim DT2 As New MailMergeDataTable("Ol", Ol)
            doc.MailMerge.ExecuteGroup(DT1)
            doc.MailMerge.ExecuteGroup(DT2)

            ' The padding spaces around the case number, lawyer name and lawyer ID keep merged
            ' text apart from the template's neighbouring words. IssueDate uses the short date
            ' format of the current culture.
            mFieldNames = New String() {"CaseNo", "LawyerName", "LawyerSocialID", "IssueDate", "CourtName", "SubjectTitle", "Fact"}
            mFieldValues = New String() {" " + str_CaseNo + " ",
                                       " " + cboUserID.SelectedText + " ",
                                        " " + objLawyerLookup.objLookupExtraValue_2 + " ",
                                        dtpNoneCaseDate.Value.ToShortDateString,
                                        strCourtNames,
                                        txtClocation.Text,
                                       txtContractNote.Text}
        End If
        ' Any failure of the simple-field merge is ignored. OpenDocument still saves and opens the
        ' document, with those fields left unfilled.
        Try
            doc.MailMerge.Execute(mFieldNames, mFieldValues)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The output is always written to Templates\RSDOC.docx, overwriting the last one. If that file
    ''' is still open elsewhere, Save fails and the catch shows the error, so nothing opens.
    ''' </summary>
    Private Sub OpenDocument()
        ' Every exception, from opening the template, merging, saving or starting the viewer, ends
        ' in this catch and is passed to ErrorHandlercls.WriteError.
        Try
            'Open a Word document
            Dim doc_Template As New WordDocument
            'open template document

            If cboContractType.SelectedValue = 4 Then
            ElseIf cboContractType.SelectedValue = 5 Then

            Else

            End If

            ' strTempleFileName must already be set by RetiveTemplateName. When it is "", Open
            ' throws and the user sees only the error message.
            doc_Template.Open(strTempleFileName)
            ' The Finally closes the template even when the merge, save or launch throws. The
            ' exception then still reaches the outer catch.
            Try
                'Change field values
                ControlMerge(cboContractType.SelectedValue, doc_Template)
                'save merged document
                doc_Template.Save(Application.StartupPath & "\Templates\" & "RSDOC.docx", FormatType.Docx)
                'open merged document
                System.Diagnostics.Process.Start(Application.StartupPath & "\Templates\" & "RSDOC.docx")
            Finally
                'dispose document
                doc_Template.Close()
            End Try
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

End Class
