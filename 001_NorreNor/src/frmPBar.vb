' Acts as a short transition form. On load it marks a case form as open, or, if one already is,
' offers to close any open frmHearing. It then starts Timer1, whose first tick opens frmCase in
' Add mode under MajorDashBoard and closes this form.
Imports Common
Public Class frmPBar
    Inherits BaseFormTwo
    Private CaseForm As frmCase

    Public Property count As Long?
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The timer stops first, so a later tick cannot open a second case form.
        Timer1.Stop()
        Try
            CaseForm = New frmCase With {.enmFormType = frmCase.FormType.Add}
            CaseForm.Owner = MajorDashBoard
            CaseForm.Show()

            Me.Close()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub
    Private Sub frmPBar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            If GlobalCls.IsOpenCase = False Then
                GlobalCls.IsOpenCase = True
            Else
                ' ToList copies OpenForms, so closing a form does not break the loop.
                For Each frmItem As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If (frmItem.Name = "frmHearing") Then

                        If MessageShowCls.ShowDialog(" شاشة تحديد الجلسات " & Dalvatra.ClosingForm, "") = Windows.Forms.DialogResult.Yes Then
                            frmItem.Close()
                        End If
                    End If
                Next
            End If

            count = 0
            Timer1.Start()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)

        End Try

    End Sub


End Class
