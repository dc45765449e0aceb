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
End Class
