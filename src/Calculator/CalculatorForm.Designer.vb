Namespace Calculator
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm))
        Me.RaiseButton = New System.Windows.Forms.Button
        Me.TextDisplayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearButton = New System.Windows.Forms.Button
        Me.MultiplyButton = New System.Windows.Forms.Button
        Me.SubtractButton = New System.Windows.Forms.Button
        Me.AddButton = New System.Windows.Forms.Button
        Me.NegateButton = New System.Windows.Forms.Button
        Me.DecimalButton = New System.Windows.Forms.Button
        Me.DivideButton = New System.Windows.Forms.Button
        Me.Digit0Button = New System.Windows.Forms.Button
        Me.Digit3Button = New System.Windows.Forms.Button
        Me.Digit2Button = New System.Windows.Forms.Button
        Me.Digit1Button = New System.Windows.Forms.Button
        Me.Digit6Button = New System.Windows.Forms.Button
        Me.Digit5Button = New System.Windows.Forms.Button
        Me.Digit4Button = New System.Windows.Forms.Button
        Me.Digit7Button = New System.Windows.Forms.Button
        Me.Digit8Button = New System.Windows.Forms.Button
        Me.Digit9Button = New System.Windows.Forms.Button
        Me.EqualButton = New System.Windows.Forms.Button
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SendToNotepadMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.EditCopyMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.EditSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FunctionsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.BasicMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SqrtMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReciprocalMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PercentOfMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenParenButton = New System.Windows.Forms.Button
        Me.CloseParenButton = New System.Windows.Forms.Button
        Me.PercentButton = New System.Windows.Forms.Button
        Me.BackspacePictureBox = New System.Windows.Forms.PictureBox
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TrayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowHideMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitTrayMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeyMonitorTextBox = New System.Windows.Forms.TextBox
        Me.OutputLabel = New System.Windows.Forms.Label
        Me.TypedInValueLabel = New System.Windows.Forms.Label
        Me.TypedInLabel = New System.Windows.Forms.Label
        Me.ResultLabel = New System.Windows.Forms.Label
        Me.DisplayTextBox = New System.Windows.Forms.RichTextBox
        Me.TextDisplayContextMenu.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        CType(Me.BackspacePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrayContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'RaiseButton
        '
        Me.RaiseButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.RaiseButton.ForeColor = System.Drawing.Color.Red
        Me.RaiseButton.Location = New System.Drawing.Point(168, 119)
        Me.RaiseButton.Name = "btnRaise"
        Me.RaiseButton.Size = New System.Drawing.Size(36, 27)
        Me.RaiseButton.TabIndex = 54
        Me.RaiseButton.Text = "^"
        Me.RaiseButton.UseVisualStyleBackColor = True
        '
        'TextDisplayContextMenu
        '
        Me.TextDisplayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyContextMenuItem, Me.PasteContextMenuItem, Me.ContextSeparator, Me.SelectAllContextMenuItem})
        Me.TextDisplayContextMenu.Name = "cmstxtDisplay"
        Me.TextDisplayContextMenu.Size = New System.Drawing.Size(153, 98)
        '
        'CopyContextMenuItem
        '
        Me.CopyContextMenuItem.Name = "CopyToolStripMenuItem1"
        Me.CopyContextMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CopyContextMenuItem.Text = "Copy"
        '
        'PasteContextMenuItem
        '
        Me.PasteContextMenuItem.Name = "PasteToolStripMenuItem1"
        Me.PasteContextMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.PasteContextMenuItem.Text = "Paste"
        Me.PasteContextMenuItem.Visible = False
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = "ToolStripMenuItem2"
        Me.ContextSeparator.Size = New System.Drawing.Size(125, 6)
        '
        'SelectAllContextMenuItem
        '
        Me.SelectAllContextMenuItem.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllContextMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SelectAllContextMenuItem.Text = "Select All"
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ClearButton.ForeColor = System.Drawing.Color.Red
        Me.ClearButton.Location = New System.Drawing.Point(210, 119)
        Me.ClearButton.Name = "btnclear"
        Me.ClearButton.Size = New System.Drawing.Size(36, 27)
        Me.ClearButton.TabIndex = 46
        Me.ClearButton.Text = "C"
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'MultiplyButton
        '
        Me.MultiplyButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.MultiplyButton.ForeColor = System.Drawing.Color.Red
        Me.MultiplyButton.Location = New System.Drawing.Point(126, 147)
        Me.MultiplyButton.Name = "btnmult"
        Me.MultiplyButton.Size = New System.Drawing.Size(36, 27)
        Me.MultiplyButton.TabIndex = 45
        Me.MultiplyButton.Text = "*"
        Me.MultiplyButton.UseVisualStyleBackColor = True
        '
        'SubtractButton
        '
        Me.SubtractButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.SubtractButton.ForeColor = System.Drawing.Color.Red
        Me.SubtractButton.Location = New System.Drawing.Point(126, 175)
        Me.SubtractButton.Name = "btnsub"
        Me.SubtractButton.Size = New System.Drawing.Size(36, 27)
        Me.SubtractButton.TabIndex = 44
        Me.SubtractButton.Text = "-"
        Me.SubtractButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AddButton.ForeColor = System.Drawing.Color.Red
        Me.AddButton.Location = New System.Drawing.Point(126, 203)
        Me.AddButton.Name = "btnadd"
        Me.AddButton.Size = New System.Drawing.Size(36, 27)
        Me.AddButton.TabIndex = 43
        Me.AddButton.Text = "+"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'NegateButton
        '
        Me.NegateButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.NegateButton.Location = New System.Drawing.Point(42, 203)
        Me.NegateButton.Name = "btnnegpos"
        Me.NegateButton.Size = New System.Drawing.Size(36, 27)
        Me.NegateButton.TabIndex = 42
        Me.NegateButton.Text = "-/+"
        Me.NegateButton.UseVisualStyleBackColor = True
        '
        'DecimalButton
        '
        Me.DecimalButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.DecimalButton.Location = New System.Drawing.Point(84, 203)
        Me.DecimalButton.Name = "btndecimal"
        Me.DecimalButton.Size = New System.Drawing.Size(36, 27)
        Me.DecimalButton.TabIndex = 41
        Me.DecimalButton.Text = "."
        Me.DecimalButton.UseVisualStyleBackColor = True
        '
        'DivideButton
        '
        Me.DivideButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.DivideButton.ForeColor = System.Drawing.Color.Red
        Me.DivideButton.Location = New System.Drawing.Point(126, 119)
        Me.DivideButton.Name = "btndivide"
        Me.DivideButton.Size = New System.Drawing.Size(36, 27)
        Me.DivideButton.TabIndex = 40
        Me.DivideButton.Text = "/"
        Me.DivideButton.UseVisualStyleBackColor = True
        '
        'Digit0Button
        '
        Me.Digit0Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit0Button.Location = New System.Drawing.Point(0, 203)
        Me.Digit0Button.Name = "btn0"
        Me.Digit0Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit0Button.TabIndex = 39
        Me.Digit0Button.Text = "0"
        Me.Digit0Button.UseVisualStyleBackColor = True
        '
        'Digit3Button
        '
        Me.Digit3Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit3Button.Location = New System.Drawing.Point(84, 175)
        Me.Digit3Button.Name = "btn3"
        Me.Digit3Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit3Button.TabIndex = 38
        Me.Digit3Button.Text = "3"
        Me.Digit3Button.UseVisualStyleBackColor = True
        '
        'Digit2Button
        '
        Me.Digit2Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit2Button.Location = New System.Drawing.Point(42, 175)
        Me.Digit2Button.Name = "btn2"
        Me.Digit2Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit2Button.TabIndex = 36
        Me.Digit2Button.Text = "2"
        Me.Digit2Button.UseVisualStyleBackColor = True
        '
        'Digit1Button
        '
        Me.Digit1Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit1Button.Location = New System.Drawing.Point(0, 175)
        Me.Digit1Button.Name = "btn1"
        Me.Digit1Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit1Button.TabIndex = 35
        Me.Digit1Button.Text = "1"
        Me.Digit1Button.UseVisualStyleBackColor = True
        '
        'Digit6Button
        '
        Me.Digit6Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit6Button.Location = New System.Drawing.Point(84, 147)
        Me.Digit6Button.Name = "btn6"
        Me.Digit6Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit6Button.TabIndex = 34
        Me.Digit6Button.Text = "6"
        Me.Digit6Button.UseVisualStyleBackColor = True
        '
        'Digit5Button
        '
        Me.Digit5Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit5Button.Location = New System.Drawing.Point(42, 147)
        Me.Digit5Button.Name = "btn5"
        Me.Digit5Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit5Button.TabIndex = 33
        Me.Digit5Button.Text = "5"
        Me.Digit5Button.UseVisualStyleBackColor = True
        '
        'Digit4Button
        '
        Me.Digit4Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit4Button.Location = New System.Drawing.Point(0, 147)
        Me.Digit4Button.Name = "btn4"
        Me.Digit4Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit4Button.TabIndex = 32
        Me.Digit4Button.Text = "4"
        Me.Digit4Button.UseVisualStyleBackColor = True
        '
        'Digit7Button
        '
        Me.Digit7Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit7Button.Location = New System.Drawing.Point(0, 119)
        Me.Digit7Button.Name = "btn7"
        Me.Digit7Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit7Button.TabIndex = 31
        Me.Digit7Button.Text = "7"
        Me.Digit7Button.UseVisualStyleBackColor = True
        '
        'Digit8Button
        '
        Me.Digit8Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit8Button.Location = New System.Drawing.Point(42, 119)
        Me.Digit8Button.Name = "btn8"
        Me.Digit8Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit8Button.TabIndex = 30
        Me.Digit8Button.Text = "8"
        Me.Digit8Button.UseVisualStyleBackColor = True
        '
        'Digit9Button
        '
        Me.Digit9Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Digit9Button.Location = New System.Drawing.Point(84, 119)
        Me.Digit9Button.Name = "btn9"
        Me.Digit9Button.Size = New System.Drawing.Size(36, 27)
        Me.Digit9Button.TabIndex = 29
        Me.Digit9Button.Text = "9"
        Me.Digit9Button.UseVisualStyleBackColor = True
        '
        'EqualButton
        '
        Me.EqualButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EqualButton.ForeColor = System.Drawing.Color.Red
        Me.EqualButton.Location = New System.Drawing.Point(168, 203)
        Me.EqualButton.Name = "btnequal"
        Me.EqualButton.Size = New System.Drawing.Size(36, 27)
        Me.EqualButton.TabIndex = 37
        Me.EqualButton.Text = "="
        Me.EqualButton.UseVisualStyleBackColor = True
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.FunctionsMenu, Me.ToolsMenu, Me.HelpMenu})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MenuStrip1"
        Me.MainMenu.Size = New System.Drawing.Size(247, 24)
        Me.MainMenu.TabIndex = 52
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.FileSeparator1, Me.SaveMenuItem, Me.SaveAsMenuItem, Me.FileSeparator2, Me.SendToNotepadMenuItem, Me.FileSeparator3, Me.ExitMenuItem})
        Me.FileMenu.Name = "FileToolStripMenuItem1"
        Me.FileMenu.Size = New System.Drawing.Size(35, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NewMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewMenuItem.Name = "NewToolStripMenuItem1"
        Me.NewMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.NewMenuItem.Text = "&New"
        '
        'FileSeparator1
        '
        Me.FileSeparator1.Name = "toolStripSeparator3"
        Me.FileSeparator1.Size = New System.Drawing.Size(163, 6)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SaveMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveMenuItem.Name = "SaveToolStripMenuItem1"
        Me.SaveMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SaveMenuItem.Text = "&Save"
        '
        'SaveAsMenuItem
        '
        Me.SaveAsMenuItem.Name = "SaveAsToolStripMenuItem1"
        Me.SaveAsMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SaveAsMenuItem.Text = "Save &As"
        '
        'FileSeparator2
        '
        Me.FileSeparator2.Name = "toolStripSeparator4"
        Me.FileSeparator2.Size = New System.Drawing.Size(163, 6)
        '
        'SendToNotepadMenuItem
        '
        Me.SendToNotepadMenuItem.Name = "SendToNotepad"
        Me.SendToNotepadMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SendToNotepadMenuItem.Text = "Send to Notepad"
        '
        'FileSeparator3
        '
        Me.FileSeparator3.Name = "toolStripSeparator6"
        Me.FileSeparator3.Size = New System.Drawing.Size(163, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitToolStripMenuItem1"
        Me.ExitMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ExitMenuItem.Text = "E&xit"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditCopyMenuItem, Me.EditSeparator, Me.EditSelectAllMenuItem})
        Me.EditMenu.Name = "EditToolStripMenuItem1"
        Me.EditMenu.Size = New System.Drawing.Size(37, 20)
        Me.EditMenu.Text = "&Edit"
        '
        'EditCopyMenuItem
        '
        Me.EditCopyMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.EditCopyMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditCopyMenuItem.Name = "CopyToolStripMenuItem2"
        Me.EditCopyMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.EditCopyMenuItem.Text = "&Copy"
        '
        'EditSeparator
        '
        Me.EditSeparator.Name = "toolStripSeparator9"
        Me.EditSeparator.Size = New System.Drawing.Size(125, 6)
        '
        'EditSelectAllMenuItem
        '
        Me.EditSelectAllMenuItem.Name = "SelectAllToolStripMenuItem2"
        Me.EditSelectAllMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.EditSelectAllMenuItem.Text = "Select &All"
        '
        'FunctionsMenu
        '
        Me.FunctionsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BasicMenu})
        Me.FunctionsMenu.Name = "ToolStripMenuItem1"
        Me.FunctionsMenu.Size = New System.Drawing.Size(65, 20)
        Me.FunctionsMenu.Text = "Functions"
        '
        'BasicMenu
        '
        Me.BasicMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SqrtMenuItem, Me.ReciprocalMenuItem, Me.PercentOfMenuItem})
        Me.BasicMenu.Name = "Basicmenu"
        Me.BasicMenu.Size = New System.Drawing.Size(109, 22)
        Me.BasicMenu.Text = "Basic"
        '
        'SqrtMenuItem
        '
        Me.SqrtMenuItem.Name = "tsSqrt"
        Me.SqrtMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.SqrtMenuItem.Text = "Sqrt"
        '
        'ReciprocalMenuItem
        '
        Me.ReciprocalMenuItem.Name = "ts1overX"
        Me.ReciprocalMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.ReciprocalMenuItem.Text = "1/x"
        '
        'PercentOfMenuItem
        '
        Me.PercentOfMenuItem.Name = "tsPercentOf"
        Me.PercentOfMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.PercentOfMenuItem.Text = "%Of"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenuItem})
        Me.ToolsMenu.Name = "ToolsToolStripMenuItem1"
        Me.ToolsMenu.Size = New System.Drawing.Size(44, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Name = "OptionsToolStripMenuItem1"
        Me.OptionsMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.OptionsMenuItem.Text = "&Options"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMenuItem})
        Me.HelpMenu.Name = "HelpToolStripMenuItem1"
        Me.HelpMenu.Size = New System.Drawing.Size(40, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutToolStripMenuItem1"
        Me.AboutMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.AboutMenuItem.Text = "&About..."
        '
        'OpenParenButton
        '
        Me.OpenParenButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.OpenParenButton.ForeColor = System.Drawing.Color.Red
        Me.OpenParenButton.Location = New System.Drawing.Point(168, 147)
        Me.OpenParenButton.Name = "btnstartParan"
        Me.OpenParenButton.Size = New System.Drawing.Size(15, 27)
        Me.OpenParenButton.TabIndex = 56
        Me.OpenParenButton.Text = "("
        Me.OpenParenButton.UseVisualStyleBackColor = True
        '
        'CloseParenButton
        '
        Me.CloseParenButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CloseParenButton.ForeColor = System.Drawing.Color.Red
        Me.CloseParenButton.Location = New System.Drawing.Point(189, 147)
        Me.CloseParenButton.Name = "btnEndParan"
        Me.CloseParenButton.Size = New System.Drawing.Size(15, 27)
        Me.CloseParenButton.TabIndex = 57
        Me.CloseParenButton.Text = ")"
        Me.CloseParenButton.UseVisualStyleBackColor = True
        '
        'PercentButton
        '
        Me.PercentButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PercentButton.ForeColor = System.Drawing.Color.Red
        Me.PercentButton.Location = New System.Drawing.Point(209, 175)
        Me.PercentButton.Name = "Button1"
        Me.PercentButton.Size = New System.Drawing.Size(36, 27)
        Me.PercentButton.TabIndex = 58
        Me.PercentButton.Text = "%"
        Me.PercentButton.UseVisualStyleBackColor = True
        Me.PercentButton.Visible = False
        '
        'BackspacePictureBox
        '
        Me.BackspacePictureBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BackspacePictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.BackspacePictureBox.Location = New System.Drawing.Point(210, 147)
        Me.BackspacePictureBox.Name = "PictureBox1"
        Me.BackspacePictureBox.Size = New System.Drawing.Size(35, 23)
        Me.BackspacePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BackspacePictureBox.TabIndex = 59
        Me.BackspacePictureBox.TabStop = False
        '
        'SaveDialog
        '
        Me.SaveDialog.CheckPathExists = False
        Me.SaveDialog.DefaultExt = "txt"
        Me.SaveDialog.Filter = "Text File (*.txt)| *.txt| All Files (*.*)| *.*"
        Me.SaveDialog.RestoreDirectory = True
        Me.SaveDialog.Title = "Save"
        '
        'TrayIcon
        '
        Me.TrayIcon.ContextMenuStrip = Me.TrayContextMenu
        Me.TrayIcon.Icon = CType(resources.GetObject("SysIcon.Icon"), System.Drawing.Icon)
        '
        'TrayContextMenu
        '
        Me.TrayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHideMenuItem, Me.ExitTrayMenuItem})
        Me.TrayContextMenu.Name = "cmSysicon"
        Me.TrayContextMenu.Size = New System.Drawing.Size(137, 48)
        '
        'ShowHideMenuItem
        '
        Me.ShowHideMenuItem.Name = "ShowHideToolStripMenuItem"
        Me.ShowHideMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ShowHideMenuItem.Text = "Show/Hide"
        '
        'ExitTrayMenuItem
        '
        Me.ExitTrayMenuItem.Name = "ToolStripMenuItem4"
        Me.ExitTrayMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ExitTrayMenuItem.Text = "Exit"
        '
        'KeyMonitorTextBox
        '
        Me.KeyMonitorTextBox.Location = New System.Drawing.Point(272, 73)
        Me.KeyMonitorTextBox.Name = "txtKeyMonitor"
        Me.KeyMonitorTextBox.ReadOnly = True
        Me.KeyMonitorTextBox.Size = New System.Drawing.Size(148, 20)
        Me.KeyMonitorTextBox.TabIndex = 0
        '
        'OutputLabel
        '
        Me.OutputLabel.AutoSize = True
        Me.OutputLabel.Location = New System.Drawing.Point(267, 57)
        Me.OutputLabel.Name = "Label2"
        Me.OutputLabel.Size = New System.Drawing.Size(42, 13)
        Me.OutputLabel.TabIndex = 6
        Me.OutputLabel.Text = "Output:"
        '
        'TypedInValueLabel
        '
        Me.TypedInValueLabel.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TypedInValueLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TypedInValueLabel.Location = New System.Drawing.Point(324, 33)
        Me.TypedInValueLabel.Name = "Typedin"
        Me.TypedInValueLabel.Size = New System.Drawing.Size(96, 13)
        Me.TypedInValueLabel.TabIndex = 8
        '
        'TypedInLabel
        '
        Me.TypedInLabel.AutoSize = True
        Me.TypedInLabel.Location = New System.Drawing.Point(267, 33)
        Me.TypedInLabel.Name = "Label1"
        Me.TypedInLabel.Size = New System.Drawing.Size(51, 13)
        Me.TypedInLabel.TabIndex = 5
        Me.TypedInLabel.Text = "Typed in:"
        '
        'ResultLabel
        '
        Me.ResultLabel.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ResultLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ResultLabel.Location = New System.Drawing.Point(324, 57)
        Me.ResultLabel.Name = "Output"
        Me.ResultLabel.Size = New System.Drawing.Size(96, 13)
        Me.ResultLabel.TabIndex = 9
        '
        'DisplayTextBox
        '
        Me.DisplayTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisplayTextBox.BackColor = System.Drawing.Color.White
        Me.DisplayTextBox.ContextMenuStrip = Me.TextDisplayContextMenu
        Me.DisplayTextBox.HideSelection = False
        Me.DisplayTextBox.Location = New System.Drawing.Point(-1, 24)
        Me.DisplayTextBox.Name = "txtDisplay"
        Me.DisplayTextBox.ReadOnly = True
        Me.DisplayTextBox.Size = New System.Drawing.Size(248, 94)
        Me.DisplayTextBox.TabIndex = 60
        Me.DisplayTextBox.Text = ""
        Me.DisplayTextBox.WordWrap = False
        '
        'CalculatorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(247, 229)
        Me.Controls.Add(Me.DisplayTextBox)
        Me.Controls.Add(Me.BackspacePictureBox)
        Me.Controls.Add(Me.PercentButton)
        Me.Controls.Add(Me.CloseParenButton)
        Me.Controls.Add(Me.OpenParenButton)
        Me.Controls.Add(Me.RaiseButton)
        Me.Controls.Add(Me.MultiplyButton)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.SubtractButton)
        Me.Controls.Add(Me.DivideButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.NegateButton)
        Me.Controls.Add(Me.DecimalButton)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.Digit0Button)
        Me.Controls.Add(Me.Digit3Button)
        Me.Controls.Add(Me.Digit2Button)
        Me.Controls.Add(Me.Digit1Button)
        Me.Controls.Add(Me.Digit6Button)
        Me.Controls.Add(Me.Digit5Button)
        Me.Controls.Add(Me.Digit4Button)
        Me.Controls.Add(Me.Digit7Button)
        Me.Controls.Add(Me.Digit8Button)
        Me.Controls.Add(Me.Digit9Button)
        Me.Controls.Add(Me.ResultLabel)
        Me.Controls.Add(Me.EqualButton)
        Me.Controls.Add(Me.TypedInLabel)
        Me.Controls.Add(Me.TypedInValueLabel)
        Me.Controls.Add(Me.OutputLabel)
        Me.Controls.Add(Me.KeyMonitorTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(255, 263)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Complete Calc"
        Me.TextDisplayContextMenu.ResumeLayout(False)
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        CType(Me.BackspacePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrayContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RaiseButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents MultiplyButton As System.Windows.Forms.Button
    Friend WithEvents SubtractButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents NegateButton As System.Windows.Forms.Button
    Friend WithEvents DecimalButton As System.Windows.Forms.Button
    Friend WithEvents DivideButton As System.Windows.Forms.Button
    Friend WithEvents Digit0Button As System.Windows.Forms.Button
    Friend WithEvents Digit3Button As System.Windows.Forms.Button
    Friend WithEvents Digit2Button As System.Windows.Forms.Button
    Friend WithEvents Digit1Button As System.Windows.Forms.Button
    Friend WithEvents Digit6Button As System.Windows.Forms.Button
    Friend WithEvents Digit5Button As System.Windows.Forms.Button
    Friend WithEvents Digit4Button As System.Windows.Forms.Button
    Friend WithEvents Digit7Button As System.Windows.Forms.Button
    Friend WithEvents Digit8Button As System.Windows.Forms.Button
    Friend WithEvents Digit9Button As System.Windows.Forms.Button
    Friend WithEvents EqualButton As System.Windows.Forms.Button
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents SpareMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpareMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpareMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpareMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpareMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenParenButton As System.Windows.Forms.Button
    Friend WithEvents CloseParenButton As System.Windows.Forms.Button
    Friend WithEvents SpareMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpareMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PercentButton As System.Windows.Forms.Button
    Friend WithEvents BackspacePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TextDisplayContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendToNotepadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FunctionsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BasicMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SqrtMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReciprocalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PercentOfMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyMonitorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OutputLabel As System.Windows.Forms.Label
    Friend WithEvents TypedInValueLabel As System.Windows.Forms.Label
    Friend WithEvents TypedInLabel As System.Windows.Forms.Label
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents DisplayTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents TrayContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowHideMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitTrayMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
