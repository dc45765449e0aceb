Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Every form and user control of the program (each class of it that is a Form or UserControl, not abstract, with a
''' constructor that takes nothing) is created, not shown, and disposed: its InitializeComponent finds every resource it
''' asks for and the stand-in controls take every setting the designer gives them.
''' </summary>
Public Class FormCreationTests

    <Fact>
    Public Sub EveryFormAndUserControlIsCreated()
        TestDb.UseTestDatabase()
        Dim types = GetType(NorreNor.BaseForm).Assembly.GetTypes().
            Where(Function(t) (GetType(Form).IsAssignableFrom(t) OrElse GetType(UserControl).IsAssignableFrom(t)) AndAlso
                              Not t.IsAbstract AndAlso Not t.ContainsGenericParameters AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing).ToList()
        Dim failures As New List(Of String)
        For Each t In types
            Try
                CType(Activator.CreateInstance(t), Control).Dispose()
            Catch ex As Exception
                Dim inner = If(TypeOf ex Is Reflection.TargetInvocationException, ex.InnerException, ex)
                failures.Add(t.Name & ": " & inner.GetType().Name & ": " & inner.Message)
            End Try
        Next
        Console.Error.WriteLine($"forms and user controls created and disposed: {types.Count - failures.Count} of {types.Count}")
        Assert.NotEmpty(types)
        Assert.True(failures.Count = 0, String.Join(Environment.NewLine, failures))
    End Sub

    ''' <summary>The save bar's progress image, the first since the program started, shows the wait cursor while it saves.</summary>
    <Fact>
    Public Sub TheFirstProgressImageOfASaveShowsTheWaitCursor()
        GetType(NorreNor.ctrProgressImage).GetField("objOldInstance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        Cursor.Current = Cursors.Default
        Using bar As New NorreNor.ctrSaveCancle
            bar.blnShowAsynchronousImage(True)
            Assert.Equal(Cursors.WaitCursor, Cursor.Current)
        End Using
    End Sub

    ''' <summary>These screens, shown after a login: none of their controls lies behind a shown sibling in front of it
    ''' that covers over half of it (as the content of a BaseForm left behind its Guna2Panel1 or MenuTop).</summary>
    <Fact>
    Public Sub NoControlOfTheScreensLiesBehindAnother()
        TestDb.UseTestDatabase()
        TestDb.LogIn("admin", "123")
        Dim hidden As New List(Of String)
        For Each t In {GetType(NorreNor.frmSearchContracts), GetType(NorreNor.frmSearchContracts_Popup), GetType(NorreNor.frmSearchMoneyAdv),
                GetType(NorreNor.frmSearchPayments), GetType(NorreNor.frmSearchTasks), GetType(NorreNor.frmFinLookUp), GetType(NorreNor.frmLawyerSchedule),
                GetType(NorreNor.frmShowRelatedAlerts), GetType(NorreNor.frmCaseStatusProgresses), GetType(NorreNor.frmCInvoiceDetail),
                GetType(NorreNor.frmHearing), GetType(NorreNor.frmSendEmail)}
            Dim frm = CType(Activator.CreateInstance(t), Form)
            frm.Show()
            Application.DoEvents()
            hidden.AddRange(Covered(frm).Select(Function(c) t.Name & ": " & c))
            frm.Dispose()
        Next
        TestDb.CloseForms()
        Assert.True(hidden.Count = 0, String.Join(Environment.NewLine, hidden))
    End Sub

    ''' <summary>The shown controls below parent each with the shown sibling in front of it that covers over half of it.</summary>
    Private Function Covered(parent As Control) As IEnumerable(Of String)
        Dim kids = parent.Controls.Cast(Of Control)().Where(Function(c) c.Visible).ToList()
        Dim area = Function(r As Drawing.Rectangle) r.Width * r.Height
        Return kids.SelectMany(Function(c, i) kids.Take(i).Where(Function(s) 2 * area(Drawing.Rectangle.Intersect(s.Bounds, c.Bounds)) > area(c.Bounds)).
            Select(Function(s) c.Name & " behind " & s.Name).Concat(Covered(c)))
    End Function
End Class
