<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a folder of its own, so settings.ini starts missing, and drops the default
''' forms afterwards.
''' </summary>
Public MustInherit Class FormTestBase
    Implements IDisposable

    ''' <summary>
    ''' Each test class instance gets its own random temp folder name; the constructor creates it,
    ''' so a test never sees another test's settings.ini or tape files.
    ''' </summary>
    Protected ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ' The tests run from tests/bin/<configuration>/net48; the program's own build lies in src/bin beside it.
    Protected Shared ReadOnly built As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Climbs four levels from the test build folder to the repository root, e.g.
    ''' &lt;root&gt;/tests/bin/Debug/net48/ goes to Debug, bin, tests, then &lt;root&gt;. The stubs
    ''' folder and the program's src build are found from here.
    ''' </summary>
    Protected Shared ReadOnly root As String = IO.Path.GetFullPath(IO.Path.Combine(built, "..", "..", "..", ".."))

    ''' <summary>
    ''' ChDir changes the working directory of the whole process, so the program's relative
    ''' settings.ini lands in this test's folder; because that directory is shared, tests must not
    ''' run in parallel, which the assembly attribute ensures.
    ''' </summary>
    Protected Sub New()
        IO.Directory.CreateDirectory(folder)
        ChDir(folder)
    End Sub

    ''' <summary>
    ''' Assigning Nothing to a My.Forms default instance disposes it, so the next Calc() or
    ''' OpenOptions() builds a new form that loads settings afresh. DoEvents lets window messages
    ''' left by the closed forms run before the next test starts.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        My.Forms.CalculatorForm = Nothing
        My.Forms.OptionsForm = Nothing
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Showing the form runs its Load the first time, so by the time this returns the settings have
    ''' been read, or created when missing, as the settings tests expect.
    ''' </summary>
    Protected Function Calc() As CalculatorForm
        Dim form As CalculatorForm = My.Forms.CalculatorForm
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Each character goes through the form's key-press handler on its own, so "2+3*4" is five
    ''' presses. Letters act as commands in these tests: c clears, o enters %Of, a and p insert the
    ''' last answer and expression.
    ''' </summary>
    Protected Sub Type(ByVal form As CalculatorForm, ByVal text As String)
        For Each c As Char In text
            form.ProcessKeyPress(New KeyPressEventArgs(c))
        Next
    End Sub

    ''' <summary>
    ''' For keys with no character, such as Enter and Back, which reach the key-down handler
    ''' instead.
    ''' </summary>
    Protected Sub Press(ByVal form As CalculatorForm, ByVal key As Keys)
        form.ProcessKeyDown(New KeyEventArgs(key))
    End Sub

    ''' <summary>
    ''' One tape entry: the expression line, then the result after 30 spaces, each ending in CRLF.
    ''' For example, Answer("1 + 1", "2") is "1 + 1", CRLF, 30 spaces, "2", CRLF.
    ''' </summary>
    Protected Shared Function Answer(ByVal expression As String, ByVal result As String) As String
        Return expression & vbCrLf & Space(30) & result & vbCrLf
    End Function

    Protected Sub WriteSettings(ByVal text As String)
        IO.File.WriteAllText(IO.Path.Combine(folder, "settings.ini"), text)
    End Sub

    ''' <summary>
    ''' File.ReadAllText throws if the program has not written settings.ini yet.
    ''' </summary>
    Protected Function ReadSettings() As String
        Return IO.File.ReadAllText(IO.Path.Combine(folder, "settings.ini"))
    End Function
End Class

