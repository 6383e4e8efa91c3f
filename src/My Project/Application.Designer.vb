Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Calculator.CalculatorForm
        End Sub
    End Class
End Namespace
