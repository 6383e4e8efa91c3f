<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CalculatorTests
    Implements IDisposable

    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        ChDir(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        My.Forms.CalculatorForm = Nothing
        My.Forms.OptionsForm = Nothing
    End Sub

    Private Function Calc() As CalculatorForm
        Dim form As CalculatorForm = My.Forms.CalculatorForm
        form.Show()
        Return form
    End Function

    Private Sub Keys(ByVal form As CalculatorForm, ByVal text As String)
        For Each c As Char In text
            form.ProcessKeyPress(New KeyPressEventArgs(c))
        Next
    End Sub

    <Fact>
    Public Sub TypedExpressionIsEvaluatedOnTheTape()
        Dim form As CalculatorForm = Calc()
        Keys(form, "2+3*4")
        form.ProcessKeyDown(New KeyEventArgs(Windows.Forms.Keys.Enter))
        Assert.Equal("2 + 3 * 4" & vbCrLf & Space(30) & "14" & vbCrLf, form.DisplayTextBox.Text)
    End Sub
End Class