''' <summary>
''' KeyMonitorTextBox holds the entry being typed, and DisplayTextBox holds the tape followed by
''' that entry.
''' </summary>
Public Class CalculatorTests
    Inherits FormTestBase

    ''' <summary>
    ''' Under a comma-decimal culture the typed point must still parse and print as a point, as the
    ''' 4.5 result checks, and spaces are put around each operator.
    ''' </summary>
    <Fact>
    Public Sub TypedExpressionIsEvaluatedOnTheTape()
        ' A system whose decimal separator is a comma.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Dim form As CalculatorForm = Calc()
        Type(form, "2+3*4")
        Press(form, Keys.Enter)
        Assert.Equal(Answer("2 + 3 * 4", "14"), form.DisplayTextBox.Text)
        ' Enter moves the entry onto the tape and empties the entry box.
        Assert.Equal("", form.KeyMonitorTextBox.Text)
        ' Typing c clears the tape first, so the display holds only the second answer.
        Type(form, "c1.5*3=")
        Assert.Equal(Answer("1.5 * 3", "4.5"), form.DisplayTextBox.Text)
        ' The default settings' "Size=8.25", rounded to a whole point size.
        Assert.Equal(8.0F, form.DisplayTextBox.Font.Size)
    End Sub

    ''' <summary>
    ''' EvaluateExpression takes the string by reference and replaces it with the result. The cases
    ''' pin the order: 8 / 2 * 2 is (8 / 2) * 2 = 8, and 10 - 2 + 3 is 11, so / and * and also - and
    ''' + go left to right. 2 ^ 3 ^ 2 is (2 ^ 3) ^ 2 = 64, not 512. 1 + 20 %Of 50 is 1 + 10 = 11, so
    ''' %Of is done before +. Dividing by zero yields "0".
    ''' </summary>
    <Fact>
    Public Sub OperatorsFollowTheFixedRank()
        Dim form As CalculatorForm = Calc()
        For Each pair As String() In {New String() {"8 / 2 * 2", "8"}, New String() {"10 - 2 + 3", "11"},
                                      New String() {"2 ^ 3 ^ 2", "64"}, New String() {"5 / 0", "0"},
                                      New String() {"1 + 20 %Of 50", "11"}}
            ' A local copy is passed, because the call overwrites it with the result.
            Dim expression As String = pair(0)
            form.EvaluateExpression(expression)
            Assert.Equal(pair(1), expression)
        Next
        ' Each of these looped for ever; the task lets a hang fail the test.
        Dim evaluation As Task = Task.Run(Sub()
                                              ' Near 1E+20 doubles are spaced far more than 5
                                              ' apart, so the subtraction leaves the value
                                              ' unchanged and the result reads back as "1E+20".
                                              Dim big As String = "1E+20 - 5"
                                              form.EvaluateExpression(big)
                                              Assert.Equal("1E+20", big)
                                              ' A lone % with no Of is expected to raise "Unknown
                                              ' operator".
                                              form.EvaluateExpression("5 + 3 %")
                                          End Sub)
        ' If the task ends with an exception, Wait wraps it in an AggregateException. If
        ' evaluation hangs, Wait returns False after 5 seconds without throwing, so Assert.Throws
        ' fails rather than the run hanging.
        Assert.Equal("Unknown operator", Assert.Throws(Of AggregateException)(Sub() evaluation.Wait(5000)).InnerException.Message)
    End Sub

    <Fact>
    Public Sub EqualsLeavesALoneNumberOrAnUnfinishedExpression()
        Dim form As CalculatorForm = Calc()
        ' A lone number has nothing to evaluate, so no answer line is added to the tape.
        Type(form, "5=")
        Assert.Equal("5", form.DisplayTextBox.Text)
        Type(form, "+")
        ' An entry ending in an operator is left as it is in both boxes rather than evaluated.
        Press(form, Keys.Enter)
        Assert.Equal("5 + ", form.KeyMonitorTextBox.Text)
        Assert.Equal("5 + ", form.DisplayTextBox.Text)
        ' Trailing operators, an open bracket, a lone minus sign and a point with no digits all
        ' count as unfinished; "5 + 3" and an empty string do not.
        For Each unfinished As String In {"5 - ", "5 + ", "5 / ", "5 * ", "5 ^ ", "5 %Of ", "5 + (", "5 + -", "5 + -.", "5 + ."}
            Assert.True(form.EndsWithOperator(unfinished), unfinished)
        Next
        Assert.False(form.EndsWithOperator("5 + 3"))
        Assert.False(form.EndsWithOperator(""))
    End Sub

    <Fact>
    Public Sub BracketsAreInsertedClosedAndEvaluated()
        Dim form As CalculatorForm = Calc()
        ' A ")" with nothing open is dropped, "2(" gets an implied " * ", and a second "("
        ' straight after "(" is dropped.
        Type(form, ")2((")
        Assert.Equal("2 * (", form.KeyMonitorTextBox.Text)
        ' The last ")" is dropped because no bracket is left open. Evaluating gives 2 * (1 + 5 *
        ' 4) = 2 * 21 = 42.
        Type(form, "1+(2+3)*4))")
        Assert.Equal("2 * (1 + (2 + 3) * 4)", form.KeyMonitorTextBox.Text)
        Type(form, "=")
        Assert.Equal(Answer("2 * (1 + (2 + 3) * 4)", "42"), form.DisplayTextBox.Text)
    End Sub

    <Fact>
    Public Sub CloseBracketNeedsAnOperatorInside()
        Dim form As CalculatorForm = Calc()
        ' ")" is refused while the bracket holds no operator, and refused again straight after an
        ' operator.
        Type(form, "(5)")
        Assert.Equal("(5", form.KeyMonitorTextBox.Text)
        Type(form, "+)")
        Assert.Equal("(5 + ", form.KeyMonitorTextBox.Text)
        Dim unmatched As String = "(2 + 3"
        ' Only the message is pinned, so ThrowsAny accepts whatever exception type carries it.
        Dim err As Exception = Assert.ThrowsAny(Of Exception)(Sub() form.EvaluateExpression(unmatched))
        Assert.Equal("You need matching ()", err.Message)
    End Sub

    <Fact>
    Public Sub PercentOfFromTheKeyAndTheMenu()
        Dim form As CalculatorForm = Calc()
        ' The o key enters " %Of "; 20 %Of 50 is 20 percent of 50, i.e. 10.
        Type(form, "20o50")
        Press(form, Keys.Enter)
        Assert.Equal(Answer("20 %Of 50", "10"), form.DisplayTextBox.Text)
        ' With an empty entry, the menu item starts from the last answer.
        form.PercentOfMenuItem.PerformClick()
        Assert.Equal("10 %Of ", form.KeyMonitorTextBox.Text)
    End Sub

    <Fact>
    Public Sub EntryIsEditedAndCleared()
        Dim form As CalculatorForm = Calc()
        Type(form, "5+3")
        ' Negate flips the sign of the last number in the entry and mirrors it on the display; a
        ' second click restores "5 + 3".
        form.NegateButton.PerformClick()
        Assert.Equal("5 + -3", form.KeyMonitorTextBox.Text)
        Assert.Equal("5 + -3", form.DisplayTextBox.Text)
        form.NegateButton.PerformClick()
        ' The first point is taken and the second is refused, because the number already has one.
        Type(form, ".2.")
        Assert.Equal("5 + 3.2", form.DisplayTextBox.Text)
        Press(form, Keys.Back)
        Assert.Equal("5 + 3.", form.DisplayTextBox.Text)
        Type(form, "c")
        Assert.Equal("", form.DisplayTextBox.Text)
        Type(form, "1")
        ' New clears both the entry and the tape.
        form.NewMenuItem.PerformClick()
        Assert.Equal("", form.KeyMonitorTextBox.Text)
        Assert.Equal("", form.DisplayTextBox.Text)
    End Sub

    <Fact>
    Public Sub BackspaceTakesAWholeOperator()
        Dim form As CalculatorForm = Calc()
        ' Back removes the whole " %Of " or " + " token at once, not one character.
        Type(form, "7o")
        Press(form, Keys.Back)
        Assert.Equal("7", form.DisplayTextBox.Text)
        Type(form, "+")
        Press(form, Keys.Back)
        Assert.Equal("7", form.KeyMonitorTextBox.Text)
        Assert.Equal("7", form.DisplayTextBox.Text)
    End Sub

    <Fact>
    Public Sub DecimalPointOncePerNumberAndNeverAfterABracket()
        Dim form As CalculatorForm = Calc()
        ' Points refused: a second point in 1.5 or in .5, and any point after ")"; a leading point
        ' as in .5 is allowed.
        Type(form, "1.5.+.5.+(1+2).")
        Assert.Equal("1.5 + .5 + (1 + 2)", form.KeyMonitorTextBox.Text)
    End Sub

    <Fact>
    Public Sub LastAnswerAndExpressionAreReused()
        Dim form As CalculatorForm = Calc()
        Type(form, "6*7=")
        ' An entry that starts with an operator begins from the last answer, so "+1" becomes "42 +
        ' 1".
        Type(form, "+1=")
        Assert.Equal(Answer("6 * 7", "42") & Answer("42 + 1", "43"), form.DisplayTextBox.Text)
        ' a inserts the last answer (43) and p the last expression ("42 + 1").
        Type(form, "a+p")
        Assert.Equal("43 + 42 + 1", form.KeyMonitorTextBox.Text)
    End Sub

    <Fact>
    Public Sub SquareRootAndReciprocalOfTheEntryOrTheLastAnswer()
        Dim form As CalculatorForm = Calc()
        Type(form, "8*2")
        ' The square root applies to the value of the entry: 8 * 2 is 16 and its root is 4, shown
        ' against the entry's text.
        form.SqrtMenuItem.PerformClick()
        Assert.Equal(Answer("8 * 2", "4"), form.DisplayTextBox.Text)
        ' With the entry empty, the reciprocal uses the last answer 4, adding a "4" line with
        ' result 0.25.
        form.ReciprocalMenuItem.PerformClick()
        Assert.Equal("0.25", form.ResultLabel.Text)
        Assert.Equal(Answer("8 * 2", "4") & "4" & vbCrLf & Space(30) & "0.25" & vbCrLf, form.DisplayTextBox.Text)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheTapeAndSaveReusesThePath()
        Dim form As CalculatorForm = Calc()
        Dim path As String = IO.Path.Combine(folder, "tape.txt")
        Type(form, "1+1=")
        form.SaveToPath(path)
        Assert.Equal(Answer("1 + 1", "2"), IO.File.ReadAllText(path))
        ' The path that the Save As dialog would have returned.
        GetType(CalculatorForm).GetField("file", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form, path)
        Type(form, "2+2=")
        form.SaveMenuItem.PerformClick()
        ' The file holds both answers exactly once, so Save writes the whole tape rather than only
        ' what is new.
        Assert.Equal(Answer("1 + 1", "2") & Answer("2 + 2", "4"), IO.File.ReadAllText(path))
    End Sub

    <Fact>
    Public Sub TapeIsSelectedAndCopied()
        Dim form As CalculatorForm = Calc()
        Type(form, "3*3=")
        form.EditSelectAllMenuItem.PerformClick()
        form.EditCopyMenuItem.PerformClick()
        Assert.Equal(form.DisplayTextBox.Text, Clipboard.GetText())
        Type(form, "1")
        ' The context menu copies the tape together with the entry still being typed.
        form.SelectAllContextMenuItem.PerformClick()
        form.CopyContextMenuItem.PerformClick()
        Assert.Equal(Answer("3 * 3", "9") & "1", Clipboard.GetText())
        Type(form, "+")
        Clipboard.SetText("2")
        ' Pasted text goes after the operator already typed, in both the entry and the display.
        form.PasteFromClipboard()
        Assert.Equal("1 + 2", form.KeyMonitorTextBox.Text)
        Assert.Equal(Answer("3 * 3", "9") & "1 + 2", form.DisplayTextBox.Text)
    End Sub

    <Fact>
    Public Sub SendToNotepadStartsNotepad()
        Dim stubs As String = IO.Path.Combine(root, "stubs")
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting the stubs folder first on PATH makes the notepad started by the program resolve
        ' there; the child process inherits this environment.
        Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & oldPath)
        Try
            Dim form As CalculatorForm = Calc()
            form.SendToNotepadMenuItem.PerformClick()
            Dim log As String = IO.Path.Combine(folder, "notepad-started.log")
            Dim waited As Integer = 0
            ' Polls for up to 100 × 100 ms, about 10 seconds, for the log file to appear in the
            ' test folder, which is the working directory.
            While Not IO.File.Exists(log) AndAlso waited < 100
                Threading.Thread.Sleep(100)
                waited += 1
            End While
            Assert.True(IO.File.Exists(log))
        Finally
            ' Restoring PATH in Finally keeps the stub out of later tests even when an assertion
            ' fails.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    <Fact>
    Public Sub ShowHideWithMinimizeToTray()
        ' With only MinTray set, the tray icon stays hidden at start.
        WriteSettings("MinTray" & vbCrLf)
        Dim form As CalculatorForm = Calc()
        Assert.False(form.TrayIcon.Visible)
        ' Hiding also removes the form from the taskbar and shows the tray icon; showing again
        ' hides the icon, because TrayIcon is off.
        form.ShowHideMenuItem.PerformClick()
        Assert.False(form.KeyMonitorTextBox.Visible)
        Assert.False(form.ShowInTaskbar)
        Assert.True(form.TrayIcon.Visible)
        form.ShowHideMenuItem.PerformClick()
        Assert.True(form.KeyMonitorTextBox.Visible)
        Assert.True(form.ShowInTaskbar)
        Assert.False(form.TrayIcon.Visible)
    End Sub

    <Fact>
    Public Sub ShowHideWithoutMinimizeToTrayKeepsTheTaskbar()
        ' With TrayIcon set but not MinTray, minimizing hides the window while the taskbar entry
        ' stays.
        WriteSettings("TrayIcon" & vbCrLf)
        Dim form As CalculatorForm = Calc()
        Dim minimize As Message = Message.Create(form.Handle, 274, New IntPtr(61472), IntPtr.Zero)
        ' WndProc is protected, so the message is delivered through reflection.
        GetType(CalculatorForm).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, New Object() {minimize})
        Assert.False(form.KeyMonitorTextBox.Visible)
        Assert.True(form.ShowInTaskbar)
        form.ShowHideMenuItem.PerformClick()
        Assert.True(form.KeyMonitorTextBox.Visible)
        Assert.True(form.TrayIcon.Visible)
    End Sub

    <Fact>
    Public Sub AboutOpensTheOptionsWindowOnItsAboutTab()
        Dim form As CalculatorForm = Calc()
        ' About opens the same options window as Options, with the About tab selected.
        form.AboutMenuItem.PerformClick()
        Assert.True(My.Forms.OptionsForm.Visible)
        Assert.Same(My.Forms.OptionsForm.AboutTab, My.Forms.OptionsForm.MainTabs.SelectedTab)
    End Sub
