Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub StartOpensForm1AndEndsWhenItCloses()
        ' Runs the assembly entry point with an empty argument array on a separate thread.
        Dim program As New Thread(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
        program.Start()
        Dim form As Form = Nothing
        ' Polls 100 times at 100 ms, about ten seconds, for Form1.
        For tries As Integer = 1 To 100
            form = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
            If form IsNot Nothing Then Exit For
            Thread.Sleep(100)
        Next
        Assert.NotNull(form)
        ' Close must run on the thread that owns the form; the join then proves the entry point
        ' returns.
        form.Invoke(Sub() form.Close())
        Assert.True(program.Join(10000))
    End Sub

    <Fact>
    Public Sub CloseClosesForm1()
        Dim form As New Form1()
        form.Show()
        form.Button3.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
