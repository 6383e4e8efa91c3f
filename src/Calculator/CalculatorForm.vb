' Runs a calculator form whose buttons and keys build an expression as text in KeyMonitorTextBox
' while echoing the same input onto DisplayTextBox, a running tape of every expression and answer.
' The equals, reciprocal and square-root actions pass a copy of that text to EvaluateExpression,
' which collapses bracket groups innermost first through ReduceOperators and
' ReplaceOperatorWithResult until one number is left. ShowResult then writes the answer to the
' tape and labels, empties the pending text and stores the answer and expression in fields that
' later input reuses. The operator buttons and the %Of action write their operator with a space on
' each side, and the evaluator finds operators by splitting on those spaces. The form also hides
' itself to the tray through WndProc and showhide, reads its look from IniSettings, and saves the
' tape to a file.
Imports System.Text.RegularExpressions

Namespace Calculator
''' <summary>
''' NegateCurrentEntry, Backspace and PasteFromClipboard rely on DisplayTextBox ending with exactly
''' the pending KeyMonitorTextBox text: they cut the tape at its length minus the pending length and
''' rewrite that tail. The input handlers change both boxes by the same text to keep this true.
''' </summary>
Public Class CalculatorForm

    ''' <summary>
    ''' The last answer and the last expression typed, both set in ShowResult.
    ''' </summary>
    Dim lastResult As String
    Dim lastExpression As String
    ''' <summary>
    ''' Path of the last save. It is Nothing until a file is chosen, which VB compares as equal to
    ''' "", so Save prompts until then and afterwards overwrites the same file without asking.
    ''' </summary>
    Dim file As String
    ''' <summary>
    ''' WndProc compares incoming messages with WM_SYSCOMMAND, and their WParam with the SC_MINIMIZE
    ''' and SC_RESTORE command codes.
    ''' </summary>
    Const WM_SYSCOMMAND As Integer = 274
    Const SC_MINIMIZE As Integer = 61472
    Const SC_RESTORE As Integer = 61728
    Const SC_RESTORED As Integer = 131072

    ''' <summary>
    ''' Evaluates the pending expression and moves it to the tape, but only once it holds a bracket
    ''' or an operator and is not still waiting for an operand. A bare number such as "12" is left
    ''' as typed.
    ''' </summary>
    Private Sub EqualButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EqualButton.Click
        Try
            Dim spacepos, bracketcount As Integer
            Dim startingstring, answer As String
            ' The untouched text is kept for ShowResult, because EvaluateExpression rewrites
            ' answer in place.
            startingstring = Me.KeyMonitorTextBox.Text
            answer = Me.KeyMonitorTextBox.Text
            ' LastIndexOfToken returns 0 when there is no space, so spacepos <= 0 together with no
            ' brackets means a single number with nothing to compute.
            spacepos = LastIndexOfToken(answer, " ")
            bracketcount = CountOccurrences(answer, "(") + CountOccurrences(answer, ")")
            If bracketcount = 0 AndAlso spacepos <= 0 Then
                Exit Sub
            End If
            ' Text such as "3 + " or "3 * (" still needs an operand, so = does nothing here rather
            ' than raise an error.
            If EndsWithOperator(Me.KeyMonitorTextBox.Text) Then
                Exit Sub
            End If
            EvaluateExpression(answer)
            ShowResult(answer, startingstring)
        Catch expt As Exception
            ' Errors raised by the evaluator, such as unmatched brackets or an unknown operator,
            ' arrive here and are shown as message boxes. An exception with an empty message is
            ' dropped silently.
            If expt.Message <> "" Then
                MsgBox(expt.Message)
            End If
        Finally
            ' Focus returns to KeyMonitorTextBox even after an early exit, so its KeyDown and
            ' KeyPress handlers keep receiving typed keys.
            Me.KeyMonitorTextBox.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Works on expression in place; callers read the answer from expression, not from the
    ''' return value. Loops while a space appears after position 0, since operators are always
    ''' written with a space on each side.
    ''' </summary>
    Public Function EvaluateExpression(ByRef expression As String) As Double
        ' Example "2 * (3 + 4)": the bracket pass turns it into "2 * 7". The next pass finds no
        ' brackets and reduces that to "14", which has no space after position 0 and so ends the
        ' loop.
        While expression.IndexOf(" ") > 0
            Dim closecount, opencount, innerstart, closepos As Integer
            Dim newexpression, cutstring, fulltext As String
            opencount = CountOccurrences(expression, "(")
            closecount = CountOccurrences(expression, ")")
            If opencount > 0 Then
                ' Only the counts are compared, so the error below is raised whenever opening and
                ' closing brackets differ in number.
                If opencount = closecount Then
                    'Work from the innermost bracket outwards until no brackets are left.
                    While opencount > 0
                        ' fulltext keeps the whole expression while expression is cut down to the
                        ' inner group.
                        fulltext = expression
                        ' The first ")" closes an innermost group, because no other bracket can
                        ' sit between it and the last "(" before it. Example "2 * (3 + 4)":
                        ' closepos is 10 and the text before it is "2 * (3 + 4". The last "(" is
                        ' at 4, so innerstart is 5 and the group is "3 + 4".
                        closepos = expression.IndexOf(")")
                        expression = expression.Substring(0, closepos)
                        innerstart = LastIndexOfToken(expression, "(") + 1
                        expression = expression.Substring(innerstart, expression.Length - innerstart)
                        ReduceOperators(expression)
                        ' Left(fulltext, innerstart - 1) keeps everything before the "(" and drops
                        ' the bracket itself, and cutstring drops the ")". The reduced group
                        ' therefore replaces the whole bracket pair: "2 * " & "7" & "" gives "2 *
                        ' 7".
                        newexpression = Microsoft.VisualBasic.Left(fulltext, innerstart - 1) & expression
                        cutstring = fulltext.Substring(closepos + 1, Len(fulltext) - (closepos + 1))
                        expression = newexpression & cutstring
                        ' Each pass removes one "(" and one ")", so recounting the opening
                        ' brackets alone is enough to end the inner loop.
                        opencount = CountOccurrences(expression, "(")
                    End While
                Else
                    ' Err.Raise throws an exception that the calling handler's Catch shows as a
                    ' message box. Because callers pass a local copy, the pending text stays as
                    ' typed.
                    Err.Raise(1, , "You need matching ()")
                End If
            Else
                ' With no brackets, one ReduceOperators call reduces every operator, so the outer
                ' loop ends after it.
                ReduceOperators(expression)
            End If
        End While
    End Function

    Public Function ZeroValue(ByRef value As String) As Double
    End Function

    Public Function ZeroResult(ByRef value As String) As Double
    End Function

    Public Function ZeroAmount(ByRef value As String) As Double
    End Function

    ''' <summary>
    ''' Called only by ReplaceOperatorWithResult, with the tokens left and right of the operator and
    ''' the operator itself.
    ''' </summary>
    Public Function ApplyOperator(ByRef leftvalue As String, ByRef rightvalue As String, ByRef operatortoken As String) As Double
        Select Case operatortoken
            Case "^"
                ' CDbl reads operand text with the current culture, which CalculatorForm_Load sets to
                ' the invariant one. An operator not listed returns 0.
                Return CDbl(leftvalue) ^ CDbl(rightvalue)
            Case "*"
                Return CDbl(leftvalue) * CDbl(rightvalue)
            Case "/"
                ' A zero divisor yields 0 instead of an error or infinity.
                If CDbl(rightvalue) = 0 Then
                    Return 0
                Else
                    Return CDbl(leftvalue) / CDbl(rightvalue)
                End If
            Case "+"
                Return CDbl(leftvalue) + CDbl(rightvalue)
            Case "-"
                Return CDbl(leftvalue) - CDbl(rightvalue)
            Case "%Of"
                ' The left operand is the percentage of the right: "50 %Of 8" gives 0.5 * 8 = 4.
                Return (CDbl(leftvalue) / 100) * CDbl(rightvalue)
        End Select
    End Function

    ''' <summary>
    ''' token is compared with one character at a time, so a longer search string always counts 0.
    ''' </summary>
    Public Function CountOccurrences(ByRef eqstring As String, ByRef token As String) As Integer
        Dim count As Integer
        ' An empty eqstring skips the loop and returns 0.
        For index As Integer = 0 To eqstring.Length - 1
            If eqstring.Substring(index, 1) = token Then
                count = count + 1
            End If
        Next
        Return count
    End Function

    ''' <summary>
    ''' Replaces only the leftmost token equal to operatortoken, together with its two neighbours,
    ''' by their result. Tokens are split on single spaces, so a sign attached to a number such as
    ''' "-3" never matches "-". Example: "2 + 3 * 4" with "*" gives startpos 4 and lengthstr 5, so
    ''' "3 * 4" becomes "12" and the result is "2 + 12".
    ''' </summary>
    Public Function ReplaceOperatorWithResult(ByRef expression As String, ByRef operatortoken As String) As String
        Dim tokens As String()
        Dim replaced As Integer = 0
        Dim lengthstr, startpos As Integer
        Dim total As String = ""
        ' Splitting on single spaces keeps positions exact, since each token's length plus one
        ' separating space adds up to its place in expression. A doubled space only yields an
        ' empty token of length 0.
        tokens = expression.Split(New Char() {" "c})
        For r As Integer = 0 To tokens.GetUpperBound(0)
            ' After the first match replaced is 1, so later tokens neither match nor move
            ' startpos.
            If replaced = 0 Then
                If tokens(r) = operatortoken Then
                    ' The operator needs a token on each side; at either end of the array
                    ' tokens(r - 1) or tokens(r + 1) throws, and the caller's Catch shows the message.
                    ' total is a String, so the Double result is written back as current-culture
                    ' text, "." as the decimal point.
                    total = ApplyOperator(tokens(r - 1), tokens(r + 1), tokens(r))
                    replaced = 1
                    If operatortoken = "%Of" Then
                        ' The span covers both operands plus the operator and its two spaces: "
                        ' %Of " counts 3 + 2 = 5 and a one-character operator 1 + 2 = 3. Example:
                        ' "50 %Of 8" gives lengthstr 2 + 1 + 5 = 8, the whole text.
                        lengthstr = tokens(r - 1).Length + tokens(r + 1).Length + 5
                    Else
                        lengthstr = tokens(r - 1).Length + tokens(r + 1).Length + 3
                    End If
                    ' startpos has summed each earlier token's length plus one space; stepping
                    ' back over the left operand leaves it at that operand's start.
                    startpos = startpos - ((tokens(r - 1).Length) + 1)
                Else
                    startpos = (startpos + tokens(r).Length) + 1
                End If
            End If
        Next
        If startpos < 0 Then
            startpos = 0
        End If
        If expression.Length - startpos + lengthstr < 0 Then
            startpos = 0
            lengthstr = 0
        End If
        ' Joins the text before the left operand, the result, and the text after the right
        ' operand.
        Return expression.Substring(0, startpos) & total & expression.Substring(startpos + lengthstr, expression.Length - (startpos + lengthstr))

    End Function

    ''' <summary>
    ''' Operators are reduced by rank: every %Of, then ^, then * and / from the left, then + and -
    ''' from the left. So 8 / 2 * 2 gives 4 * 2 = 8, and 10 - 2 + 3 gives 8 + 3 = 11. Within one
    ''' operator the leftmost goes first, so 2 ^ 3 ^ 2 is 64. A token that no rank knows, such as the
    ''' % button's, raises an error instead of looping for ever.
    ''' </summary>
    Public Sub ReduceOperators(ByRef expression As String)
        ' Each pass replaces one operator and its operands with the result. The loop runs until
        ' one number, with no space after position 0, is left.
        While expression.IndexOf(" ") > 0
            ' "%Of" is found as a substring, while the other operators are found by single
            ' characters or by their spaced form.
            If expression.IndexOf("%Of") > 0 Then
                expression = ReplaceOperatorWithResult(expression, "%Of")
            ElseIf CountOccurrences(expression, "^") > 0 Then
                expression = ReplaceOperatorWithResult(expression, "^")
            ElseIf CountOccurrences(expression, "*") > 0 AndAlso (CountOccurrences(expression, "/") = 0 OrElse expression.IndexOf("*") < expression.IndexOf("/")) Then
                expression = ReplaceOperatorWithResult(expression, "*")
            ElseIf CountOccurrences(expression, "/") > 0 Then
                expression = ReplaceOperatorWithResult(expression, "/")
            ' + and - are matched as " + " and " - ", so the sign of "-3" or "1E+20" is no operator.
            ElseIf expression.IndexOf(" + ") > 0 AndAlso (expression.IndexOf(" - ") < 0 OrElse expression.IndexOf(" + ") < expression.IndexOf(" - ")) Then
                expression = ReplaceOperatorWithResult(expression, "+")
            ElseIf expression.IndexOf(" - ") > 0 Then
                expression = ReplaceOperatorWithResult(expression, "-")
            Else
                Err.Raise(1, , "Unknown operator")
            End If
        End While
    End Sub

    ''' <summary>
    ''' Scans the whole string and keeps the last match. It returns 0 when the token is absent, when
    ''' eqstring is empty, and when the only match is at index 0, so callers treat 0 as no match.
    ''' Example: "12 + 3" with " " gives 4.
    ''' </summary>
    Public Function LastIndexOfToken(ByVal eqstring As String, ByVal token As String) As Integer
        'eqstring = Equation string
        'token = the character to look for

        Dim index As Integer
        If eqstring <> "" Then
            For index = 0 To eqstring.Length - 1
                If eqstring.Substring(index, 1) = token Then
                    LastIndexOfToken = index
                End If

            Next
        End If
        Return LastIndexOfToken
    End Function

    ''' <summary>
    ''' KeyDown catches Enter and Backspace, and KeyPress the typed characters. Both route to the
    ''' shared ProcessKey methods, so keys behave like the matching button clicks.
    ''' </summary>
    Private Sub KeyMonitorTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeyMonitorTextBox.KeyDown
        ProcessKeyDown(e)
    End Sub

    Private Sub KeyMonitorTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyMonitorTextBox.KeyPress
        ProcessKeyPress(e)
    End Sub

    ''' <summary>
    ''' Setting Handled in this handler and in the KeyPress one below stops the tape from being
    ''' edited by typing; the keys act on the pending expression instead.
    ''' </summary>
    Private Sub DisplayTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DisplayTextBox.KeyDown
        e.Handled = True
        ProcessKeyDown(e)
    End Sub

    Private Sub DisplayTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DisplayTextBox.KeyPress
        ProcessKeyPress(e)
        e.Handled = True
    End Sub

    Public Sub ProcessKeyDown(ByVal e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                Me.EqualButton.PerformClick()
            Case Keys.Back
                Backspace()
        End Select
    End Sub

    ''' <summary>
    ''' Each character is routed through PerformClick, so typed input passes the same checks as the
    ''' matching button. Keys that have no button act directly on the pending text.
    ''' </summary>
    Public Sub ProcessKeyPress(ByVal e As KeyPressEventArgs)
        Select Case e.KeyChar
            Case "1"c
                Me.Digit1Button.PerformClick()
            Case "2"c
                Me.Digit2Button.PerformClick()
            Case "3"c
                Me.Digit3Button.PerformClick()
            Case "4"c
                Me.Digit4Button.PerformClick()
            Case "5"c
                Me.Digit5Button.PerformClick()
            Case "6"c
                Me.Digit6Button.PerformClick()
            Case "7"c
                Me.Digit7Button.PerformClick()
            Case "8"c
                Me.Digit8Button.PerformClick()
            Case "9"c
                Me.Digit9Button.PerformClick()
            Case "0"c
                Me.Digit0Button.PerformClick()
            Case "."c
                Me.DecimalButton.PerformClick()
            Case "c"c, "C"c
                Me.ClearButton.PerformClick()
            Case "+"c
                Me.AddButton.PerformClick()
            Case "-"c
                Me.SubtractButton.PerformClick()
            Case "*"c
                Me.MultiplyButton.PerformClick()
            Case "/"c
                Me.DivideButton.PerformClick()
            Case "="c
                Me.EqualButton.PerformClick()
            ' Q ends the program as File > Exit does.
            Case "q"c, "Q"c
                ExitApplication()
            Case "("c
                Me.OpenParenButton.PerformClick()
            Case ")"c
                Me.CloseParenButton.PerformClick()
            Case "^"c
                Me.RaiseButton.PerformClick()
            Case "a"c, "A"c
                ' True appends the last answer even when the pending text is not empty, for
                ' example after "2 + ".
                RestoreLastResult(True)
            Case "p"c, "P"c
                AppendLastExpression()
            Case "o"c, "O"c
                AppendPercentOf()
        End Select
    End Sub

    ''' <summary>
    ''' The digit is taken late-bound from the clicked button's text. After a closing bracket " * "
    ''' is inserted first, so "(2 + 3)" followed by 4 becomes "(2 + 3) * 4".
    ''' </summary>
    Private Sub DigitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Digit0Button.Click, Digit3Button.Click, Digit2Button.Click, Digit1Button.Click, Digit6Button.Click, Digit5Button.Click, Digit4Button.Click, Digit7Button.Click, Digit8Button.Click, Digit9Button.Click
        Try
            If Me.KeyMonitorTextBox.Text.Length > 0 Then

                If Microsoft.VisualBasic.Right(Me.KeyMonitorTextBox.Text, 1) = ")" Then
                    Me.KeyMonitorTextBox.AppendText(" * " & sender.text)
                    Me.DisplayTextBox.AppendText(" * " & sender.text)
                Else
                    Me.KeyMonitorTextBox.AppendText(sender.text)
                    Me.DisplayTextBox.AppendText(sender.text)
                End If
            Else
                Me.KeyMonitorTextBox.AppendText(sender.text)
                Me.DisplayTextBox.AppendText(sender.text)
            End If
        Catch ex As Exception
            If ex.Message <> "" Then
                MsgBox(ex.Message)
            End If
        Finally : Me.KeyMonitorTextBox.Focus()
        End Try
    End Sub

    Private Sub OperatorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RaiseButton.Click, MultiplyButton.Click, SubtractButton.Click, AddButton.Click, DivideButton.Click
        Try
            ' With empty pending text the last answer is brought back as the left operand, so
            ' pressing + after a result of 5 gives "5 + ".
            RestoreLastResult(False)
            If Me.KeyMonitorTextBox.Text <> "" Then
                ' Refuses a second operator in a row, such as + right after "3 * ".
                If Not EndsWithOperator(Me.KeyMonitorTextBox.Text) Then
                    ' The spaces on both sides are what ReplaceOperatorWithResult splits on and
                    ' what EndsWithOperator and Backspace look for.
                    Me.KeyMonitorTextBox.AppendText(" " & sender.text & " ")
                    Me.DisplayTextBox.AppendText(" " & sender.text & " ")
                End If
            End If
        Catch ex As Exception
            If ex.Message <> "" Then
                MsgBox(ex.Message)
            End If
        Finally
            Me.KeyMonitorTextBox.Focus()
        End Try
    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        ClearAll()
    End Sub

    Private Sub NegateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NegateButton.Click
        NegateCurrentEntry()
        ' ScrollDisplayToEnd keeps the changed tail of the tape in view.
        ScrollDisplayToEnd()
    End Sub

    Private Sub BackspacePictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackspacePictureBox.Click
        Backspace()
        ScrollDisplayToEnd()
    End Sub

    Private Sub DecimalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecimalButton.Click
        AppendDecimalPoint()
    End Sub

    Private Sub DisplayRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ScrollDisplayToEnd()
    End Sub

    Public Sub ScrollDisplayToEnd()
        ' A zero-length selection at the end moves the caret there, so ScrollToCaret brings the
        ' latest line into view.
        Me.DisplayTextBox.Select(Me.DisplayTextBox.Text.Length, 0)
        Me.DisplayTextBox.ScrollToCaret()
    End Sub

    Private Sub NewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMenuItem.Click
        ClearAll()
    End Sub

    Private Sub EditSelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSelectAllMenuItem.Click
        Me.DisplayTextBox.Select(0, Len(Me.DisplayTextBox.Text))
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        ExitApplication()
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        OptionsForm.Show()
        ' Opens OptionsForm with its fifth tab, index 4, selected.
        OptionsForm.MainTabs.SelectedIndex = 4
    End Sub

    Private Sub OptionsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsMenuItem.Click
        OptionsForm.Show()
    End Sub

    Private Sub EditCopyMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCopyMenuItem.Click
        CopyDisplayToClipboard()
    End Sub

    Private Sub SendToNotepadMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendToNotepadMenuItem.Click
        ' Waits up to a second for Notepad, so that its window is up and takes the keys.
        Shell("notepad", AppWinStyle.NormalFocus, True, 1000)
        ' The pattern wraps each character that SendKeys treats specially in braces, so it is
        ' typed literally: "2 + (3)" is sent as "2 {+} {(}3{)}". TrimEnd drops the trailing line
        ' break that ShowResult leaves.
        SendKeys.Send(Regex.Replace(Me.DisplayTextBox.Text.TrimEnd(), "[+^%~(){}\[\]]", "{$0}"))
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' The first Save asks for a path, and later ones reuse it.
        If file = "" Then
            PromptAndSave()
        Else
            SaveToPath(file)
        End If
    End Sub

    Private Sub SaveAsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsMenuItem.Click
        PromptAndSave()
    End Sub

    Private Sub ReciprocalMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReciprocalMenuItem.Click
        Reciprocal()
    End Sub

    Private Sub PercentOfMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PercentOfMenuItem.Click
        RestoreLastResult(False)
        AppendPercentOf()
    End Sub

    Private Sub SqrtMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SqrtMenuItem.Click
        SquareRoot()
    End Sub

    ''' <summary>
    ''' Replaces the pending expression, or the last answer when nothing is pending, by its
    ''' reciprocal. For example "4" gives "0.25", shown with the original text as the question.
    ''' </summary>
    Public Sub Reciprocal()
        Try
            RestoreLastResult(False)

            If Me.KeyMonitorTextBox.Text <> "" Then
                Dim question As String = Me.KeyMonitorTextBox.Text
                Dim answer As String = Me.KeyMonitorTextBox.Text
                If Not EndsWithOperator(answer) Then
                    EvaluateExpression(answer)
                    ' answer is still text here; the comparison and the division convert it to
                    ' Double and back, with the culture set at load. A zero value shows a message
                    ' and leaves the pending text in place.
                    If answer = 0 Then
                        MsgBox("Input is 0, it needs to be anything but 0")
                        Exit Sub
                    End If
                    answer = 1 / answer
                    ShowResult(answer, question)
                End If
            End If
        Catch exp As Exception
            If exp.Message <> "" Then
                MsgBox(exp.Message)
            End If
        Finally : Me.KeyMonitorTextBox.Focus()
        End Try

    End Sub


    ''' <summary>
    ''' Works like Reciprocal but uses Math.Sqrt: "2 * 8" evaluates to "16" and shows "4". A
    ''' negative value is refused with a message before Math.Sqrt would return NaN.
    ''' </summary>
    Public Sub SquareRoot()
        Try
            RestoreLastResult(False)
            If Me.KeyMonitorTextBox.Text <> "" Then
                Dim startingstring As String = Me.KeyMonitorTextBox.Text
                Dim answer As String = Me.KeyMonitorTextBox.Text
                If Not EndsWithOperator(answer) Then
                    EvaluateExpression(answer)
                    If answer < 0 Then
                        MsgBox("Input is negative, it needs to be positive")
                        Exit Sub
                    End If
                    answer = Math.Sqrt(answer)
                    ShowResult(answer, startingstring)
                End If
            End If
        Catch exp As Exception
            If exp.Message <> "" Then
                MsgBox(exp.Message)
            End If
        Finally
            Me.KeyMonitorTextBox.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Reports whether the text still awaits an operand, so callers add no operator, bracket or
    ''' answer after it. Endings with a trailing space are spaced operators, "f " being the end of "
    ''' %Of ". The endings " -", "-.", " .", or a last "-", "." or "(" mark a sign, a point or a
    ''' bracket typed with no digits yet. "3 + " gives True, "3 + 4" gives False, and an empty
    ''' string gives False.
    ''' </summary>
    Public Function EndsWithOperator(ByVal input As String) As Boolean
        Dim ending As String = Microsoft.VisualBasic.Right(input, 2)
        Select Case ending
            Case "- ", "+ ", "/ ", "* ", " -", " .", "-.", "f ", "^ "
                Return True
        End Select
        ending = Microsoft.VisualBasic.Right(ending, 1)
        Select Case ending
            Case "(", "-", "."
                Return True
        End Select
        Return False
    End Function

    Public Sub ClearAll()
        'Clears the textboxes
        Me.KeyMonitorTextBox.Text = ""
        Me.DisplayTextBox.Text = ""
        ' lastResult becomes "" rather than Nothing, and lastExpression is kept, so P still
        ' reinserts the previous expression after a clear.
        lastResult = ""
        Me.KeyMonitorTextBox.Focus()

    End Sub

    ''' <summary>
    ''' Toggles the minus sign of the last entry, which is the text after the last space, or the
    ''' whole text when there is none. A bracketed entry gets the sign just inside its "(".
    ''' Examples: "12 + 5" becomes "12 + -5" and back, "12 + (3" becomes "12 + (-3", and "7" becomes
    ''' "-7".
    ''' </summary>
    Public Sub NegateCurrentEntry()
        Dim textlen As Integer
        Dim eqlen As Integer
        Dim eqtext As String = Me.KeyMonitorTextBox.Text
        Dim spacepos As Integer = LastIndexOfToken(eqtext, " ")
        textlen = Len(Me.KeyMonitorTextBox.Text)
        eqlen = Len(Me.DisplayTextBox.Text)
        Dim ssubstr As String
        Dim bracketpos As Integer
        ' 0 from LastIndexOfToken means no space, so the whole text is one entry.
        If spacepos = 0 Then
            If CountOccurrences(eqtext, "(") > 0 Then
                If eqtext.Length >= 2 AndAlso eqtext.Substring(0, 2) = "(-" Then
                    eqtext = "(" & Microsoft.VisualBasic.Right(eqtext, eqtext.Length - 2)
                Else
                    eqtext = "(-" & Microsoft.VisualBasic.Right(eqtext, eqtext.Length - 1)
                End If
            ElseIf Microsoft.VisualBasic.Left(eqtext, 1) = "-" Then
                eqtext = Microsoft.VisualBasic.Right(eqtext, textlen - 1)
            Else
                eqtext = "-" & eqtext
            End If
        Else
            ssubstr = eqtext.Substring(spacepos + 1, textlen - spacepos - 1)
            If CountOccurrences(ssubstr, "(") > 0 Then
                bracketpos = ssubstr.IndexOf("(")
                ' An existing "(-" is cut to "(" by skipping the "-" after the bracket; otherwise
                ' "-" is inserted right after the bracket.
                If ssubstr.Length > bracketpos + 1 AndAlso ssubstr.Substring(bracketpos + 1, 1) = "-" Then
                    eqtext = Microsoft.VisualBasic.Left(eqtext, spacepos + 1) & "(" & ssubstr.Substring(bracketpos + 2, (ssubstr.Length - (bracketpos + 2)))
                Else
                    eqtext = Microsoft.VisualBasic.Left(eqtext, spacepos + 1) & "(-" & ssubstr.Substring(bracketpos + 1, (ssubstr.Length - (bracketpos + 1)))
                End If
            ElseIf Microsoft.VisualBasic.Left(ssubstr, 1) = "-" Then
                eqtext = Microsoft.VisualBasic.Left(eqtext, spacepos + 1) & Microsoft.VisualBasic.Right(ssubstr, ssubstr.Length - 1)
            Else
                eqtext = Microsoft.VisualBasic.Left(eqtext, spacepos + 1) & "-" & ssubstr
            End If

        End If
        Me.KeyMonitorTextBox.Text = eqtext
        ' eqlen - textlen is where the pending text starts on the tape, so only that tail is
        ' swapped for the new text.
        Me.DisplayTextBox.Text = Microsoft.VisualBasic.Left(Me.DisplayTextBox.Text, eqlen - textlen) & eqtext
        Me.KeyMonitorTextBox.Focus()

    End Sub

    ''' <summary>
    ''' Adds ")" only when several conditions hold: there are more "(" than ")", the text after the
    ''' last "(" is not empty and contains a space (at least one operator), and the text is not
    ''' still waiting for an operand. Example: "(2" is refused, while "(2 + 3" becomes "(2 + 3)".
    ''' </summary>
    Private Sub CloseParenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseParenButton.Click
        Try
            Dim bracketed As String
            Dim eqtext As String
            Dim ppos As Integer
            eqtext = Me.KeyMonitorTextBox.Text
            ' ppos first holds the number of "(" and is reused below as the position of the last
            ' one.
            ppos = CountOccurrences(eqtext, "(")
            If ppos = 0 Then
                Exit Sub
            ElseIf ppos <= CountOccurrences(eqtext, ")") Then
                Exit Sub
            End If
            ppos = LastIndexOfToken(eqtext, "(")
            If ppos + 1 = eqtext.Length Then
                Exit Sub
            End If
            bracketed = eqtext.Substring(ppos + 1, (eqtext.Length - (ppos + 1)))
            If CountOccurrences(bracketed, " ") = 0 Then
                Exit Sub
            End If
            If EndsWithOperator(Me.KeyMonitorTextBox.Text) Then
                Exit Sub
            End If
            Me.KeyMonitorTextBox.AppendText(sender.text)
            Me.DisplayTextBox.AppendText(sender.text)
        Catch exp As Exception
            If exp.Message <> "" Then
                MsgBox(exp.Message)
            End If
        Finally : Me.KeyMonitorTextBox.Focus()
        End Try


    End Sub

    ''' <summary>
    ''' After a space the bracket is appended as it is. After a lone "-" sign, the sign moves inside
    ''' the bracket, so "3 + -" becomes "3 + (-". After anything else, such as a number or ")", " *
    ''' " is inserted first, so "5" becomes "5 * (". The bracket is refused right after "(", "(-" or
    ''' a point with no digits.
    ''' </summary>
    Private Sub OpenParenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenParenButton.Click
        Dim var As String = Me.KeyMonitorTextBox.Text
        If var.Length > 0 Then
            If Microsoft.VisualBasic.Right(var, 1) = "(" _
          Or Microsoft.VisualBasic.Right(var, 2) = "(-" Then
                Exit Sub
            ElseIf Microsoft.VisualBasic.Right(var, 2) = " ." _
              Or Microsoft.VisualBasic.Right(var, 2) = "-." Then
                Exit Sub
            ElseIf var = "." Then
                Exit Sub
            ElseIf Microsoft.VisualBasic.Right(var, 1) = " " Then
                Me.KeyMonitorTextBox.Text = var & sender.text
                Me.DisplayTextBox.AppendText(sender.text)
            ElseIf Microsoft.VisualBasic.Right(var, 1) = "-" Then
                ' Both the pending text and the tape drop their last character, the "-", and take
                ' the bracket followed by "-" in its place.
                Me.KeyMonitorTextBox.Text = Microsoft.VisualBasic.Left(var, (var.Length - 1)) & sender.text & "-"
                Me.DisplayTextBox.Text = Microsoft.VisualBasic.Left(Me.DisplayTextBox.Text, (Me.DisplayTextBox.Text.Length - 1)) & sender.text & "-"
            Else
                Me.KeyMonitorTextBox.Text = var & " * " & sender.text
                Me.DisplayTextBox.AppendText(" * " & sender.text)
            End If
        Else
            Me.KeyMonitorTextBox.Text = var & sender.text
            Me.DisplayTextBox.AppendText(sender.text)
        End If
        Me.KeyMonitorTextBox.Focus()

    End Sub

    ''' <summary>
    ''' Records a finished calculation: the answer goes on its own indented line of the tape, the
    ''' pending text is cleared, and the question and answer are kept for the P and A keys and for
    ''' RestoreLastResult.
    ''' </summary>
    Public Sub ShowResult(ByVal answer As String, ByVal question As String)
        Me.ResultLabel.Text = answer
        Me.TypedInValueLabel.Text = question
        Me.DisplayTextBox.AppendText(vbCrLf & "                              " & answer)
        Me.DisplayTextBox.AppendText(vbCrLf)
        lastExpression = question
        Me.KeyMonitorTextBox.Text = ""
        lastResult = answer
    End Sub

    ''' <summary>
    ''' With draw False, the last answer fills an empty pending text so operators and functions can
    ''' be applied to a result; before any result this does nothing. With draw True, from the A key,
    ''' the answer is appended to whatever is pending.
    ''' </summary>
    Public Sub RestoreLastResult(Optional ByVal draw As Boolean = False)
        If Me.KeyMonitorTextBox.Text = "" Then
            If Not draw Then
                If lastResult IsNot Nothing Then
                    Me.DisplayTextBox.AppendText(lastResult)
                    Me.KeyMonitorTextBox.Text = lastResult
                Else : Exit Sub
                End If
            End If
        End If
        If draw = True Then
            Me.DisplayTextBox.AppendText(lastResult)
            Me.KeyMonitorTextBox.AppendText(lastResult)
        End If
    End Sub

    ''' <summary>
    ''' Appends the previous expression's text, not its answer, so "2 + 3" can be reused. After ")"
    ''' a " * " is inserted first, as DigitButton_Click does.
    ''' </summary>
    Public Sub AppendLastExpression()
        If Microsoft.VisualBasic.Right(Me.KeyMonitorTextBox.Text, 1) = ")" Then
            Me.KeyMonitorTextBox.AppendText(" * " & lastExpression)
            Me.DisplayTextBox.AppendText(" * " & lastExpression)
        Else
            Me.KeyMonitorTextBox.AppendText(lastExpression)
            Me.DisplayTextBox.AppendText(lastExpression)
        End If
    End Sub

    ''' <summary>
    ''' Removes the last token from both boxes by the same count. A spaced operator ends in a space
    ''' and is cut whole: 5 characters for " %Of " and 3 for others such as " + ". Anything else
    ''' loses one character, and "12 + " becomes "12". Using the same count keeps the tape tail
    ''' equal to the pending text.
    ''' </summary>
    Public Sub Backspace()
        If Me.KeyMonitorTextBox.Text <> "" Then
            Dim textlen As Integer = Len(Me.KeyMonitorTextBox.Text)
            Dim displaylen As Integer = Len(Me.DisplayTextBox.Text)
            Dim eqstring As String = Me.KeyMonitorTextBox.Text
            If Microsoft.VisualBasic.Right(eqstring, 1) = " " Then
                If Microsoft.VisualBasic.Right(eqstring, 2) = "f " Then
                    Me.KeyMonitorTextBox.Text = Microsoft.VisualBasic.Left(Me.KeyMonitorTextBox.Text, textlen - 5)
                    Me.DisplayTextBox.Text = Microsoft.VisualBasic.Left(Me.DisplayTextBox.Text, displaylen - 5)
                Else
                    Me.KeyMonitorTextBox.Text = Microsoft.VisualBasic.Left(Me.KeyMonitorTextBox.Text, textlen - 3)
                    Me.DisplayTextBox.Text = Microsoft.VisualBasic.Left(Me.DisplayTextBox.Text, displaylen - 3)
                End If
            Else
                Me.KeyMonitorTextBox.Text = Microsoft.VisualBasic.Left(Me.KeyMonitorTextBox.Text, textlen - 1)
                Me.DisplayTextBox.Text = Microsoft.VisualBasic.Left(Me.DisplayTextBox.Text, displaylen - 1)
            End If
        End If
        Me.KeyMonitorTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Allows one "." per number. Without spaces the whole text is checked; otherwise only the part
    ''' from the last space on is checked. So "1.5 + 2" becomes "1.5 + 2." while "1.5" stays as it
    ''' is. A point is also refused right after ")".
    ''' </summary>
    Public Sub AppendDecimalPoint()
        Dim eqstring As String = Me.KeyMonitorTextBox.Text
        Dim spacecount, eqpos As Integer
        Dim substring As String
        spacecount = CountOccurrences(eqstring, " ")
        If spacecount = 0 Then
            If CountOccurrences(eqstring, ".") = 0 Then
                Me.KeyMonitorTextBox.AppendText(".")
                Me.DisplayTextBox.AppendText(".")
            End If
        Else
            eqpos = LastIndexOfToken(eqstring, " ")
            substring = eqstring.Substring(eqpos, eqstring.Length - eqpos)
            If CountOccurrences(substring, ".") = 0 AndAlso Microsoft.VisualBasic.Right(substring, 1) <> ")" Then
                Me.KeyMonitorTextBox.AppendText(".")
                Me.DisplayTextBox.AppendText(".")
            End If
        End If
        Me.KeyMonitorTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Appends " %Of " only after a complete operand: "50" becomes "50 %Of ", and "50 %Of 8" later
    ''' evaluates to 4.
    ''' </summary>
    Public Sub AppendPercentOf()
        Try
            If Not EndsWithOperator(Me.KeyMonitorTextBox.Text) AndAlso Me.KeyMonitorTextBox.Text <> "" Then
                Me.DisplayTextBox.AppendText(" %Of ")
                Me.KeyMonitorTextBox.AppendText(" %Of ")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.KeyMonitorTextBox.Focus()
        End Try
    End Sub

    Public Sub CopyDisplayToClipboard()
        ' Only the selected part of the tape is copied.
        Clipboard.SetDataObject(Me.DisplayTextBox.SelectedText)
    End Sub

    Public Sub PromptAndSave()
        ' file is set only when the dialog returns OK with a name, so a cancelled Save As keeps
        ' any earlier path.
        If Me.SaveDialog.ShowDialog() = DialogResult.OK AndAlso Me.SaveDialog.FileName <> "" Then
            file = Me.SaveDialog.FileName
            SaveToPath(file)
        End If
    End Sub

    Public Sub SaveToPath(ByVal path As String)
        ' False makes the write overwrite the file with the whole tape rather than append to it.
        My.Computer.FileSystem.WriteAllText(path, Me.DisplayTextBox.Text, False)
    End Sub

    Private Sub ExitTrayMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitTrayMenuItem.Click
        ExitApplication()
    End Sub

    Public Sub ExitApplication()
        ' End stops the program at once, without the form's normal closing, so the tray icon is
        ' hidden first.
        Me.TrayIcon.Visible = False
        End
    End Sub

    ''' <summary>
    ''' A minimize or restore command goes to showhide and never reaches MyBase.WndProc, so the
    ''' default minimize does not run.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef e As System.Windows.Forms.Message)
        If e.Msg = WM_SYSCOMMAND Then
            If e.WParam.ToInt32 = SC_MINIMIZE Then
                showhide()
                Exit Sub
            End If
        End If

        If e.Msg = WM_SYSCOMMAND Then
            If e.WParam.ToInt32 = SC_RESTORE Then
                showhide()
                Exit Sub
            End If
        End If
        ' Every other message, including the other system commands, gets the default handling.
        MyBase.WndProc(e)
    End Sub

    Private Sub ShowHideMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHideMenuItem.Click
        showhide()
    End Sub

    Private Sub TrayIcon_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayIcon.DoubleClick
        showhide()
    End Sub

    ''' <summary>
    ''' KeyMonitorTextBox.Visible serves as the shown/hidden flag. When hiding with the MinTray
    ''' setting, the form minimizes, leaves the taskbar and shows the tray icon. When showing, the
    ''' taskbar button returns and the icon is hidden again unless the TrayIcon setting keeps it.
    ''' Without MinTray only the window state changes.
    ''' </summary>
    Private Sub showhide()
        Dim OptionsSet As New IniSettings
        If KeyMonitorTextBox.Visible = True Then
            KeyMonitorTextBox.Visible = False
            If OptionsSet.ContainsSetting("MinTray") = True Then
                TrayIcon.Visible = True
                Me.WindowState = FormWindowState.Minimized
                Me.ShowInTaskbar = False
            Else : Me.WindowState = FormWindowState.Minimized
            End If

        Else
            If OptionsSet.ContainsSetting("MinTray") = True Then
                Me.ShowInTaskbar = True
                Me.WindowState = FormWindowState.Normal
                If Not OptionsSet.ContainsSetting("TrayIcon") Then TrayIcon.Visible = False
            Else : Me.WindowState = FormWindowState.Normal
            End If
            KeyMonitorTextBox.Visible = True
        End If
        Me.KeyMonitorTextBox.Focus()
    End Sub

    Private Sub CalculatorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Numbers are typed, evaluated and saved with "." as the decimal point, whatever the system's.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        ApplySettings()


    End Sub
    ''' <summary>
    ''' Each setting changes the form only when IniSettings contains it, so missing settings leave
    ''' the designer's values in place.
    ''' </summary>
    Public Sub ApplySettings()
        Dim OptionsSet As New IniSettings
        If OptionsSet.ContainsSetting("TopMost") Then Me.TopMost = True
        If OptionsSet.ContainsSetting("Backgroundcolor:") Then
            Me.DisplayTextBox.BackColor = OptionsSet.ReadColor("Backgroundcolor:")
        End If
        If OptionsSet.ContainsSetting("Textcolor:") Then
            Me.DisplayTextBox.ForeColor = OptionsSet.ReadColor("Textcolor:")
        End If
        If OptionsSet.ContainsSetting("TrayIcon") Then Me.TrayIcon.Visible = True
        If OptionsSet.ContainsSetting("Font:") Then
            Dim Fonttype As String = ""
            Dim Fontsize As String = ""
            OptionsSet.ReadFont(Fonttype, Fontsize)
            ' The size is converted with CInt and the current style is kept, so a fractional size
            ' is rounded to whole points.
            Me.DisplayTextBox.Font = New Font(Fonttype, CInt(Fontsize), Me.DisplayTextBox.Font.Style, GraphicsUnit.Point, CType(0, Byte))
        End If
        ' This runs after the font step because it rebuilds the font from the name and size that
        ' step set. The style is read as the integer value of the FontStyle flags.
        If OptionsSet.ContainsSetting("Fontstyle:") Then
            Dim FontStyle As String = ""
            OptionsSet.ReadFontStyle(FontStyle)
            Me.DisplayTextBox.Font = New Font(Me.DisplayTextBox.Font.Name, Me.DisplayTextBox.Font.Size, CType(CInt(FontStyle), System.Drawing.FontStyle), GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub

    ''' <summary>
    ''' Appends the button's text with a leading space only, and only when the pending text already
    ''' contains a space after position 0 and is not waiting for an operand.
    ''' </summary>
    Private Sub PercentButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PercentButton.Click
        If Not KeyMonitorTextBox.Text = "" Then
            If KeyMonitorTextBox.Text.IndexOf(" ") > 0 Then
                If Not EndsWithOperator(Me.KeyMonitorTextBox.Text) Then
                    Me.KeyMonitorTextBox.Text = Me.KeyMonitorTextBox.Text + " " & sender.text
                    Me.DisplayTextBox.Text = Me.DisplayTextBox.Text + " " & sender.text
                End If
            End If
        End If
        Me.KeyMonitorTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Appends the clipboard text as it stands, with no checks on tokens or spacing. When text is
    ''' pending, the tape tail at displaylen - textlen is replaced by the new pending text so the
    ''' two boxes stay aligned.
    ''' </summary>
    Public Sub PasteFromClipboard()
        Dim clipboarddata As System.Windows.Forms.IDataObject
        Dim displaylen, textlen As Integer
        clipboarddata = Clipboard.GetDataObject()
        displaylen = Me.DisplayTextBox.Text.Length
        textlen = Me.KeyMonitorTextBox.Text.Length
        With clipboarddata
            If .GetDataPresent(DataFormats.Text) Then
                If Me.KeyMonitorTextBox.Text = "" Then
                    Me.KeyMonitorTextBox.Text = CStr(.GetData(DataFormats.Text))
                    Me.DisplayTextBox.Text = Me.DisplayTextBox.Text & CStr(.GetData(DataFormats.Text))
                Else
                    Me.KeyMonitorTextBox.Text = Me.KeyMonitorTextBox.Text & CStr(.GetData(DataFormats.Text))
                    Me.DisplayTextBox.Text = Microsoft.VisualBasic.Left(Me.DisplayTextBox.Text, displaylen - textlen) & Me.KeyMonitorTextBox.Text
                End If
            End If
        End With
    End Sub

    Private Sub CopyContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyContextMenuItem.Click
        CopyDisplayToClipboard()
    End Sub

    Private Sub SelectAllContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllContextMenuItem.Click
        Me.DisplayTextBox.Select(0, Len(Me.DisplayTextBox.Text))
    End Sub

End Class
End Namespace