End Class

Public Class OptionsTests
    Inherits FormTestBase

    Private Function OpenOptions() As OptionsForm
        ' The options window is opened from the main form's menu, so the main form exists and has
        ' loaded settings.
        Calc().OptionsMenuItem.PerformClick()
        Return My.Forms.OptionsForm
    End Function

    <Fact>
    Public Sub OkAppliesAndSavesTheChoices()
        Dim options As OptionsForm = OpenOptions()
        ' A fresh folder gives the created defaults: not on top, and both MinTray and TrayIcon on.
        Assert.False(options.KeepOnTopCheck.Checked)
        Assert.True(options.MinimizeToTrayCheck.Checked)
        Assert.True(options.TrayIconCheck.Checked)
        options.KeepOnTopCheck.Checked = True
        options.MinimizeToTrayCheck.Checked = False
        options.TrayIconCheck.Checked = False
        options.TextColorSwatch.BackColor = Color.Navy
        options.OkButton.PerformClick()
        Dim form As CalculatorForm = My.Forms.CalculatorForm
        Assert.True(form.TopMost)
        Assert.False(form.TrayIcon.Visible)
        Assert.Equal(Color.Navy, form.DisplayTextBox.ForeColor)
        Assert.True(options.IsDisposed)
        Dim saved As String = ReadSettings()
        ' Unchecked flags leave no line, so TopMost comes first; colours are saved in
        ' Color.ToString form, and the file ends in "Fontstyle:0" with no line break.
        Assert.StartsWith("TopMost" & vbCrLf & "Textcolor:Color [Navy]" & vbCrLf & "Backgroundcolor:Color [White]" & vbCrLf & "Font:[Font: Name=", saved)
        Assert.EndsWith("Fontstyle:0", saved)
    End Sub

    <Fact>
    Public Sub ChosenColoursComeBackAtTheNextStart()
        Dim options As OptionsForm = OpenOptions()
        options.TextColorSwatch.BackColor = Color.FromArgb(0, 128, 255)
        options.BackColorSwatch.BackColor = Color.FromArgb(7, 80, 9)
        options.ApplyButton.PerformClick()
        ' Disposing the main form makes Calc build a new one that reads the saved file. Colours
        ' are compared by ToArgb because Color equality also compares names.
        My.Forms.CalculatorForm = Nothing
        Dim form As CalculatorForm = Calc()
        Assert.Equal(Color.FromArgb(0, 128, 255).ToArgb(), form.DisplayTextBox.ForeColor.ToArgb())
        Assert.Equal(Color.FromArgb(7, 80, 9).ToArgb(), form.DisplayTextBox.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub ApplyKeepsTheWindowOpenAndCancelSavesNothing()
        Dim options As OptionsForm = OpenOptions()
        options.KeepOnTopCheck.Checked = True
        options.ApplyButton.PerformClick()
        Assert.True(options.Visible)
        Assert.Contains("TopMost", ReadSettings())
        options.KeepOnTopCheck.Checked = False
        options.MinimizeToTrayCheck.Checked = False
        ' Cancel discards changes not yet applied, so TopMost stays on and MinTray is still in the
        ' file.
        options.CancelButton.PerformClick()
        Assert.True(options.IsDisposed)
        Assert.True(My.Forms.CalculatorForm.TopMost)
        Assert.Contains("MinTray", ReadSettings())
    End Sub

    <Fact>
    Public Sub DefaultButtonsResetTheMainWindow()
        Dim options As OptionsForm = OpenOptions()
        Dim form As CalculatorForm = My.Forms.CalculatorForm
        form.DisplayTextBox.ForeColor = Color.Red
        form.DisplayTextBox.BackColor = Color.Red
        form.DisplayTextBox.Font = New Font(form.DisplayTextBox.Font.FontFamily, 20)
        form.Width = 400
        options.DefaultColorsButton.PerformClick()
        Assert.Equal(Color.Black, form.DisplayTextBox.ForeColor)
        Assert.Equal(Color.White, form.DisplayTextBox.BackColor)
        Assert.Equal(Color.White, options.BackColorSwatch.BackColor)
        ' The font that the font dialog would have returned.
        GetType(OptionsForm).GetField("selfont", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(options, New Font(form.DisplayTextBox.Font.FontFamily, 20))
        ' The default-font button replaces the chosen 20 pt font, so Apply restores 8.25.
        options.DefaultFontButton.PerformClick()
        options.ApplyButton.PerformClick()
        Assert.Equal(8.25F, form.DisplayTextBox.Font.Size)
        ' The System tab is selected before its buttons are used.
        options.SettingsTabs.SelectedTab = options.SystemTab
        options.DefaultSizeButton.PerformClick()
        Assert.Equal(255, form.Width)
        Assert.Equal(263, form.Height)
        options.CenterScreenButton.PerformClick()
        ' CInt rounds halves to even; for a 1920-pixel-wide working area, (1920 - 255) / 2 = 832.5
        ' becomes 832.
        Assert.Equal(CInt((Screen.PrimaryScreen.WorkingArea.Width - 255) / 2), form.Left)
        Assert.Equal(CInt((Screen.PrimaryScreen.WorkingArea.Height - 263) / 2), form.Top)
    End Sub

    <Fact>
    Public Sub NextStartReappliesTheSavedSettings()
        ' Flags sit on lines of their own, colours may be named or in A/R/G/B form, the font uses
        ' Font.ToString form, and Fontstyle 1 is Bold.
        WriteSettings("TopMost" & vbCrLf & "TrayIcon" & vbCrLf & "Textcolor:Color [Red]" & vbCrLf &
                      "Backgroundcolor:Color [A=255, R=1, G=22, B=133]" & vbCrLf &
                      "Font:[Font: Name=Microsoft Sans Serif, Size=12, Units=3, GdiCharSet=0, GdiVerticalFont=False]" & vbCrLf & "Fontstyle:1")
        Dim form As CalculatorForm = Calc()
        Assert.True(form.TopMost)
        Assert.True(form.TrayIcon.Visible)
        Assert.Equal(Color.Red, form.DisplayTextBox.ForeColor)
        Assert.Equal(Color.FromArgb(1, 22, 133).ToArgb(), form.DisplayTextBox.BackColor.ToArgb())
        Assert.Equal(12.0F, form.DisplayTextBox.Font.Size)
        Assert.Equal(FontStyle.Bold, form.DisplayTextBox.Font.Style)
    End Sub

    <Fact>
    Public Sub MissingSettingsFileIsCreatedWithTheDefaults()
        Dim form As CalculatorForm = Calc()
        ' The created file is compared exactly, including its spacing and the entries that run
        ' together without line breaks, so any change to how the defaults are written breaks this.
        Assert.Equal("MinTray" & vbNewLine & "TrayIcon" & vbNewLine & "Textcolor: Color([WindowText])Backgroundcolor: Color([White])" &
                     "Font:[Font: Name=Microsoft Sans Serif, Size=8.25, Units=3, GdiCharSet=0, GdiVerticalFont=False]Fontstyle:0", ReadSettings())
        Assert.True(form.TrayIcon.Visible)
        Assert.False(form.TopMost)
        Assert.Equal(Color.White, form.DisplayTextBox.BackColor)
        Assert.Equal(SystemColors.WindowText, form.DisplayTextBox.ForeColor)
    End Sub

    <Fact>
    Public Sub IniSettingsReadsFontsStylesAndColours()
        Dim settings As New IniSettings
        Dim name As String = "", size As String = "", style As String = ""
        ' Before any file is written here, the reads give the default font values through their
        ' ByRef arguments.
        settings.ReadFont(name, size)
        settings.ReadFontStyle(style)
        Assert.Equal({"Microsoft Sans Serif", "8.25", "0"}, {name, size, style})
        WriteSettings("Font:[Font: Name=Serif, Size=14.5, Units=3]" & vbCrLf & "Fontstyle:3" & vbCrLf & "Textcolor:Color [A=9, R=8, G=70, B=255]")
        settings.ReadFont(name, size)
        settings.ReadFontStyle(style)
        Assert.Equal({"Serif", "14.5", "3"}, {name, size, style})
        Assert.Equal(Color.FromArgb(9, 8, 70, 255).ToArgb(), settings.ReadColor("Textcolor:").ToArgb())
        ' A style of 7 reads back as "0", while 3 is kept.
        WriteSettings("Fontstyle:7")
        settings.ReadFontStyle(style)
        Assert.Equal("0", style)
        ' The match is on a substring, so "style:" is found inside "Fontstyle:7".
        Assert.True(settings.ContainsSetting("style:"))
        Assert.False(settings.ContainsSetting("TopMost"))
    End Sub
End Class

Public Class ExitTests
    Inherits FormTestBase

    ''' <summary>
    ''' End would end the test host too, so the program runs in a process of its own and gets the
    ''' Q key from xdotool.
    ''' </summary>
    <Fact>
    Public Sub QKeyEndsTheProgram()
        ' Takes the part of the test build path below tests, e.g. bin/Debug/net48/, and looks for
        ' App.exe under the same path below src; the +1 skips the separator after "tests".
        Dim exe As String = IO.Path.Combine(root, "src", built.Substring(IO.Path.Combine(root, "tests").Length + 1), "App.exe")
        ' The working directory is the test folder, so the program uses this test's settings.ini.
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.WorkingDirectory = folder, .UseShellExecute = False})
            ' Each round waits a second for an exit; otherwise xdotool waits for a window titled
            ' "Complete Calc", focuses it and sends q. Retrying covers a window that is not up yet
            ' or a key that was missed.
            For tries As Integer = 1 To 20
                If program.WaitForExit(1000) Then Exit For
                Process.Start("xdotool", "search --sync --name ""Complete Calc"" windowfocus --sync key q").WaitForExit(5000)
            Next
            Dim ended As Boolean = program.WaitForExit(5000)
            ' The process is killed if it has not ended, so it never outlives the test; exit code
            ' 0 is required.
            If Not ended Then program.Kill()
            Assert.True(ended)
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub
End Class
