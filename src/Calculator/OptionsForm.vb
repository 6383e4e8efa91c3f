' Provides an options dialog that reads the calculator window's current look and behaviour into
' its controls, lets the user edit them, and pushes them back. Loading pulls most values from the
' live CalculatorForm and only the minimize-to-tray flag from IniSettings. ApplySettings copies
' the control values onto CalculatorForm, and SaveSettings writes them as text through
' IniSettings. The default buttons change CalculatorForm at once, so those changes stay in place
' even if the dialog is cancelled.
Namespace Calculator
Public Class OptionsForm
    ''' <summary>
    ''' Holds a font picked but not yet applied; Nothing means ApplySettings leaves the display font
    ''' unchanged.
    ''' </summary>
    Dim selfont As Font
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.ApplySettings()
        ' Saving runs after applying so that the saved font line reads the font just applied.
        Me.SaveSettings()
        Me.Close()
    End Sub
    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub ApplyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        Me.ApplySettings()
        Me.SaveSettings()
    End Sub
    Private Sub WebsiteLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteLink.Click
        System.Diagnostics.Process.Start("http://www.calcworks.example")
    End Sub

    Private Sub OptionsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.LoadSettings()
    End Sub
    ''' <summary>
    ''' Checkbox changes take effect on the main window here; the minimize-to-tray box is only
    ''' saved, not applied.
    ''' </summary>
    Sub ApplySettings()
        If KeepOnTopCheck.CheckState = CheckState.Checked Then
            CalculatorForm.TopMost = True
            ' The dialog also follows the top-most setting so it is not hidden behind the
            ' calculator.
            Me.TopMost = True
        Else
            CalculatorForm.TopMost = False
            Me.TopMost = False
        End If
        If TrayIconCheck.CheckState = CheckState.Checked Then
            CalculatorForm.TrayIcon.Visible = True
        Else
            CalculatorForm.TrayIcon.Visible = False
        End If
        CalculatorForm.DisplayTextBox.ForeColor = TextColorSwatch.BackColor
        CalculatorForm.DisplayTextBox.BackColor = BackColorSwatch.BackColor
        If selfont IsNot Nothing Then
            CalculatorForm.DisplayTextBox.Font = selfont
        End If
    End Sub
    ''' <summary>
    ''' Flag lines are written only when checked, then key:value lines follow; the last line has no
    ''' trailing line break. Example: bold font style gives "Fontstyle:1", since the style enum
    ''' joins as its number.
    ''' </summary>
    Sub SaveSettings()
        Dim OptionsSet As New IniSettings
        Dim str As String = ""
        If KeepOnTopCheck.CheckState = CheckState.Checked Then
            str = str & "TopMost" & vbCrLf
        End If
        If MinimizeToTrayCheck.CheckState = CheckState.Checked Then
            str = str & "MinTray" & vbCrLf
        End If
        If TrayIconCheck.CheckState = CheckState.Checked Then
            str = str & "TrayIcon" & vbCrLf
        End If
        str = str & "Textcolor:" & TextColorSwatch.BackColor.ToString & vbCrLf
        str = str & "Backgroundcolor:" & BackColorSwatch.BackColor.ToString & vbCrLf
        str = str & "Font:" & CalculatorForm.DisplayTextBox.Font.ToString & vbCrLf
        str = str & "Fontstyle:" & CalculatorForm.DisplayTextBox.Font.Style
        OptionsSet.WriteSettings(str)
    End Sub
    ''' <summary>
    ''' Checkboxes are only ever set to checked here, so this relies on them starting unchecked when
    ''' the form opens.
    ''' </summary>
    Sub LoadSettings()
        Dim OptionsSet As New IniSettings
        If CalculatorForm.TopMost = True Then
            KeepOnTopCheck.CheckState = CheckState.Checked
        End If
        If OptionsSet.ContainsSetting("MinTray") = True Then
            MinimizeToTrayCheck.CheckState = CheckState.Checked
        End If
        If CalculatorForm.TrayIcon.Visible = True Then
            TrayIconCheck.CheckState = CheckState.Checked
        End If
        TextColorSwatch.BackColor = CalculatorForm.DisplayTextBox.ForeColor
        BackColorSwatch.BackColor = CalculatorForm.DisplayTextBox.BackColor
        FontLabel.Text = "Font: " & CalculatorForm.DisplayTextBox.Font.Name
    End Sub

    Private Sub BackColorSwatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackColorSwatch.Click
        ' The dialog starts at the current colour, so cancelling it leaves the swatch colour
        ' unchanged.
        ColorDialog.Color = BackColorSwatch.BackColor
        ColorDialog.ShowDialog()
        BackColorSwatch.BackColor = ColorDialog.Color
    End Sub

    Private Sub TextColorSwatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextColorSwatch.Click
        ColorDialog.Color = TextColorSwatch.BackColor
        ColorDialog.ShowDialog()
        TextColorSwatch.BackColor = ColorDialog.Color
    End Sub

    Private Sub FontLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontLabel.Click
        ' The dialog starts at the current font, so cancelling still leaves selfont equal to the
        ' font already shown.
        FontDialog.Font = CalculatorForm.DisplayTextBox.Font
        FontDialog.ShowDialog()
        selfont = FontDialog.Font
        FontLabel.Text = "Font: " & FontDialog.Font.Name
    End Sub

    Private Sub DefaultFontButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DefaultFontButton.Click
        Dim defaultFont As New System.Drawing.Font("Microsoft Sans Serif", 8.25, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CalculatorForm.DisplayTextBox.Font = defaultFont
        ' Clearing the pending pick stops a later Apply from bringing back the font chosen
        ' earlier.
        selfont = Nothing
        FontLabel.Text = "Font: " & CalculatorForm.DisplayTextBox.Font.Name
    End Sub

    Private Sub DefaultColorsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DefaultColorsButton.Click
        TextColorSwatch.BackColor = Color.Black
        BackColorSwatch.BackColor = Color.White
        CalculatorForm.DisplayTextBox.ForeColor = Color.Black
        CalculatorForm.DisplayTextBox.BackColor = Color.White
    End Sub

    Private Sub DefaultSizeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DefaultSizeButton.Click
        ' Sets the main window to 255 wide by 263 high.
        CalculatorForm.Height = 263
        CalculatorForm.Width = 255
    End Sub

    Private Sub CenterScreenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CenterScreenButton.Click
        ' The division yields a Double that is rounded to the nearest even integer. Example: a
        ' working area 1040 high with a 263-high window gives 777 / 2 = 388.5, so Top is 388.
        CalculatorForm.Top = (Screen.PrimaryScreen.WorkingArea.Height - CalculatorForm.Height) / 2
        CalculatorForm.Left = (Screen.PrimaryScreen.WorkingArea.Width - CalculatorForm.Width) / 2
    End Sub
End Class
End Namespace
