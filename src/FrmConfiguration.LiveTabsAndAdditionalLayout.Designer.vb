Partial Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfiguration))
        Me.TextBoxLineFailMessage.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLineFailMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLineFailMessage.Location = New System.Drawing.Point(6, 207)
        Me.TextBoxLineFailMessage.Name = "TextBoxLineFailMessage"
        Me.TextBoxLineFailMessage.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxLineFailMessage.TabIndex = 4
        '
        'TextBoxLineFailNumber4
        '
        Me.TextBoxLineFailNumber4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLineFailNumber4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLineFailNumber4.Location = New System.Drawing.Point(6, 163)
        Me.TextBoxLineFailNumber4.Name = "TextBoxLineFailNumber4"
        Me.TextBoxLineFailNumber4.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxLineFailNumber4.TabIndex = 3
        '
        'TextBoxLineFailNumber3
        '
        Me.TextBoxLineFailNumber3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLineFailNumber3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLineFailNumber3.Location = New System.Drawing.Point(6, 137)
        Me.TextBoxLineFailNumber3.Name = "TextBoxLineFailNumber3"
        Me.TextBoxLineFailNumber3.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxLineFailNumber3.TabIndex = 2
        '
        'TextBoxLineFailNumber2
        '
        Me.TextBoxLineFailNumber2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLineFailNumber2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLineFailNumber2.Location = New System.Drawing.Point(6, 111)
        Me.TextBoxLineFailNumber2.Name = "TextBoxLineFailNumber2"
        Me.TextBoxLineFailNumber2.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxLineFailNumber2.TabIndex = 1
        '
        'TextBoxLineFailNumber1
        '
        Me.TextBoxLineFailNumber1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLineFailNumber1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLineFailNumber1.Location = New System.Drawing.Point(6, 85)
        Me.TextBoxLineFailNumber1.Name = "TextBoxLineFailNumber1"
        Me.TextBoxLineFailNumber1.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxLineFailNumber1.TabIndex = 0
        '
        'ButtonUpdateMessages
        '
        Me.ButtonUpdateMessages.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonUpdateMessages.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUpdateMessages.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdateMessages.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateMessages.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonUpdateMessages.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdateMessages.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonUpdateMessages.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonUpdateMessages.Location = New System.Drawing.Point(421, 417)
        Me.ButtonUpdateMessages.Name = "ButtonUpdateMessages"
        Me.ButtonUpdateMessages.Size = New System.Drawing.Size(220, 25)
        Me.ButtonUpdateMessages.TabIndex = 4
        Me.ButtonUpdateMessages.Text = "Update Connected Terminal"
        Me.ButtonUpdateMessages.UseVisualStyleBackColor = False
        '
        'ButtonRefreshMessages
        '
        Me.ButtonRefreshMessages.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRefreshMessages.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshMessages.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRefreshMessages.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshMessages.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonRefreshMessages.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRefreshMessages.ForeColor = System.Drawing.Color.White
        Me.ButtonRefreshMessages.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshMessages.Location = New System.Drawing.Point(191, 417)
        Me.ButtonRefreshMessages.Name = "ButtonRefreshMessages"
        Me.ButtonRefreshMessages.Size = New System.Drawing.Size(220, 25)
        Me.ButtonRefreshMessages.TabIndex = 0
        Me.ButtonRefreshMessages.Text = "Refresh from Connected Terminal"
        Me.ButtonRefreshMessages.UseVisualStyleBackColor = False
        '
        'ProgressBarMessaging
        '
        Me.ProgressBarMessaging.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarMessaging.Location = New System.Drawing.Point(61, 446)
        Me.ProgressBarMessaging.MarqueeAnimationSpeed = 10000
        Me.ProgressBarMessaging.Maximum = 100
        Me.ProgressBarMessaging.Name = "ProgressBarMessaging"
        Me.ProgressBarMessaging.Size = New System.Drawing.Size(710, 25)
        Me.ProgressBarMessaging.Step = 7
        Me.ProgressBarMessaging.TabIndex = 56
        Me.ProgressBarMessaging.Visible = False
        '
        'TabPageDiagnostics
        '
        Me.TabPageDiagnostics.Controls.Add(Me.LabelDiagnosticHeight)
        Me.TabPageDiagnostics.Controls.Add(Me.LabelDiagnosticWidth)
        Me.TabPageDiagnostics.Controls.Add(Me.cbxCommandEntry)
        Me.TabPageDiagnostics.Controls.Add(Me.Label67)
        Me.TabPageDiagnostics.Controls.Add(Me.Label66)
        Me.TabPageDiagnostics.Controls.Add(Me.Label24)
        Me.TabPageDiagnostics.Controls.Add(Me.ButtonClear)
        Me.TabPageDiagnostics.Controls.Add(Me.Label23)
        Me.TabPageDiagnostics.Controls.Add(Me.DiagnosticsLbl)
        Me.TabPageDiagnostics.Controls.Add(Me.LabelCapture)
        Me.TabPageDiagnostics.Controls.Add(Me.ButtonSave)
        Me.TabPageDiagnostics.Controls.Add(Me.ComboBoxDiagnostic)
        Me.TabPageDiagnostics.Controls.Add(Me.RichTextBoxTerminalScreen)
        Me.TabPageDiagnostics.Controls.Add(Me.ButtonRefreshDiagnostics)
        Me.TabPageDiagnostics.Controls.Add(Me.ButtonStopCapture)
        Me.TabPageDiagnostics.Controls.Add(Me.ButtonStartCapture)
        Me.TabPageDiagnostics.Controls.Add(Me.StopDiagnostics)
        Me.TabPageDiagnostics.Controls.Add(Me.PauseDiagnostics)
        Me.TabPageDiagnostics.Controls.Add(Me.ButtonStartDiagnostics)
        Me.TabPageDiagnostics.Location = New System.Drawing.Point(4, 24)
        Me.TabPageDiagnostics.Name = TABNAME_DIAGNOSTICS
        Me.TabPageDiagnostics.Size = New System.Drawing.Size(1276, 871)
        Me.TabPageDiagnostics.TabIndex = 4
        Me.TabPageDiagnostics.Text = "Diagnostics"
        Me.TabPageDiagnostics.UseVisualStyleBackColor = True
        '
        'LabelDiagnosticHeight
        '
        Me.LabelDiagnosticHeight.AutoSize = True
        Me.LabelDiagnosticHeight.Location = New System.Drawing.Point(864, 36)
        Me.LabelDiagnosticHeight.Name = "LabelDiagnosticHeight"
        Me.LabelDiagnosticHeight.Size = New System.Drawing.Size(28, 15)
        Me.LabelDiagnosticHeight.TabIndex = 54
        Me.LabelDiagnosticHeight.Text = "700"
        Me.LabelDiagnosticHeight.Visible = False
        '
        'LabelDiagnosticWidth
        '
        Me.LabelDiagnosticWidth.AutoSize = True
        Me.LabelDiagnosticWidth.Location = New System.Drawing.Point(864, 16)
        Me.LabelDiagnosticWidth.Name = "LabelDiagnosticWidth"
        Me.LabelDiagnosticWidth.Size = New System.Drawing.Size(28, 15)
        Me.LabelDiagnosticWidth.TabIndex = 53
        Me.LabelDiagnosticWidth.Text = "975"
        Me.LabelDiagnosticWidth.Visible = False
        '
        'cbxCommandEntry
        '
        Me.cbxCommandEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxCommandEntry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbxCommandEntry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxCommandEntry.FormattingEnabled = True
        Me.cbxCommandEntry.Location = New System.Drawing.Point(54, 649)
        Me.cbxCommandEntry.MaxDropDownItems = 10
        Me.cbxCommandEntry.Name = "cbxCommandEntry"
        Me.cbxCommandEntry.Size = New System.Drawing.Size(613, 23)
        Me.cbxCommandEntry.TabIndex = 0
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(615, 9)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(2, 46)
        Me.Label67.TabIndex = 52
        Me.Label67.Text = "Label67"
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(423, 9)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(2, 46)
        Me.Label66.TabIndex = 51
        Me.Label66.Text = "Label66"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label24.Location = New System.Drawing.Point(624, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(59, 18)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "Display"
        '
        'ButtonClear
        '
        Me.ButtonClear.BackColor = System.Drawing.Color.Transparent
        Me.ButtonClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonClear.FlatAppearance.BorderSize = 0
        Me.ButtonClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonClear.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClear.ForeColor = System.Drawing.Color.White
        Me.ButtonClear.Location = New System.Drawing.Point(627, 32)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(99, 23)
        Me.ButtonClear.TabIndex = 9
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label23.Location = New System.Drawing.Point(51, 628)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(170, 18)
        Me.Label23.TabIndex = 45
        Me.Label23.Text = "Hayes Command Entry "
        '
        'DiagnosticsLbl
        '
        Me.DiagnosticsLbl.AutoSize = True
        Me.DiagnosticsLbl.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiagnosticsLbl.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.DiagnosticsLbl.Location = New System.Drawing.Point(51, 10)
        Me.DiagnosticsLbl.Name = "DiagnosticsLbl"
        Me.DiagnosticsLbl.Size = New System.Drawing.Size(91, 18)
        Me.DiagnosticsLbl.TabIndex = 44
        Me.DiagnosticsLbl.Text = "Diagnostics"
        '
        'LabelCapture
        '
        Me.LabelCapture.AutoSize = True
        Me.LabelCapture.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCapture.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelCapture.Location = New System.Drawing.Point(432, 10)
        Me.LabelCapture.Name = "LabelCapture"
        Me.LabelCapture.Size = New System.Drawing.Size(65, 18)
        Me.LabelCapture.TabIndex = 43
        Me.LabelCapture.Text = "Capture"
        Me.LabelCapture.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ButtonSave
        '
        Me.ButtonSave.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSave.FlatAppearance.BorderSize = 0
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.White
        Me.ButtonSave.Location = New System.Drawing.Point(435, 32)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(99, 23)
        Me.ButtonSave.TabIndex = 6
        Me.ButtonSave.Text = "Browse..."
        Me.ButtonSave.UseVisualStyleBackColor = False
        '
        'ComboBoxDiagnostic
        '
        Me.ComboBoxDiagnostic.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBoxDiagnostic.DisplayMember = "value"
        Me.ComboBoxDiagnostic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDiagnostic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxDiagnostic.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDiagnostic.FormattingEnabled = True
        Me.ComboBoxDiagnostic.Location = New System.Drawing.Point(54, 32)
        Me.ComboBoxDiagnostic.Name = "ComboBoxDiagnostic"
        Me.ComboBoxDiagnostic.Size = New System.Drawing.Size(253, 23)
        Me.ComboBoxDiagnostic.TabIndex = 2
        Me.ComboBoxDiagnostic.ValueMember = "key"
        '
        'RichTextBoxTerminalScreen
        '
        Me.RichTextBoxTerminalScreen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxTerminalScreen.BackColor = System.Drawing.Color.White
        Me.RichTextBoxTerminalScreen.ContextMenuStrip = Me.ContextMenuTerminalScreen
        Me.RichTextBoxTerminalScreen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RichTextBoxTerminalScreen.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.RichTextBoxTerminalScreen.HideSelection = False
        Me.RichTextBoxTerminalScreen.Location = New System.Drawing.Point(24, 62)
        Me.RichTextBoxTerminalScreen.MaxLength = 10000000
        Me.RichTextBoxTerminalScreen.Name = "RichTextBoxTerminalScreen"
        Me.RichTextBoxTerminalScreen.ReadOnly = True
        Me.RichTextBoxTerminalScreen.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBoxTerminalScreen.Size = New System.Drawing.Size(1056, 560)
        Me.RichTextBoxTerminalScreen.TabIndex = 10
        Me.RichTextBoxTerminalScreen.Text = ""
        '
        'ContextMenuTerminalScreen
        '
        Me.ContextMenuTerminalScreen.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuTerminalScreen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearAllToolStripMenuItem, Me.CopyToolStripMenuItem})
        Me.ContextMenuTerminalScreen.Name = "ContextMenuTerminalScreen"
        Me.ContextMenuTerminalScreen.Size = New System.Drawing.Size(172, 48)
        '
        'ClearAllToolStripMenuItem
        '
        Me.ClearAllToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ClearAllToolStripMenuItem.Name = "ClearAllToolStripMenuItem"
        Me.ClearAllToolStripMenuItem.ShowShortcutKeys = False
        Me.ClearAllToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ClearAllToolStripMenuItem.Text = "Clear All"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CopyToolStripMenuItem.Text = "Copy to Clipboard"
        '
        'ButtonRefreshDiagnostics
        '
        Me.ButtonRefreshDiagnostics.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRefreshDiagnostics.BackColor = System.Drawing.Color.DarkOrange
        Me.ButtonRefreshDiagnostics.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshDiagnostics.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshDiagnostics.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonRefreshDiagnostics.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRefreshDiagnostics.ForeColor = System.Drawing.Color.White
        Me.ButtonRefreshDiagnostics.Location = New System.Drawing.Point(672, -478)
        Me.ButtonRefreshDiagnostics.Name = "ButtonRefreshDiagnostics"
        Me.ButtonRefreshDiagnostics.Size = New System.Drawing.Size(99, 22)
        Me.ButtonRefreshDiagnostics.TabIndex = 1
        Me.ButtonRefreshDiagnostics.Text = "Start"
        Me.ButtonRefreshDiagnostics.UseVisualStyleBackColor = False
        '
        'ButtonStopCapture
        '
        Me.ButtonStopCapture.BackgroundImage = CType(resources.GetObject("ButtonStopCapture.BackgroundImage"), System.Drawing.Image)
        Me.ButtonStopCapture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonStopCapture.FlatAppearance.BorderSize = 0
        Me.ButtonStopCapture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonStopCapture.Location = New System.Drawing.Point(570, 31)
        Me.ButtonStopCapture.Name = "ButtonStopCapture"
        Me.ButtonStopCapture.Size = New System.Drawing.Size(24, 25)
        Me.ButtonStopCapture.TabIndex = 8
        Me.ButtonStopCapture.UseVisualStyleBackColor = True
        '
        'ButtonStartCapture
        '
        Me.ButtonStartCapture.BackgroundImage = CType(resources.GetObject("ButtonStartCapture.BackgroundImage"), System.Drawing.Image)
        Me.ButtonStartCapture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonStartCapture.FlatAppearance.BorderSize = 0
        Me.ButtonStartCapture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonStartCapture.Location = New System.Drawing.Point(540, 31)
        Me.ButtonStartCapture.Name = "ButtonStartCapture"
        Me.ButtonStartCapture.Size = New System.Drawing.Size(24, 25)
        Me.ButtonStartCapture.TabIndex = 7
        Me.ButtonStartCapture.UseVisualStyleBackColor = True
        '
        'StopDiagnostics
        '
        Me.StopDiagnostics.BackgroundImage = CType(resources.GetObject("StopDiagnostics.BackgroundImage"), System.Drawing.Image)
        Me.StopDiagnostics.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StopDiagnostics.FlatAppearance.BorderSize = 0
        Me.StopDiagnostics.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StopDiagnostics.Location = New System.Drawing.Point(375, 31)
        Me.StopDiagnostics.Name = "StopDiagnostics"
        Me.StopDiagnostics.Size = New System.Drawing.Size(24, 25)
        Me.StopDiagnostics.TabIndex = 5
        Me.StopDiagnostics.UseVisualStyleBackColor = True
        '
        'PauseDiagnostics
        '
        Me.PauseDiagnostics.BackgroundImage = CType(resources.GetObject("PauseDiagnostics.BackgroundImage"), System.Drawing.Image)
        Me.PauseDiagnostics.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PauseDiagnostics.FlatAppearance.BorderSize = 0
        Me.PauseDiagnostics.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PauseDiagnostics.Location = New System.Drawing.Point(342, 31)
        Me.PauseDiagnostics.Name = "PauseDiagnostics"
        Me.PauseDiagnostics.Size = New System.Drawing.Size(24, 25)
        Me.PauseDiagnostics.TabIndex = 4
        Me.PauseDiagnostics.UseVisualStyleBackColor = True
        '
        'ButtonStartDiagnostics
        '
        Me.ButtonStartDiagnostics.BackgroundImage = CType(resources.GetObject("ButtonStartDiagnostics.BackgroundImage"), System.Drawing.Image)
        Me.ButtonStartDiagnostics.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonStartDiagnostics.FlatAppearance.BorderSize = 0
        Me.ButtonStartDiagnostics.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonStartDiagnostics.Location = New System.Drawing.Point(312, 31)
        Me.ButtonStartDiagnostics.Name = "ButtonStartDiagnostics"
        Me.ButtonStartDiagnostics.Size = New System.Drawing.Size(24, 25)
        Me.ButtonStartDiagnostics.TabIndex = 3
        Me.ButtonStartDiagnostics.UseVisualStyleBackColor = True
        '
        'TabPageRemoteMMI
        '
        Me.TabPageRemoteMMI.Controls.Add(Me.ButtonRefreshMMI)
        Me.TabPageRemoteMMI.Controls.Add(Me.TextBoxTouchScreenCaptureLocation)
        Me.TabPageRemoteMMI.Controls.Add(Me.TakeScreenshot)
        Me.TabPageRemoteMMI.Controls.Add(Me.PictureBoxDisplaySmall)
        Me.TabPageRemoteMMI.Controls.Add(Me.PictureBox2)
        Me.TabPageRemoteMMI.Location = New System.Drawing.Point(4, 24)
        Me.TabPageRemoteMMI.Name = TABNAME_MMI
        Me.TabPageRemoteMMI.Size = New System.Drawing.Size(1276, 871)
        Me.TabPageRemoteMMI.TabIndex = 6
        Me.TabPageRemoteMMI.Text = "Remote Touch Screen"
        Me.TabPageRemoteMMI.UseVisualStyleBackColor = True
        '
        'ButtonRefreshMMI
        '
        Me.ButtonRefreshMMI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRefreshMMI.Image = CType(resources.GetObject("ButtonRefreshMMI.Image"), System.Drawing.Image)
        Me.ButtonRefreshMMI.Location = New System.Drawing.Point(1034, 13)
        Me.ButtonRefreshMMI.Name = "ButtonRefreshMMI"
        Me.ButtonRefreshMMI.Size = New System.Drawing.Size(54, 53)
        Me.ButtonRefreshMMI.TabIndex = 7
        ToolTips.SetToolTip(Me.ButtonRefreshMMI, "Refresh")
        Me.ButtonRefreshMMI.UseVisualStyleBackColor = True
        '
        'TextBoxTouchScreenCaptureLocation
        '
        Me.TextBoxTouchScreenCaptureLocation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTouchScreenCaptureLocation.Enabled = False
        Me.TextBoxTouchScreenCaptureLocation.Location = New System.Drawing.Point(116, 390)
        Me.TextBoxTouchScreenCaptureLocation.MaximumSize = New System.Drawing.Size(474, 25)
        Me.TextBoxTouchScreenCaptureLocation.MinimumSize = New System.Drawing.Size(474, 25)
        Me.TextBoxTouchScreenCaptureLocation.Name = "TextBoxTouchScreenCaptureLocation"
        Me.TextBoxTouchScreenCaptureLocation.Size = New System.Drawing.Size(474, 21)
        Me.TextBoxTouchScreenCaptureLocation.TabIndex = 6
        Me.TextBoxTouchScreenCaptureLocation.Text = "C:\ScreenCaptures\"
        Me.TextBoxTouchScreenCaptureLocation.Visible = False
        '
        'TakeScreenshot
        '
        Me.TakeScreenshot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TakeScreenshot.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TakeScreenshot.Enabled = False
        Me.TakeScreenshot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TakeScreenshot.Location = New System.Drawing.Point(116, 422)
        Me.TakeScreenshot.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TakeScreenshot.MaximumSize = New System.Drawing.Size(144, 25)
        Me.TakeScreenshot.MinimumSize = New System.Drawing.Size(144, 25)
        Me.TakeScreenshot.Name = "TakeScreenshot"
        Me.TakeScreenshot.Size = New System.Drawing.Size(144, 25)
        Me.TakeScreenshot.TabIndex = 5
        Me.TakeScreenshot.Text = "Take Screenshot"
        Me.TakeScreenshot.UseVisualStyleBackColor = True
        Me.TakeScreenshot.Visible = False
        '
        'PictureBoxDisplaySmall
        '
        Me.PictureBoxDisplaySmall.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxDisplaySmall.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxDisplaySmall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBoxDisplaySmall.Location = New System.Drawing.Point(248, 164)
        Me.PictureBoxDisplaySmall.MaximumSize = New System.Drawing.Size(248, 134)
        Me.PictureBoxDisplaySmall.MinimumSize = New System.Drawing.Size(248, 134)
        Me.PictureBoxDisplaySmall.Name = "PictureBoxDisplaySmall"
        Me.PictureBoxDisplaySmall.Size = New System.Drawing.Size(248, 134)
        Me.PictureBoxDisplaySmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDisplaySmall.TabIndex = 4
        Me.PictureBoxDisplaySmall.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(52, 27)
        Me.PictureBox2.MaximumSize = New System.Drawing.Size(615, 455)
        Me.PictureBox2.MinimumSize = New System.Drawing.Size(615, 455)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(615, 455)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'TabPageAdditional
        '
        Me.TabPageAdditional.Controls.Add(Me.GroupBoxNTP)
        Me.TabPageAdditional.Controls.Add(Me.GroupBoxDefaultKey)
        Me.TabPageAdditional.Controls.Add(Me.ProgressBarAdditional)
        Me.TabPageAdditional.Controls.Add(Me.ButtonImportBrowse)
        Me.TabPageAdditional.Controls.Add(Me.GroupBox6)
        Me.TabPageAdditional.Controls.Add(Me.GroupBox5)
        Me.TabPageAdditional.Controls.Add(Me.ButtonExportBrowse)
        Me.TabPageAdditional.Controls.Add(Me.GroupBox4)
        Me.TabPageAdditional.Controls.Add(Me.GroupBox3)
        Me.TabPageAdditional.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabPageAdditional.Location = New System.Drawing.Point(4, 24)
        Me.TabPageAdditional.Name = TABNAME_ADDITIONAL
        Me.TabPageAdditional.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAdditional.Size = New System.Drawing.Size(1276, 871)
        Me.TabPageAdditional.TabIndex = 7
        Me.TabPageAdditional.Text = "Additional Settings"
        Me.TabPageAdditional.UseVisualStyleBackColor = True
        '
        'GroupBoxNTP
        '
        Me.GroupBoxNTP.Controls.Add(Me.ButtonNtpAlternativePoolSave)
        Me.GroupBoxNTP.Controls.Add(Me.LabelLicenceStatus)
        Me.GroupBoxNTP.Controls.Add(Me.TextBoxNtpAlternativePool)
        Me.GroupBoxNTP.Location = New System.Drawing.Point(104, 320)
        Me.GroupBoxNTP.Name = "GroupBoxNTP"
        Me.GroupBoxNTP.Size = New System.Drawing.Size(652, 43)
        Me.GroupBoxNTP.TabIndex = 49
        Me.GroupBoxNTP.TabStop = False
        Me.GroupBoxNTP.Text = "NTP Alternative Pool"
        '
        'ButtonNtpAlternativePoolSave
        '
        Me.ButtonNtpAlternativePoolSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNtpAlternativePoolSave.ForeColor = System.Drawing.Color.Black
        Me.ButtonNtpAlternativePoolSave.Location = New System.Drawing.Point(484, 14)
        Me.ButtonNtpAlternativePoolSave.Name = "ButtonNtpAlternativePoolSave"
        Me.ButtonNtpAlternativePoolSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNtpAlternativePoolSave.TabIndex = 49
        Me.ButtonNtpAlternativePoolSave.Text = "Save"
        Me.ButtonNtpAlternativePoolSave.UseVisualStyleBackColor = True
        '
        'LabelLicenceStatus
        '
        Me.LabelLicenceStatus.AutoSize = True
        Me.LabelLicenceStatus.Location = New System.Drawing.Point(606, 8)
        Me.LabelLicenceStatus.Name = "LabelLicenceStatus"
        Me.LabelLicenceStatus.Size = New System.Drawing.Size(0, 15)
        Me.LabelLicenceStatus.TabIndex = 48
        '
        'TextBoxNtpAlternativePool
        '
        Me.TextBoxNtpAlternativePool.Location = New System.Drawing.Point(6, 16)
        Me.TextBoxNtpAlternativePool.MaxLength = 48
        Me.TextBoxNtpAlternativePool.Name = "TextBoxNtpAlternativePool"
        Me.TextBoxNtpAlternativePool.Size = New System.Drawing.Size(472, 21)
        Me.TextBoxNtpAlternativePool.TabIndex = 47
        '
        'GroupBoxDefaultKey
        '
        Me.GroupBoxDefaultKey.Controls.Add(Me.ButtonDefaultKey)
        Me.GroupBoxDefaultKey.Controls.Add(Me.Label72)
        Me.GroupBoxDefaultKey.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDefaultKey.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxDefaultKey.Location = New System.Drawing.Point(615, 125)
        Me.GroupBoxDefaultKey.Name = "GroupBoxDefaultKey"
        Me.GroupBoxDefaultKey.Size = New System.Drawing.Size(142, 103)
        Me.GroupBoxDefaultKey.TabIndex = 3
        Me.GroupBoxDefaultKey.TabStop = False
        Me.GroupBoxDefaultKey.Text = "Default Key"
        '
        'ButtonDefaultKey
        '
        Me.ButtonDefaultKey.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDefaultKey.ForeColor = System.Drawing.Color.Black
        Me.ButtonDefaultKey.Location = New System.Drawing.Point(36, 74)
        Me.ButtonDefaultKey.Name = "ButtonDefaultKey"
        Me.ButtonDefaultKey.Size = New System.Drawing.Size(75, 23)
        Me.ButtonDefaultKey.TabIndex = 0
        Me.ButtonDefaultKey.Text = "Default"
        Me.ButtonDefaultKey.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(6, 16)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(130, 84)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "Warning! By clicking the button below the terminal may lose contact with the ARC." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProgressBarAdditional
        '
        Me.ProgressBarAdditional.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarAdditional.Location = New System.Drawing.Point(99, 376)
        Me.ProgressBarAdditional.MarqueeAnimationSpeed = 10000
        Me.ProgressBarAdditional.Maximum = 100
        Me.ProgressBarAdditional.Name = "ProgressBarAdditional"
        Me.ProgressBarAdditional.Size = New System.Drawing.Size(658, 25)
        Me.ProgressBarAdditional.Step = 7
        Me.ProgressBarAdditional.TabIndex = 44
        Me.ProgressBarAdditional.Visible = False
        '
        'ButtonImportBrowse
        '
        Me.ButtonImportBrowse.Enabled = False
        Me.ButtonImportBrowse.ForeColor = System.Drawing.Color.Black
        Me.ButtonImportBrowse.Location = New System.Drawing.Point(564, 424)
        Me.ButtonImportBrowse.Name = "ButtonImportBrowse"
        Me.ButtonImportBrowse.Size = New System.Drawing.Size(75, 23)
        Me.ButtonImportBrowse.TabIndex = 5
        Me.ButtonImportBrowse.Text = "Browse..."
        Me.ButtonImportBrowse.UseVisualStyleBackColor = True
        Me.ButtonImportBrowse.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Buttonreset)
        Me.GroupBox6.Controls.Add(Me.Label57)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBox6.Location = New System.Drawing.Point(465, 234)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(292, 77)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Reset Terminal"
        '
        'Buttonreset
        '
        Me.Buttonreset.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buttonreset.ForeColor = System.Drawing.Color.Black
        Me.Buttonreset.Location = New System.Drawing.Point(116, 48)
        Me.Buttonreset.Name = "Buttonreset"
        Me.Buttonreset.Size = New System.Drawing.Size(75, 23)
        Me.Buttonreset.TabIndex = 0
        Me.Buttonreset.Text = "Reset"
        Me.Buttonreset.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(6, 14)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(286, 44)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "Warning! Resetting your terminal will cause you to lose your connection." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ButtonImportLoad)
        Me.GroupBox5.Controls.Add(Me.ButtonExportSave)
        Me.GroupBox5.Controls.Add(Me.TextBoxImportLocation)
        Me.GroupBox5.Controls.Add(Me.TextBoxExportDestination)
        Me.GroupBox5.Controls.Add(Me.Label56)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBox5.Location = New System.Drawing.Point(99, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(658, 113)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Import / Export Settings"
        '
        'ButtonImportLoad
        '
        Me.ButtonImportLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonImportLoad.ForeColor = System.Drawing.Color.Black
        Me.ButtonImportLoad.Location = New System.Drawing.Point(568, 79)
        Me.ButtonImportLoad.Name = "ButtonImportLoad"
        Me.ButtonImportLoad.Size = New System.Drawing.Size(75, 23)
        Me.ButtonImportLoad.TabIndex = 3
        Me.ButtonImportLoad.Text = "Load"
        Me.ButtonImportLoad.UseVisualStyleBackColor = True
        '
        'ButtonExportSave
        '
        Me.ButtonExportSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExportSave.ForeColor = System.Drawing.Color.Black
        Me.ButtonExportSave.Location = New System.Drawing.Point(568, 36)
        Me.ButtonExportSave.Name = "ButtonExportSave"
        Me.ButtonExportSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonExportSave.TabIndex = 1
        Me.ButtonExportSave.Text = "Save"
        Me.ButtonExportSave.UseVisualStyleBackColor = True
        '
        'TextBoxImportLocation
        '
        Me.TextBoxImportLocation.Location = New System.Drawing.Point(9, 81)
        Me.TextBoxImportLocation.Name = "TextBoxImportLocation"
        Me.TextBoxImportLocation.Size = New System.Drawing.Size(541, 24)
        Me.TextBoxImportLocation.TabIndex = 2
        '
        'TextBoxExportDestination
        '
        Me.TextBoxExportDestination.Location = New System.Drawing.Point(9, 38)
        Me.TextBoxExportDestination.Name = "TextBoxExportDestination"
        Me.TextBoxExportDestination.Size = New System.Drawing.Size(541, 24)
        Me.TextBoxExportDestination.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(6, 62)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(108, 18)
        Me.Label56.TabIndex = 8
        Me.Label56.Text = "Import Source"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(6, 18)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(140, 18)
        Me.Label55.TabIndex = 7
        Me.Label55.Text = "Export Destination"
        '
        'ButtonExportBrowse
        '
        Me.ButtonExportBrowse.ForeColor = System.Drawing.Color.Black
        Me.ButtonExportBrowse.Location = New System.Drawing.Point(474, 424)
        Me.ButtonExportBrowse.Name = "ButtonExportBrowse"
        Me.ButtonExportBrowse.Size = New System.Drawing.Size(75, 23)
        Me.ButtonExportBrowse.TabIndex = 4
        Me.ButtonExportBrowse.Text = "Browse..."
        Me.ButtonExportBrowse.UseVisualStyleBackColor = True
        Me.ButtonExportBrowse.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ButtonChangePassword)
        Me.GroupBox4.Controls.Add(Me.TextBoxConfirmPassword)
        Me.GroupBox4.Controls.Add(Me.TextBoxNewPassword)
        Me.GroupBox4.Controls.Add(Me.TextBoxOldPassword)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBox4.Location = New System.Drawing.Point(99, 125)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(357, 186)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Password Control"
        '
        'ButtonChangePassword
        '
        Me.ButtonChangePassword.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonChangePassword.ForeColor = System.Drawing.Color.Black
        Me.ButtonChangePassword.Location = New System.Drawing.Point(276, 157)
        Me.ButtonChangePassword.Name = "ButtonChangePassword"
        Me.ButtonChangePassword.Size = New System.Drawing.Size(75, 23)
        Me.ButtonChangePassword.TabIndex = 6
        Me.ButtonChangePassword.Text = "Confirm"
        Me.ButtonChangePassword.UseVisualStyleBackColor = True
        '
        'TextBoxConfirmPassword
        '
        Me.TextBoxConfirmPassword.Location = New System.Drawing.Point(9, 125)
        Me.TextBoxConfirmPassword.MaxLength = 32
        Me.TextBoxConfirmPassword.Name = "TextBoxConfirmPassword"
        Me.TextBoxConfirmPassword.Size = New System.Drawing.Size(343, 24)
        Me.TextBoxConfirmPassword.TabIndex = 2
        Me.TextBoxConfirmPassword.UseSystemPasswordChar = True
        '
        'TextBoxNewPassword
        '
        Me.TextBoxNewPassword.Location = New System.Drawing.Point(9, 81)
        Me.TextBoxNewPassword.MaxLength = 32
        Me.TextBoxNewPassword.Name = "TextBoxNewPassword"
        Me.TextBoxNewPassword.Size = New System.Drawing.Size(343, 24)
        Me.TextBoxNewPassword.TabIndex = 1
        Me.TextBoxNewPassword.UseSystemPasswordChar = True
        '
        'TextBoxOldPassword
        '
        Me.TextBoxOldPassword.Location = New System.Drawing.Point(9, 38)
        Me.TextBoxOldPassword.MaxLength = 32
        Me.TextBoxOldPassword.Name = "TextBoxOldPassword"
        Me.TextBoxOldPassword.Size = New System.Drawing.Size(343, 24)
        Me.TextBoxOldPassword.TabIndex = 0
        Me.TextBoxOldPassword.UseSystemPasswordChar = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(6, 105)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(172, 18)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "Confirm New Password"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(6, 62)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(112, 18)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "New Password"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(6, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(106, 18)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Old Password"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonDefault)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBox3.Location = New System.Drawing.Point(465, 125)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(142, 103)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Default Terminal"
        '
        'ButtonDefault
        '
        Me.ButtonDefault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDefault.ForeColor = System.Drawing.Color.Black
        Me.ButtonDefault.Location = New System.Drawing.Point(35, 74)
        Me.ButtonDefault.Name = "ButtonDefault"
        Me.ButtonDefault.Size = New System.Drawing.Size(75, 23)
        Me.ButtonDefault.TabIndex = 0
        Me.ButtonDefault.Text = "Default"
        Me.ButtonDefault.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(6, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(130, 84)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Warning! By clicking the button below all settings in the terminal will be lost." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPageEvent
        '
        Me.TabPageEvent.Controls.Add(Me.btnCancelLog)
        Me.TabPageEvent.Controls.Add(Me.Label44)
        Me.TabPageEvent.Controls.Add(Me.Label43)
        Me.TabPageEvent.Controls.Add(Me.Label42)
        Me.TabPageEvent.Controls.Add(Me.btnSaveEventLog)
        Me.TabPageEvent.Controls.Add(Me.btnClearEventLog)
        Me.TabPageEvent.Controls.Add(Me.btnRefreshLog)
        Me.TabPageEvent.Controls.Add(Me.RichTextBoxEventLog)
        Me.TabPageEvent.Location = New System.Drawing.Point(4, 24)
        Me.TabPageEvent.Name = TABNAME_EVENT
        Me.TabPageEvent.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEvent.Size = New System.Drawing.Size(1276, 871)
        Me.TabPageEvent.TabIndex = 10
        Me.TabPageEvent.Text = "Event Log"
        Me.TabPageEvent.UseVisualStyleBackColor = True
        '
        'btnCancelLog
        '
        Me.btnCancelLog.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelLog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancelLog.FlatAppearance.BorderSize = 0
        Me.btnCancelLog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancelLog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelLog.ForeColor = System.Drawing.Color.White
        Me.btnCancelLog.Location = New System.Drawing.Point(138, 36)
        Me.btnCancelLog.Name = "btnCancelLog"
        Me.btnCancelLog.Size = New System.Drawing.Size(120, 23)
        Me.btnCancelLog.TabIndex = 1
        Me.btnCancelLog.Text = "Cancel"
        Me.btnCancelLog.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label44.Location = New System.Drawing.Point(1016, 14)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(65, 18)
        Me.Label44.TabIndex = 53
        Me.Label44.Text = "Log File"
        Me.Label44.Visible = False
        '
        'Label43
        '
        Me.Label43.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label43.Location = New System.Drawing.Point(390, 14)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(59, 18)
        Me.Label43.TabIndex = 52
        Me.Label43.Text = "Display"
        Me.Label43.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label42.Location = New System.Drawing.Point(30, 14)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(81, 18)
        Me.Label42.TabIndex = 51
        Me.Label42.Text = "Event Log"
        '
        'btnSaveEventLog
        '
        Me.btnSaveEventLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveEventLog.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveEventLog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaveEventLog.FlatAppearance.BorderSize = 0
        Me.btnSaveEventLog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveEventLog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveEventLog.ForeColor = System.Drawing.Color.White
        Me.btnSaveEventLog.Location = New System.Drawing.Point(977, 36)
        Me.btnSaveEventLog.Name = "btnSaveEventLog"
        Me.btnSaveEventLog.Size = New System.Drawing.Size(120, 23)
        Me.btnSaveEventLog.TabIndex = 3
        Me.btnSaveEventLog.Text = "Save Log..."
        Me.btnSaveEventLog.UseVisualStyleBackColor = False
        '
        'btnClearEventLog
        '
        Me.btnClearEventLog.BackColor = System.Drawing.Color.Transparent
        Me.btnClearEventLog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClearEventLog.FlatAppearance.BorderSize = 0
        Me.btnClearEventLog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearEventLog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearEventLog.ForeColor = System.Drawing.Color.White
        Me.btnClearEventLog.Location = New System.Drawing.Point(267, 36)
        Me.btnClearEventLog.MaximumSize = New System.Drawing.Size(120, 23)
        Me.btnClearEventLog.Name = "btnClearEventLog"
        Me.btnClearEventLog.Size = New System.Drawing.Size(120, 23)
        Me.btnClearEventLog.TabIndex = 2
        Me.btnClearEventLog.Text = "Clear Display"
        Me.btnClearEventLog.UseVisualStyleBackColor = False
        '
        'btnRefreshLog
        '
        Me.btnRefreshLog.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshLog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshLog.FlatAppearance.BorderSize = 0
        Me.btnRefreshLog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRefreshLog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshLog.ForeColor = System.Drawing.Color.White
        Me.btnRefreshLog.Location = New System.Drawing.Point(9, 36)
        Me.btnRefreshLog.Name = "btnRefreshLog"
        Me.btnRefreshLog.Size = New System.Drawing.Size(120, 23)
        Me.btnRefreshLog.TabIndex = 0
        Me.btnRefreshLog.Text = "Refresh Log"
        Me.btnRefreshLog.UseVisualStyleBackColor = False
        '
        'RichTextBoxEventLog
        '
        Me.RichTextBoxEventLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxEventLog.BackColor = System.Drawing.Color.White
        Me.RichTextBoxEventLog.ContextMenuStrip = Me.ContextMenuTerminalScreen
        Me.RichTextBoxEventLog.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RichTextBoxEventLog.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxEventLog.HideSelection = False
        Me.RichTextBoxEventLog.Location = New System.Drawing.Point(12, 65)
        Me.RichTextBoxEventLog.MaxLength = 10000000
        Me.RichTextBoxEventLog.Name = "RichTextBoxEventLog"
        Me.RichTextBoxEventLog.ReadOnly = True
        Me.RichTextBoxEventLog.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBoxEventLog.Size = New System.Drawing.Size(1110, 600)
        Me.RichTextBoxEventLog.TabIndex = 4
        Me.RichTextBoxEventLog.Text = ""
        Me.RichTextBoxEventLog.WordWrap = False
        '
        'Timer
        '
        Me.Timer.Interval = 2500
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "txt"
        Me.SaveFileDialog.OverwritePrompt = False
        '
        'BackgroundWorker
        '
        Me.BackgroundWorker.WorkerReportsProgress = True
        Me.BackgroundWorker.WorkerSupportsCancellation = True
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "txt"
        Me.OpenFileDialog.Title = "Import Terminal Configuration File"
        '
        'PictureBoxToolboxLogo
        '
        Me.PictureBoxToolboxLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxToolboxLogo.BackgroundImage = CType(resources.GetObject("PictureBoxToolboxLogo.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxToolboxLogo.Image = CType(resources.GetObject("PictureBoxToolboxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxToolboxLogo.Location = New System.Drawing.Point(1, 32)
        Me.PictureBoxToolboxLogo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.PictureBoxToolboxLogo.Name = "PictureBoxToolboxLogo"
        Me.PictureBoxToolboxLogo.Size = New System.Drawing.Size(288, 40)
        Me.PictureBoxToolboxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxToolboxLogo.TabIndex = 20
        Me.PictureBoxToolboxLogo.TabStop = False
        '
        'PictureBoxCompanyLogo
        '
        Me.PictureBoxCompanyLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxCompanyLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxCompanyLogo.BackgroundImage = Global.IRISToolbox.My.Resources.Resources.Blue_banner_for_IRIS_Toolbox_hex004c93
        Me.PictureBoxCompanyLogo.Image = CType(resources.GetObject("PictureBoxCompanyLogo.Image"), System.Drawing.Image)
        Me.PictureBoxCompanyLogo.Location = New System.Drawing.Point(960, 32)
        Me.PictureBoxCompanyLogo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PictureBoxCompanyLogo.Name = "PictureBoxCompanyLogo"
        Me.PictureBoxCompanyLogo.Size = New System.Drawing.Size(322, 40)
        Me.PictureBoxCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxCompanyLogo.TabIndex = 21
        Me.PictureBoxCompanyLogo.TabStop = False
        '
        'PictureBoxConfigurationBanner
        '
        Me.PictureBoxConfigurationBanner.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxConfigurationBanner.Image = Global.IRISToolbox.My.Resources.Resources.Blue_banner_for_IRIS_Toolbox_hex004c93
        Me.PictureBoxConfigurationBanner.Location = New System.Drawing.Point(-2, 0)
        Me.PictureBoxConfigurationBanner.Name = "PictureBoxConfigurationBanner"
        Me.PictureBoxConfigurationBanner.Size = New System.Drawing.Size(1284, 99)
        Me.PictureBoxConfigurationBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxConfigurationBanner.TabIndex = 11
        Me.PictureBoxConfigurationBanner.TabStop = False
        '
        'LabelConfigurationToolBoxLogo
        '
        Me.LabelConfigurationToolBoxLogo.AutoSize = True
        Me.LabelConfigurationToolBoxLogo.BackColor = System.Drawing.Color.Transparent
        Me.LabelConfigurationToolBoxLogo.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConfigurationToolBoxLogo.ForeColor = System.Drawing.Color.White
        Me.LabelConfigurationToolBoxLogo.Location = New System.Drawing.Point(20, 30)
        Me.LabelConfigurationToolBoxLogo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelConfigurationToolBoxLogo.Name = "LabelConfigurationToolBoxLogo"
        Me.LabelConfigurationToolBoxLogo.Size = New System.Drawing.Size(292, 45)
        Me.LabelConfigurationToolBoxLogo.TabIndex = 24
        Me.LabelConfigurationToolBoxLogo.Text = "Connected Tool"
        Me.LabelConfigurationToolBoxLogo.Visible = False
        '
        'nProgressBarGPRSSignal
        '
        Me.nProgressBarGPRSSignal.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.nProgressBarGPRSSignal.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.nProgressBarGPRSSignal.BackColor = System.Drawing.Color.Transparent
        Me.nProgressBarGPRSSignal.Enabled = False
        Me.nProgressBarGPRSSignal.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.nProgressBarGPRSSignal.GlowMode = NeroBar.NeroBarGlowModes.ProgressOnly
        Me.nProgressBarGPRSSignal.Location = New System.Drawing.Point(6, 107)
        Me.nProgressBarGPRSSignal.MaxValue = 31.0R
        Me.nProgressBarGPRSSignal.Name = "nProgressBarGPRSSignal"
        Me.nProgressBarGPRSSignal.PercentageBasedOn = NeroBar.NeroBarPercentageCalculationModes.WholeControl
        Me.nProgressBarGPRSSignal.Segment2StartThreshold = 31.0R
        Me.nProgressBarGPRSSignal.Segment3StartThreshold = 31.0R
        Me.nProgressBarGPRSSignal.SegmentCount = NeroBar.NeroBarSegments.One
        Me.nProgressBarGPRSSignal.Size = New System.Drawing.Size(178, 20)
        Me.nProgressBarGPRSSignal.TabIndex = 7
        Me.nProgressBarGPRSSignal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NeroBarWifiSignalStrength
        '
        Me.NeroBarWifiSignalStrength.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NeroBarWifiSignalStrength.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.NeroBarWifiSignalStrength.BackColor = System.Drawing.Color.Transparent
        Me.NeroBarWifiSignalStrength.Enabled = False
        Me.NeroBarWifiSignalStrength.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.NeroBarWifiSignalStrength.GlowMode = NeroBar.NeroBarGlowModes.ProgressOnly
        Me.NeroBarWifiSignalStrength.Location = New System.Drawing.Point(5, 360)
        Me.NeroBarWifiSignalStrength.MaxValue = 80.0R
        Me.NeroBarWifiSignalStrength.Name = "NeroBarWifiSignalStrength"
        Me.NeroBarWifiSignalStrength.PercentageBasedOn = NeroBar.NeroBarPercentageCalculationModes.WholeControl
        Me.NeroBarWifiSignalStrength.Segment2StartThreshold = 31.0R
        Me.NeroBarWifiSignalStrength.Segment3StartThreshold = 31.0R
        Me.NeroBarWifiSignalStrength.SegmentCount = NeroBar.NeroBarSegments.One
        Me.NeroBarWifiSignalStrength.Size = New System.Drawing.Size(178, 20)
        Me.NeroBarWifiSignalStrength.TabIndex = 53
        Me.NeroBarWifiSignalStrength.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputPinConfiguration1
        '
        Me.InputPinConfiguration1.AlarmMessageEnabled = True
        Me.InputPinConfiguration1.CIDEventPrompt = "Event"
        Me.InputPinConfiguration1.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration1.CIDMessage = ""
        Me.InputPinConfiguration1.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration1.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration1.EnablePin = False
        Me.InputPinConfiguration1.FFAlarmMessage = CType(0, Short)
        Me.InputPinConfiguration1.FFNonCombinedAlarmMessage = CType(0, Short)
        Me.InputPinConfiguration1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration1.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration1.InvertPin = False
        Me.InputPinConfiguration1.isNG = True
        Me.InputPinConfiguration1.Location = New System.Drawing.Point(6, 50)
        Me.InputPinConfiguration1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration1.MonitorTamper = False
        Me.InputPinConfiguration1.Name = "InputPinConfiguration1"
        Me.InputPinConfiguration1.Pin = "1"
        Me.InputPinConfiguration1.protocol = IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration1.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration1.SIADeactivationPrompt = "Deactivation Message"
    End Sub

End Class
