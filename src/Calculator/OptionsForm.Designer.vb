Namespace Calculator
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Me.MainTabs = New System.Windows.Forms.TabControl
        Me.SettingsTab = New System.Windows.Forms.TabPage
        Me.SettingsTabs = New System.Windows.Forms.TabControl
        Me.DisplayTab = New System.Windows.Forms.TabPage
        Me.DefaultColorsButton = New System.Windows.Forms.Button
        Me.FontLabel = New System.Windows.Forms.Label
        Me.DefaultFontButton = New System.Windows.Forms.Button
        Me.DisplaySettingsBox = New System.Windows.Forms.GroupBox
        Me.AutoScrollCheck = New System.Windows.Forms.CheckBox
        Me.WordWrapCheck = New System.Windows.Forms.CheckBox
        Me.BackColorLabel = New System.Windows.Forms.Label
        Me.BackColorSwatch = New System.Windows.Forms.PictureBox
        Me.TextColorLabel = New System.Windows.Forms.Label
        Me.TextColorSwatch = New System.Windows.Forms.PictureBox
        Me.DigitGroupingCheck = New System.Windows.Forms.CheckBox
        Me.ApplicationTab = New System.Windows.Forms.TabPage
        Me.ApplicationSettingsBox = New System.Windows.Forms.GroupBox
        Me.AutoSaveLogCheck = New System.Windows.Forms.CheckBox
        Me.SavePositionCheck = New System.Windows.Forms.CheckBox
        Me.SystemTab = New System.Windows.Forms.TabPage
        Me.CenterScreenButton = New System.Windows.Forms.Button
        Me.SystemSettingsBox = New System.Windows.Forms.GroupBox
        Me.TrayIconCheck = New System.Windows.Forms.CheckBox
        Me.MinimizeToTrayCheck = New System.Windows.Forms.CheckBox
        Me.KeepOnTopCheck = New System.Windows.Forms.CheckBox
        Me.StartWithWindowsCheck = New System.Windows.Forms.CheckBox
        Me.ReplaceWinCalcCheck = New System.Windows.Forms.CheckBox
        Me.SavePositioningCheck = New System.Windows.Forms.CheckBox
        Me.DefaultSizeButton = New System.Windows.Forms.Button
        Me.FormatAnswerTab = New System.Windows.Forms.TabPage
        Me.FormatSettingsBox = New System.Windows.Forms.GroupBox
        Me.DecimalLabel = New System.Windows.Forms.Label
        Me.TextFontLabel = New System.Windows.Forms.Label
        Me.TextColorCaptionLabel = New System.Windows.Forms.Label
        Me.CurrencyCheck = New System.Windows.Forms.CheckBox
        Me.FormatAnswerCheck = New System.Windows.Forms.CheckBox
        Me.OkButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.ChangeLogTab = New System.Windows.Forms.TabPage
        Me.ChangeLogList = New System.Windows.Forms.ListBox
        Me.HelpTab = New System.Windows.Forms.TabPage
        Me.HelpList = New System.Windows.Forms.ListBox
        Me.KeyPressTab = New System.Windows.Forms.TabPage
        Me.KeyPressList = New System.Windows.Forms.ListBox
        Me.AboutTab = New System.Windows.Forms.TabPage
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.WebsiteLink = New System.Windows.Forms.Label
        Me.WebsiteIntroLabel = New System.Windows.Forms.Label
        Me.CopyrightList = New System.Windows.Forms.ListBox
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.CreatedByLabel = New System.Windows.Forms.Label
        Me.AboutLogo = New System.Windows.Forms.PictureBox
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.MainTabs.SuspendLayout()
        Me.SettingsTab.SuspendLayout()
        Me.SettingsTabs.SuspendLayout()
        Me.DisplayTab.SuspendLayout()
        Me.DisplaySettingsBox.SuspendLayout()
        CType(Me.BackColorSwatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextColorSwatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ApplicationTab.SuspendLayout()
        Me.ApplicationSettingsBox.SuspendLayout()
        Me.SystemTab.SuspendLayout()
        Me.SystemSettingsBox.SuspendLayout()
        Me.FormatAnswerTab.SuspendLayout()
        Me.FormatSettingsBox.SuspendLayout()
        Me.ChangeLogTab.SuspendLayout()
        Me.HelpTab.SuspendLayout()
        Me.KeyPressTab.SuspendLayout()
        Me.AboutTab.SuspendLayout()
        CType(Me.AboutLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.SettingsTab)
        Me.MainTabs.Controls.Add(Me.ChangeLogTab)
        Me.MainTabs.Controls.Add(Me.HelpTab)
        Me.MainTabs.Controls.Add(Me.KeyPressTab)
        Me.MainTabs.Controls.Add(Me.AboutTab)
        Me.MainTabs.Location = New System.Drawing.Point(0, 1)
        Me.MainTabs.Name = "TabControl1"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(399, 178)
        Me.MainTabs.TabIndex = 0
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.SettingsTabs)
        Me.SettingsTab.Controls.Add(Me.OkButton)
        Me.SettingsTab.Controls.Add(Me.CancelButton)
        Me.SettingsTab.Controls.Add(Me.ApplyButton)
        Me.SettingsTab.Location = New System.Drawing.Point(4, 22)
        Me.SettingsTab.Name = "TabPage4"
        Me.SettingsTab.Size = New System.Drawing.Size(391, 152)
        Me.SettingsTab.TabIndex = 3
        Me.SettingsTab.Text = "Settings"
        Me.SettingsTab.UseVisualStyleBackColor = True
        '
        'SettingsTabs
        '
        Me.SettingsTabs.Controls.Add(Me.DisplayTab)
        Me.SettingsTabs.Controls.Add(Me.ApplicationTab)
        Me.SettingsTabs.Controls.Add(Me.SystemTab)
        Me.SettingsTabs.Controls.Add(Me.FormatAnswerTab)
        Me.SettingsTabs.Location = New System.Drawing.Point(0, 0)
        Me.SettingsTabs.Name = "TabControl2"
        Me.SettingsTabs.SelectedIndex = 0
        Me.SettingsTabs.Size = New System.Drawing.Size(395, 126)
        Me.SettingsTabs.TabIndex = 10
        '
        'DisplayTab
        '
        Me.DisplayTab.Controls.Add(Me.DefaultColorsButton)
        Me.DisplayTab.Controls.Add(Me.FontLabel)
        Me.DisplayTab.Controls.Add(Me.DefaultFontButton)
        Me.DisplayTab.Controls.Add(Me.DisplaySettingsBox)
        Me.DisplayTab.Location = New System.Drawing.Point(4, 22)
        Me.DisplayTab.Name = "TabPage7"
        Me.DisplayTab.Padding = New System.Windows.Forms.Padding(3)
        Me.DisplayTab.Size = New System.Drawing.Size(387, 100)
        Me.DisplayTab.TabIndex = 0
        Me.DisplayTab.Text = "Display"
        Me.DisplayTab.UseVisualStyleBackColor = True
        '
        'DefaultColorsButton
        '
        Me.DefaultColorsButton.Location = New System.Drawing.Point(301, 25)
        Me.DefaultColorsButton.Name = "Button3"
        Me.DefaultColorsButton.Size = New System.Drawing.Size(83, 21)
        Me.DefaultColorsButton.TabIndex = 12
        Me.DefaultColorsButton.Text = "Default Colors"
        Me.DefaultColorsButton.UseVisualStyleBackColor = True
        '
        'FontLabel
        '
        Me.FontLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FontLabel.Location = New System.Drawing.Point(9, 77)
        Me.FontLabel.Name = "lblfont"
        Me.FontLabel.Size = New System.Drawing.Size(325, 16)
        Me.FontLabel.TabIndex = 10
        Me.FontLabel.Text = "Font:"
        '
        'DefaultFontButton
        '
        Me.DefaultFontButton.Location = New System.Drawing.Point(301, 49)
        Me.DefaultFontButton.Name = "Button2"
        Me.DefaultFontButton.Size = New System.Drawing.Size(83, 21)
        Me.DefaultFontButton.TabIndex = 11
        Me.DefaultFontButton.Text = "Default Font"
        Me.DefaultFontButton.UseVisualStyleBackColor = True
        '
        'DisplaySettingsBox
        '
        Me.DisplaySettingsBox.Controls.Add(Me.AutoScrollCheck)
        Me.DisplaySettingsBox.Controls.Add(Me.WordWrapCheck)
        Me.DisplaySettingsBox.Controls.Add(Me.BackColorLabel)
        Me.DisplaySettingsBox.Controls.Add(Me.BackColorSwatch)
        Me.DisplaySettingsBox.Controls.Add(Me.TextColorLabel)
        Me.DisplaySettingsBox.Controls.Add(Me.TextColorSwatch)
        Me.DisplaySettingsBox.Controls.Add(Me.DigitGroupingCheck)
        Me.DisplaySettingsBox.Location = New System.Drawing.Point(6, 6)
        Me.DisplaySettingsBox.Name = "GroupBox2"
        Me.DisplaySettingsBox.Size = New System.Drawing.Size(289, 68)
        Me.DisplaySettingsBox.TabIndex = 7
        Me.DisplaySettingsBox.TabStop = False
        Me.DisplaySettingsBox.Text = "Display Settings"
        '
        'AutoScrollCheck
        '
        Me.AutoScrollCheck.AutoSize = True
        Me.AutoScrollCheck.Enabled = False
        Me.AutoScrollCheck.Location = New System.Drawing.Point(117, 35)
        Me.AutoScrollCheck.Name = "CheckBox8"
        Me.AutoScrollCheck.Size = New System.Drawing.Size(75, 17)
        Me.AutoScrollCheck.TabIndex = 6
        Me.AutoScrollCheck.Text = "Auto scroll"
        Me.AutoScrollCheck.UseVisualStyleBackColor = True
        Me.AutoScrollCheck.Visible = False
        '
        'WordWrapCheck
        '
        Me.WordWrapCheck.AutoSize = True
        Me.WordWrapCheck.Enabled = False
        Me.WordWrapCheck.Location = New System.Drawing.Point(117, 19)
        Me.WordWrapCheck.Name = "CheckBox7"
        Me.WordWrapCheck.Size = New System.Drawing.Size(78, 17)
        Me.WordWrapCheck.TabIndex = 5
        Me.WordWrapCheck.Text = "Word wrap"
        Me.WordWrapCheck.UseVisualStyleBackColor = True
        Me.WordWrapCheck.Visible = False
        '
        'BackColorLabel
        '
        Me.BackColorLabel.Location = New System.Drawing.Point(22, 51)
        Me.BackColorLabel.Name = "Label6"
        Me.BackColorLabel.Size = New System.Drawing.Size(92, 16)
        Me.BackColorLabel.TabIndex = 4
        Me.BackColorLabel.Text = "Background Color"
        '
        'BackColorSwatch
        '
        Me.BackColorSwatch.BackColor = System.Drawing.Color.White
        Me.BackColorSwatch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackColorSwatch.Location = New System.Drawing.Point(6, 51)
        Me.BackColorSwatch.Name = "pbBack"
        Me.BackColorSwatch.Size = New System.Drawing.Size(13, 13)
        Me.BackColorSwatch.TabIndex = 3
        Me.BackColorSwatch.TabStop = False
        '
        'TextColorLabel
        '
        Me.TextColorLabel.Location = New System.Drawing.Point(22, 35)
        Me.TextColorLabel.Name = "Label2"
        Me.TextColorLabel.Size = New System.Drawing.Size(77, 16)
        Me.TextColorLabel.TabIndex = 2
        Me.TextColorLabel.Text = "Text Color"
        '
        'TextColorSwatch
        '
        Me.TextColorSwatch.BackColor = System.Drawing.Color.Black
        Me.TextColorSwatch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextColorSwatch.Location = New System.Drawing.Point(6, 35)
        Me.TextColorSwatch.Name = "pbText"
        Me.TextColorSwatch.Size = New System.Drawing.Size(13, 13)
        Me.TextColorSwatch.TabIndex = 1
        Me.TextColorSwatch.TabStop = False
        '
        'DigitGroupingCheck
        '
        Me.DigitGroupingCheck.AutoSize = True
        Me.DigitGroupingCheck.Enabled = False
        Me.DigitGroupingCheck.Location = New System.Drawing.Point(6, 19)
        Me.DigitGroupingCheck.Name = "CheckBox1"
        Me.DigitGroupingCheck.Size = New System.Drawing.Size(93, 17)
        Me.DigitGroupingCheck.TabIndex = 0
        Me.DigitGroupingCheck.Text = "Digit Grouping"
        Me.DigitGroupingCheck.UseVisualStyleBackColor = True
        Me.DigitGroupingCheck.Visible = False
        '
        'ApplicationTab
        '
        Me.ApplicationTab.Controls.Add(Me.ApplicationSettingsBox)
        Me.ApplicationTab.Location = New System.Drawing.Point(4, 22)
        Me.ApplicationTab.Name = "TabPage8"
        Me.ApplicationTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ApplicationTab.Size = New System.Drawing.Size(387, 100)
        Me.ApplicationTab.TabIndex = 1
        Me.ApplicationTab.Text = "Application"
        Me.ApplicationTab.UseVisualStyleBackColor = True
        '
        'ApplicationSettingsBox
        '
        Me.ApplicationSettingsBox.Controls.Add(Me.AutoSaveLogCheck)
        Me.ApplicationSettingsBox.Controls.Add(Me.SavePositionCheck)
        Me.ApplicationSettingsBox.Location = New System.Drawing.Point(6, 6)
        Me.ApplicationSettingsBox.Name = "GroupBox1"
        Me.ApplicationSettingsBox.Size = New System.Drawing.Size(125, 52)
        Me.ApplicationSettingsBox.TabIndex = 6
        Me.ApplicationSettingsBox.TabStop = False
        Me.ApplicationSettingsBox.Text = "Application Settings"
        Me.ApplicationSettingsBox.Visible = False
        '
        'AutoSaveLogCheck
        '
        Me.AutoSaveLogCheck.AutoSize = True
        Me.AutoSaveLogCheck.Location = New System.Drawing.Point(6, 19)
        Me.AutoSaveLogCheck.Name = "CheckBox6"
        Me.AutoSaveLogCheck.Size = New System.Drawing.Size(91, 17)
        Me.AutoSaveLogCheck.TabIndex = 7
        Me.AutoSaveLogCheck.Text = "Auto save log"
        Me.AutoSaveLogCheck.UseVisualStyleBackColor = True
        '
        'SavePositionCheck
        '
        Me.SavePositionCheck.AutoSize = True
        Me.SavePositionCheck.Location = New System.Drawing.Point(6, 35)
        Me.SavePositionCheck.Name = "CheckBox5"
        Me.SavePositionCheck.Size = New System.Drawing.Size(91, 17)
        Me.SavePositionCheck.TabIndex = 6
        Me.SavePositionCheck.Text = "Save Position"
        Me.SavePositionCheck.UseVisualStyleBackColor = True
        '
        'SystemTab
        '
        Me.SystemTab.Controls.Add(Me.CenterScreenButton)
        Me.SystemTab.Controls.Add(Me.SystemSettingsBox)
        Me.SystemTab.Controls.Add(Me.DefaultSizeButton)
        Me.SystemTab.Location = New System.Drawing.Point(4, 22)
        Me.SystemTab.Name = "TabPage9"
        Me.SystemTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SystemTab.Size = New System.Drawing.Size(387, 100)
        Me.SystemTab.TabIndex = 2
        Me.SystemTab.Text = "System"
        Me.SystemTab.UseVisualStyleBackColor = True
        '
        'CenterScreenButton
        '
        Me.CenterScreenButton.Location = New System.Drawing.Point(301, 25)
        Me.CenterScreenButton.Name = "Button4"
        Me.CenterScreenButton.Size = New System.Drawing.Size(83, 21)
        Me.CenterScreenButton.TabIndex = 11
        Me.CenterScreenButton.Text = "Center Screen"
        Me.CenterScreenButton.UseVisualStyleBackColor = True
        '
        'SystemSettingsBox
        '
        Me.SystemSettingsBox.Controls.Add(Me.TrayIconCheck)
        Me.SystemSettingsBox.Controls.Add(Me.MinimizeToTrayCheck)
        Me.SystemSettingsBox.Controls.Add(Me.KeepOnTopCheck)
        Me.SystemSettingsBox.Controls.Add(Me.StartWithWindowsCheck)
        Me.SystemSettingsBox.Controls.Add(Me.ReplaceWinCalcCheck)
        Me.SystemSettingsBox.Controls.Add(Me.SavePositioningCheck)
        Me.SystemSettingsBox.Location = New System.Drawing.Point(6, 6)
        Me.SystemSettingsBox.Name = "GroupBox3"
        Me.SystemSettingsBox.Size = New System.Drawing.Size(289, 68)
        Me.SystemSettingsBox.TabIndex = 10
        Me.SystemSettingsBox.TabStop = False
        Me.SystemSettingsBox.Text = "System Settings"
        '
        'TrayIconCheck
        '
        Me.TrayIconCheck.AutoSize = True
        Me.TrayIconCheck.Location = New System.Drawing.Point(120, 51)
        Me.TrayIconCheck.Name = "cbTrayIcon"
        Me.TrayIconCheck.Size = New System.Drawing.Size(101, 17)
        Me.TrayIconCheck.TabIndex = 8
        Me.TrayIconCheck.Text = "Show Tray Icon"
        Me.TrayIconCheck.UseVisualStyleBackColor = True
        '
        'MinimizeToTrayCheck
        '
        Me.MinimizeToTrayCheck.AutoSize = True
        Me.MinimizeToTrayCheck.Location = New System.Drawing.Point(120, 35)
        Me.MinimizeToTrayCheck.Name = "cbMinTray"
        Me.MinimizeToTrayCheck.Size = New System.Drawing.Size(102, 17)
        Me.MinimizeToTrayCheck.TabIndex = 7
        Me.MinimizeToTrayCheck.Text = "Minimize to Tray"
        Me.MinimizeToTrayCheck.UseVisualStyleBackColor = True
        '
        'KeepOnTopCheck
        '
        Me.KeepOnTopCheck.AutoSize = True
        Me.KeepOnTopCheck.Location = New System.Drawing.Point(120, 19)
        Me.KeepOnTopCheck.Name = "cbTop"
        Me.KeepOnTopCheck.Size = New System.Drawing.Size(88, 17)
        Me.KeepOnTopCheck.TabIndex = 6
        Me.KeepOnTopCheck.Text = "Keep on Top"
        Me.KeepOnTopCheck.UseVisualStyleBackColor = True
        '
        'StartWithWindowsCheck
        '
        Me.StartWithWindowsCheck.AutoSize = True
        Me.StartWithWindowsCheck.Enabled = False
        Me.StartWithWindowsCheck.Location = New System.Drawing.Point(6, 19)
        Me.StartWithWindowsCheck.Name = "CheckBox2"
        Me.StartWithWindowsCheck.Size = New System.Drawing.Size(117, 17)
        Me.StartWithWindowsCheck.TabIndex = 0
        Me.StartWithWindowsCheck.Text = "Start with Windows"
        Me.StartWithWindowsCheck.UseVisualStyleBackColor = True
        Me.StartWithWindowsCheck.Visible = False
        '
        'ReplaceWinCalcCheck
        '
        Me.ReplaceWinCalcCheck.AutoSize = True
        Me.ReplaceWinCalcCheck.Enabled = False
        Me.ReplaceWinCalcCheck.Location = New System.Drawing.Point(6, 51)
        Me.ReplaceWinCalcCheck.Name = "CheckBox3"
        Me.ReplaceWinCalcCheck.Size = New System.Drawing.Size(109, 17)
        Me.ReplaceWinCalcCheck.TabIndex = 5
        Me.ReplaceWinCalcCheck.Text = "Replace WinCalc"
        Me.ReplaceWinCalcCheck.UseVisualStyleBackColor = True
        Me.ReplaceWinCalcCheck.Visible = False
        '
        'SavePositioningCheck
        '
        Me.SavePositioningCheck.AutoSize = True
        Me.SavePositioningCheck.Enabled = False
        Me.SavePositioningCheck.Location = New System.Drawing.Point(6, 35)
        Me.SavePositioningCheck.Name = "CheckBox4"
        Me.SavePositioningCheck.Size = New System.Drawing.Size(108, 17)
        Me.SavePositioningCheck.TabIndex = 4
        Me.SavePositioningCheck.Text = "Save Postitioning"
        Me.SavePositioningCheck.UseVisualStyleBackColor = True
        Me.SavePositioningCheck.Visible = False
        '
        'DefaultSizeButton
        '
        Me.DefaultSizeButton.Location = New System.Drawing.Point(301, 49)
        Me.DefaultSizeButton.Name = "Button1"
        Me.DefaultSizeButton.Size = New System.Drawing.Size(83, 21)
        Me.DefaultSizeButton.TabIndex = 8
        Me.DefaultSizeButton.Text = "Default Size"
        Me.DefaultSizeButton.UseVisualStyleBackColor = True
        '
        'FormatAnswerTab
        '
        Me.FormatAnswerTab.Controls.Add(Me.FormatSettingsBox)
        Me.FormatAnswerTab.Controls.Add(Me.FormatAnswerCheck)
        Me.FormatAnswerTab.Location = New System.Drawing.Point(4, 22)
        Me.FormatAnswerTab.Name = "TabPage6"
        Me.FormatAnswerTab.Size = New System.Drawing.Size(387, 100)
        Me.FormatAnswerTab.TabIndex = 3
        Me.FormatAnswerTab.Text = "Format Answer"
        Me.FormatAnswerTab.UseVisualStyleBackColor = True
        '
        'FormatSettingsBox
        '
        Me.FormatSettingsBox.Controls.Add(Me.DecimalLabel)
        Me.FormatSettingsBox.Controls.Add(Me.TextFontLabel)
        Me.FormatSettingsBox.Controls.Add(Me.TextColorCaptionLabel)
        Me.FormatSettingsBox.Controls.Add(Me.CurrencyCheck)
        Me.FormatSettingsBox.Location = New System.Drawing.Point(-1, 17)
        Me.FormatSettingsBox.Name = "GroupBox4"
        Me.FormatSettingsBox.Size = New System.Drawing.Size(385, 80)
        Me.FormatSettingsBox.TabIndex = 9
        Me.FormatSettingsBox.TabStop = False
        Me.FormatSettingsBox.Text = "GroupBox4"
        Me.FormatSettingsBox.Visible = False
        '
        'DecimalLabel
        '
        Me.DecimalLabel.Location = New System.Drawing.Point(98, 20)
        Me.DecimalLabel.Name = "Label9"
        Me.DecimalLabel.Size = New System.Drawing.Size(77, 16)
        Me.DecimalLabel.TabIndex = 12
        Me.DecimalLabel.Text = "Decimal"
        '
        'TextFontLabel
        '
        Me.TextFontLabel.Location = New System.Drawing.Point(6, 55)
        Me.TextFontLabel.Name = "Label8"
        Me.TextFontLabel.Size = New System.Drawing.Size(77, 16)
        Me.TextFontLabel.TabIndex = 11
        Me.TextFontLabel.Text = "Text Font"
        '
        'TextColorCaptionLabel
        '
        Me.TextColorCaptionLabel.Location = New System.Drawing.Point(6, 39)
        Me.TextColorCaptionLabel.Name = "Label7"
        Me.TextColorCaptionLabel.Size = New System.Drawing.Size(77, 16)
        Me.TextColorCaptionLabel.TabIndex = 10
        Me.TextColorCaptionLabel.Text = "Text Color"
        '
        'CurrencyCheck
        '
        Me.CurrencyCheck.AutoSize = True
        Me.CurrencyCheck.Enabled = False
        Me.CurrencyCheck.Location = New System.Drawing.Point(6, 19)
        Me.CurrencyCheck.Name = "CheckBox10"
        Me.CurrencyCheck.Size = New System.Drawing.Size(68, 17)
        Me.CurrencyCheck.TabIndex = 9
        Me.CurrencyCheck.Text = "Currency"
        Me.CurrencyCheck.UseVisualStyleBackColor = True
        Me.CurrencyCheck.Visible = False
        '
        'FormatAnswerCheck
        '
        Me.FormatAnswerCheck.AutoSize = True
        Me.FormatAnswerCheck.Enabled = False
        Me.FormatAnswerCheck.Location = New System.Drawing.Point(4, 3)
        Me.FormatAnswerCheck.Name = "CheckBox9"
        Me.FormatAnswerCheck.Size = New System.Drawing.Size(95, 17)
        Me.FormatAnswerCheck.TabIndex = 8
        Me.FormatAnswerCheck.Text = "Format answer"
        Me.FormatAnswerCheck.UseVisualStyleBackColor = True
        Me.FormatAnswerCheck.Visible = False
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(170, 128)
        Me.OkButton.Name = "btnOk"
        Me.OkButton.Size = New System.Drawing.Size(66, 21)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "Ok"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(242, 128)
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.Size = New System.Drawing.Size(66, 21)
        Me.CancelButton.TabIndex = 2
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(314, 128)
        Me.ApplyButton.Name = "btnApply"
        Me.ApplyButton.Size = New System.Drawing.Size(66, 21)
        Me.ApplyButton.TabIndex = 1
        Me.ApplyButton.Text = "Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'ChangeLogTab
        '
        Me.ChangeLogTab.Controls.Add(Me.ChangeLogList)
        Me.ChangeLogTab.Location = New System.Drawing.Point(4, 22)
        Me.ChangeLogTab.Name = "TabPage1"
        Me.ChangeLogTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ChangeLogTab.Size = New System.Drawing.Size(391, 152)
        Me.ChangeLogTab.TabIndex = 0
        Me.ChangeLogTab.Text = "Change Log"
        Me.ChangeLogTab.UseVisualStyleBackColor = True
        '
        'ChangeLogList
        '
        Me.ChangeLogList.FormattingEnabled = True
        Me.ChangeLogList.Items.AddRange(New Object() {"1.2.1-" & Global.Microsoft.VisualBasic.ChrW(9) & "Fixed minimize to tray\show icon options", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added key monitoring on main display", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Came up with new name", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed %Of auto insert", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed scroll down with delete and -/+", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Copy and Select all fixed", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Built installer", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Submitted to websites", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Published on my site ", _
                    "", _
                    "1.2.0-" & Global.Microsoft.VisualBasic.ChrW(9) & "Fixed () inside ()", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed 1/x with 0", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Internal cleanup/rewriting", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "%Of deletion fix", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Some sizing issues", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Remove scrollbars that were always there", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Hopefully helped app flicker problem when adding to problems", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added tabs for more options on settings tab", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Removed bugs tab (I have all fixed that have come up thus far)", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Created default size button", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Created default font button", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Created default color scheme", _
                    "", _
                    "1.1.3-" & Global.Microsoft.VisualBasic.ChrW(9) & "Added coloring options", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added font options", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added tray icon and options", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added other options not working yet though (invisible to you)", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added %Of shortcut", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Various gui enhancements", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed Sqrt with empty problems", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed Sqrt with negative problems", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "All visible options working", _
                    "", _
                    "1.1.2-" & Global.Microsoft.VisualBasic.ChrW(9) & "Inserted backspace picture", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added ""a"" to insert last answer", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed components of menu", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed right click on output text area", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added ""p"" insert last problem", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added save feature", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added link to www.calcworks.example in about menu", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added topmost option", _
                    "", _
                    "1.1.1-" & Global.Microsoft.VisualBasic.ChrW(9) & "Fixed lots of small errors dealing with syntax of your problem", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed key monitoring", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed lots of bugs dealing with ()", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed lots of bugs dealing with -/+ button", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed decimal after )", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added auto * if adding () after a number", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Force end )", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed %Of function", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added ability for %of to be in multi-operand equations", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added copy and select all buttons", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added send to notepad", _
                    Global.Microsoft.VisualBasic.ChrW(9), _
                    "1.1.0-" & Global.Microsoft.VisualBasic.ChrW(9) & "Fixed order of operations", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Literally rewrote program from ground up", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed Multiply by 0", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added Parenthesis", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed some repercussions of rewriting everything", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Can resize/maximize", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added some menu items", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added red color like M$ calc", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added known bugs tab", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Auto inserts last answer instead of just leaving a space", _
                    "", _
                    "1.0.5-" & Global.Microsoft.VisualBasic.ChrW(9) & "First public release", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Enabled carry over from sqrt and 1/x", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added items into help section", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed %Of, ^ first button push", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed ^ repeating" & Global.Microsoft.VisualBasic.ChrW(9), _
                    "", _
                    "1.0.4-" & Global.Microsoft.VisualBasic.ChrW(9) & "Change menu for relevant content", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added about tab", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added all keyboard inputs", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed repetition bug on %Of", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed Sqrt and 1/x for possible input after operation ex. ""12 - sqrt""", _
                    "", _
                    "1.0.3-" & Global.Microsoft.VisualBasic.ChrW(9) & "Added Change log", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added Menu", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added Icon", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Change UI to match MS Calc", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added ^ button", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added some error protection", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added some keyboard input", _
                    "", _
                    "1.0.2-" & Global.Microsoft.VisualBasic.ChrW(9) & "Added Sqrt for 1 number", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added 1/x for 1 number", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added neg to any segment", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added decimal for ever segment", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Fixed backspace glitches", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added auto scrolling", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added %Of button", _
                    "", _
                    "1.0.1-" & Global.Microsoft.VisualBasic.ChrW(9) & "Multi-line support", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Appropriate spacing", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Most variables change to double", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added decimal point for first value", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added neg symbol for first value", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Added multi operands and operations per equation", _
                    "", _
                    "1.0.0-" & Global.Microsoft.VisualBasic.ChrW(9) & "UI", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Basic operations", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Clear screen", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "Backspace", _
                    Global.Microsoft.VisualBasic.ChrW(9) & "="})
        Me.ChangeLogList.Location = New System.Drawing.Point(3, 2)
        Me.ChangeLogList.Name = "ListBox1"
        Me.ChangeLogList.Size = New System.Drawing.Size(385, 147)
        Me.ChangeLogList.TabIndex = 0
        '
        'HelpTab
        '
        Me.HelpTab.Controls.Add(Me.HelpList)
        Me.HelpTab.Location = New System.Drawing.Point(4, 22)
        Me.HelpTab.Name = "TabPage3"
        Me.HelpTab.Size = New System.Drawing.Size(391, 152)
        Me.HelpTab.TabIndex = 2
        Me.HelpTab.Text = "Help"
        Me.HelpTab.UseVisualStyleBackColor = True
        '
        'HelpList
        '
        Me.HelpList.FormattingEnabled = True
        Me.HelpList.Items.AddRange(New Object() {"%Of-", """40 %Of 35.80 ="" will give you ""14.32"". For this example you could imagine", "that you were out at a store and wanted to purchase an item that had 50 ", "percent off of the original marked price of 35.80. That means you will save ", "14.32 on this item. To find out what the price would be you could type in ", """35.80-14.32"" and your answer would be ""21.48""", "", "1/x-", "This will take the number you type in and put it into the fraction 1/x. ", "Example is that you type in 2 and then hit the 1/x and you will essentially ", "be saying 1/2. This will return the value of .5. With the 1/x function if you", "have entered a problem such as 6 + 2 it will first solve the problem, giving", "you 8 and then it will put 1/8 giving you .125.", "", "Insert last Problem-", "You can insert the last problem whether the last thing you entered was ", "an operator or operand. This is not an error. I thought it may be useful ", "to occasionally change or add a digit to the front or end of a number from ", "the previous problem."})
        Me.HelpList.Location = New System.Drawing.Point(0, 2)
        Me.HelpList.Name = "ListBox2"
        Me.HelpList.Size = New System.Drawing.Size(388, 147)
        Me.HelpList.TabIndex = 1
        '
        'KeyPressTab
        '
        Me.KeyPressTab.Controls.Add(Me.KeyPressList)
        Me.KeyPressTab.Location = New System.Drawing.Point(4, 22)
        Me.KeyPressTab.Name = "TabPage5"
        Me.KeyPressTab.Size = New System.Drawing.Size(391, 152)
        Me.KeyPressTab.TabIndex = 4
        Me.KeyPressTab.Text = "Key press"
        Me.KeyPressTab.UseVisualStyleBackColor = True
        '
        'KeyPressList
        '
        Me.KeyPressList.FormattingEnabled = True
        Me.KeyPressList.Items.AddRange(New Object() {"0-9" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "= Respectively ", _
                    """."",""*"",""/"",""-"",""+"",""="",""("","")""" & Global.Microsoft.VisualBasic.ChrW(9) & "= Respectively ", _
                    """^""" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "= Respectively", _
                    "A or a" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "= Insert Last Answer", _
                    "P or p" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "= Insert Last Problem", _
                    "C or c" & Global.Microsoft.VisualBasic.ChrW(9) & " " & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "= Clear", _
                    "Q or q" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "= Quit", _
                    "O or o" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "= %Of", _
                    "Enter or Return" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "= Equals"})
        Me.KeyPressList.Location = New System.Drawing.Point(1, 3)
        Me.KeyPressList.Name = "ListBox3"
        Me.KeyPressList.Size = New System.Drawing.Size(388, 147)
        Me.KeyPressList.TabIndex = 2
        '
        'AboutTab
        '
        Me.AboutTab.Controls.Add(Me.TitleLabel)
        Me.AboutTab.Controls.Add(Me.WebsiteLink)
        Me.AboutTab.Controls.Add(Me.WebsiteIntroLabel)
        Me.AboutTab.Controls.Add(Me.CopyrightList)
        Me.AboutTab.Controls.Add(Me.VersionLabel)
        Me.AboutTab.Controls.Add(Me.CreatedByLabel)
        Me.AboutTab.Controls.Add(Me.AboutLogo)
        Me.AboutTab.Location = New System.Drawing.Point(4, 22)
        Me.AboutTab.Name = "TabPage2"
        Me.AboutTab.Padding = New System.Windows.Forms.Padding(3)
        Me.AboutTab.Size = New System.Drawing.Size(391, 152)
        Me.AboutTab.TabIndex = 1
        Me.AboutTab.Text = "About"
        Me.AboutTab.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Bookman Old Style", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(61, 1)
        Me.TitleLabel.Name = "Label11"
        Me.TitleLabel.Size = New System.Drawing.Size(194, 28)
        Me.TitleLabel.TabIndex = 14
        Me.TitleLabel.Text = "Complete Calc"
        '
        'WebsiteLink
        '
        Me.WebsiteLink.AutoSize = True
        Me.WebsiteLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WebsiteLink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebsiteLink.ForeColor = System.Drawing.Color.Blue
        Me.WebsiteLink.Location = New System.Drawing.Point(247, 60)
        Me.WebsiteLink.Name = "Label4"
        Me.WebsiteLink.Size = New System.Drawing.Size(112, 14)
        Me.WebsiteLink.TabIndex = 10
        Me.WebsiteLink.Text = "www.calcworks.example"
        '
        'WebsiteIntroLabel
        '
        Me.WebsiteIntroLabel.AutoSize = True
        Me.WebsiteIntroLabel.Location = New System.Drawing.Point(39, 60)
        Me.WebsiteIntroLabel.Name = "Label5"
        Me.WebsiteIntroLabel.Size = New System.Drawing.Size(214, 13)
        Me.WebsiteIntroLabel.TabIndex = 12
        Me.WebsiteIntroLabel.Text = "For the latest product information, visit us at "
        '
        'CopyrightList
        '
        Me.CopyrightList.BackColor = System.Drawing.Color.White
        Me.CopyrightList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CopyrightList.FormattingEnabled = True
        Me.CopyrightList.Items.AddRange(New Object() {"Warning: This computer program is protected by copyright law and international ", "treaties. Unauthorized reproduction or distribution of this program, or any portion ", "of it, may result in severe civil and criminal penalties, and will be prosecuted to ", "the maximum extent possible under the law."})
        Me.CopyrightList.Location = New System.Drawing.Point(4, 90)
        Me.CopyrightList.Name = "ListBox5"
        Me.CopyrightList.Size = New System.Drawing.Size(387, 52)
        Me.CopyrightList.TabIndex = 11
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(63, 42)
        Me.VersionLabel.Name = "Label3"
        Me.VersionLabel.Size = New System.Drawing.Size(72, 13)
        Me.VersionLabel.TabIndex = 2
        Me.VersionLabel.Text = "Version: 1.2.1"
        '
        'CreatedByLabel
        '
        Me.CreatedByLabel.AutoSize = True
        Me.CreatedByLabel.Location = New System.Drawing.Point(63, 29)
        Me.CreatedByLabel.Name = "Label1"
        Me.CreatedByLabel.Size = New System.Drawing.Size(118, 13)
        Me.CreatedByLabel.TabIndex = 1
        Me.CreatedByLabel.Text = "Created by CalcWorks"
        '
        'AboutLogo
        '
        Me.AboutLogo.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.AboutLogo.Location = New System.Drawing.Point(7, 6)
        Me.AboutLogo.Name = "PictureBox1"
        Me.AboutLogo.Size = New System.Drawing.Size(50, 49)
        Me.AboutLogo.TabIndex = 0
        Me.AboutLogo.TabStop = False
        '
        'FontDialog
        '
        Me.FontDialog.AllowScriptChange = False
        Me.FontDialog.ShowEffects = False
        '
        'ColorDialog
        '
        Me.ColorDialog.FullOpen = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 177)
        Me.Controls.Add(Me.MainTabs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.TopMost = True
        Me.MainTabs.ResumeLayout(False)
        Me.SettingsTab.ResumeLayout(False)
        Me.SettingsTabs.ResumeLayout(False)
        Me.DisplayTab.ResumeLayout(False)
        Me.DisplaySettingsBox.ResumeLayout(False)
        Me.DisplaySettingsBox.PerformLayout()
        CType(Me.BackColorSwatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextColorSwatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ApplicationTab.ResumeLayout(False)
        Me.ApplicationSettingsBox.ResumeLayout(False)
        Me.ApplicationSettingsBox.PerformLayout()
        Me.SystemTab.ResumeLayout(False)
        Me.SystemSettingsBox.ResumeLayout(False)
        Me.SystemSettingsBox.PerformLayout()
        Me.FormatAnswerTab.ResumeLayout(False)
        Me.FormatAnswerTab.PerformLayout()
        Me.FormatSettingsBox.ResumeLayout(False)
        Me.FormatSettingsBox.PerformLayout()
        Me.ChangeLogTab.ResumeLayout(False)
        Me.HelpTab.ResumeLayout(False)
        Me.KeyPressTab.ResumeLayout(False)
        Me.AboutTab.ResumeLayout(False)
        Me.AboutTab.PerformLayout()
        CType(Me.AboutLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents ChangeLogTab As System.Windows.Forms.TabPage
    Friend WithEvents AboutTab As System.Windows.Forms.TabPage
    Friend WithEvents ChangeLogList As System.Windows.Forms.ListBox
    Friend WithEvents AboutLogo As System.Windows.Forms.PictureBox
    Friend WithEvents HelpTab As System.Windows.Forms.TabPage
    Friend WithEvents KeyPressTab As System.Windows.Forms.TabPage
    Friend WithEvents CreatedByLabel As System.Windows.Forms.Label
    Friend WithEvents WebsiteLink As System.Windows.Forms.Label
    Friend WithEvents HelpList As System.Windows.Forms.ListBox
    Friend WithEvents SettingsTab As System.Windows.Forms.TabPage
    Friend WithEvents DisplaySettingsBox As System.Windows.Forms.GroupBox
    Friend WithEvents BackColorLabel As System.Windows.Forms.Label
    Friend WithEvents BackColorSwatch As System.Windows.Forms.PictureBox
    Friend WithEvents TextColorLabel As System.Windows.Forms.Label
    Friend WithEvents TextColorSwatch As System.Windows.Forms.PictureBox
    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents DefaultSizeButton As System.Windows.Forms.Button
    Friend WithEvents DigitGroupingCheck As System.Windows.Forms.CheckBox
    Friend WithEvents StartWithWindowsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ReplaceWinCalcCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SavePositioningCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsTabs As System.Windows.Forms.TabControl
    Friend WithEvents DisplayTab As System.Windows.Forms.TabPage
    Friend WithEvents ApplicationTab As System.Windows.Forms.TabPage
    Friend WithEvents SystemTab As System.Windows.Forms.TabPage
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents FontLabel As System.Windows.Forms.Label
    Friend WithEvents DefaultFontButton As System.Windows.Forms.Button
    Friend WithEvents DefaultColorsButton As System.Windows.Forms.Button
    Friend WithEvents ApplicationSettingsBox As System.Windows.Forms.GroupBox
    Friend WithEvents AutoSaveLogCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SavePositionCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SystemSettingsBox As System.Windows.Forms.GroupBox
    Friend WithEvents TrayIconCheck As System.Windows.Forms.CheckBox
    Friend WithEvents MinimizeToTrayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents KeepOnTopCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CenterScreenButton As System.Windows.Forms.Button
    Friend WithEvents FormatAnswerTab As System.Windows.Forms.TabPage
    Friend WithEvents FormatSettingsBox As System.Windows.Forms.GroupBox
    Friend WithEvents DecimalLabel As System.Windows.Forms.Label
    Friend WithEvents TextFontLabel As System.Windows.Forms.Label
    Friend WithEvents TextColorCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents CurrencyCheck As System.Windows.Forms.CheckBox
    Friend WithEvents FormatAnswerCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CopyrightList As System.Windows.Forms.ListBox
    Friend WithEvents WebsiteIntroLabel As System.Windows.Forms.Label
    Friend WithEvents KeyPressList As System.Windows.Forms.ListBox
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents AutoScrollCheck As System.Windows.Forms.CheckBox
    Friend WithEvents WordWrapCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
End Class
End Namespace
