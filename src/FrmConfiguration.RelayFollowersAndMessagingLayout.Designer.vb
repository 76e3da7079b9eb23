Partial Class FrmConfiguration
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.TextBoxRelayDeactivation4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayDeactivation4.Location = New System.Drawing.Point(372, 118)
        Me.TextBoxRelayDeactivation4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayDeactivation4.MaxLength = 30
        Me.TextBoxRelayDeactivation4.Name = "TextBoxRelayDeactivation4"
        Me.TextBoxRelayDeactivation4.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayDeactivation4.TabIndex = 11
        '
        'TextBoxRelayActivation1
        '
        Me.TextBoxRelayActivation1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayActivation1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayActivation1.Location = New System.Drawing.Point(192, 34)
        Me.TextBoxRelayActivation1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayActivation1.MaxLength = 30
        Me.TextBoxRelayActivation1.Name = "TextBoxRelayActivation1"
        Me.TextBoxRelayActivation1.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayActivation1.TabIndex = 1
        '
        'TextBoxRelayActivation3
        '
        Me.TextBoxRelayActivation3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayActivation3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayActivation3.Location = New System.Drawing.Point(192, 90)
        Me.TextBoxRelayActivation3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayActivation3.MaxLength = 30
        Me.TextBoxRelayActivation3.Name = "TextBoxRelayActivation3"
        Me.TextBoxRelayActivation3.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayActivation3.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(371, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 15)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Message to Close"
        '
        'TextBoxRelayPhoneNumber2
        '
        Me.TextBoxRelayPhoneNumber2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayPhoneNumber2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayPhoneNumber2.Location = New System.Drawing.Point(9, 62)
        Me.TextBoxRelayPhoneNumber2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayPhoneNumber2.Name = "TextBoxRelayPhoneNumber2"
        Me.TextBoxRelayPhoneNumber2.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayPhoneNumber2.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(191, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 15)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "Message to Open"
        '
        'TextBoxRelayPhoneNumber1
        '
        Me.TextBoxRelayPhoneNumber1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayPhoneNumber1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayPhoneNumber1.Location = New System.Drawing.Point(9, 34)
        Me.TextBoxRelayPhoneNumber1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayPhoneNumber1.Name = "TextBoxRelayPhoneNumber1"
        Me.TextBoxRelayPhoneNumber1.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayPhoneNumber1.TabIndex = 0
        '
        'TextBoxRelayActivation2
        '
        Me.TextBoxRelayActivation2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayActivation2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayActivation2.Location = New System.Drawing.Point(192, 62)
        Me.TextBoxRelayActivation2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayActivation2.MaxLength = 30
        Me.TextBoxRelayActivation2.Name = "TextBoxRelayActivation2"
        Me.TextBoxRelayActivation2.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayActivation2.TabIndex = 4
        '
        'GroupBoxRelaysInverts
        '
        Me.GroupBoxRelaysInverts.Controls.Add(Me.CheckBoxRelayGInvert)
        Me.GroupBoxRelaysInverts.Controls.Add(Me.CheckBoxRelayFInvert)
        Me.GroupBoxRelaysInverts.Controls.Add(Me.CheckBoxRelayEInvert)
        Me.GroupBoxRelaysInverts.Controls.Add(Me.CheckBoxRelayBInvert)
        Me.GroupBoxRelaysInverts.Controls.Add(Me.CheckBoxRelayDInvert)
        Me.GroupBoxRelaysInverts.Controls.Add(Me.CheckBoxRelayCInvert)
        Me.GroupBoxRelaysInverts.Controls.Add(Me.CheckBoxRelayAInvert)
        Me.GroupBoxRelaysInverts.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRelaysInverts.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxRelaysInverts.Location = New System.Drawing.Point(3, 634)
        Me.GroupBoxRelaysInverts.Name = "GroupBoxRelaysInverts"
        Me.GroupBoxRelaysInverts.Size = New System.Drawing.Size(670, 52)
        Me.GroupBoxRelaysInverts.TabIndex = 4
        Me.GroupBoxRelaysInverts.TabStop = False
        Me.GroupBoxRelaysInverts.Text = "Invert Relays"
        '
        'CheckBoxRelayGInvert
        '
        Me.CheckBoxRelayGInvert.AutoSize = True
        Me.CheckBoxRelayGInvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayGInvert.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayGInvert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayGInvert.Location = New System.Drawing.Point(575, 23)
        Me.CheckBoxRelayGInvert.Name = "CheckBoxRelayGInvert"
        Me.CheckBoxRelayGInvert.Size = New System.Drawing.Size(68, 19)
        Me.CheckBoxRelayGInvert.TabIndex = 6
        Me.CheckBoxRelayGInvert.Text = "Relay G"
        Me.CheckBoxRelayGInvert.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayFInvert
        '
        Me.CheckBoxRelayFInvert.AutoSize = True
        Me.CheckBoxRelayFInvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayFInvert.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayFInvert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayFInvert.Location = New System.Drawing.Point(480, 23)
        Me.CheckBoxRelayFInvert.Name = "CheckBoxRelayFInvert"
        Me.CheckBoxRelayFInvert.Size = New System.Drawing.Size(66, 19)
        Me.CheckBoxRelayFInvert.TabIndex = 5
        Me.CheckBoxRelayFInvert.Text = "Relay F"
        Me.CheckBoxRelayFInvert.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayEInvert
        '
        Me.CheckBoxRelayEInvert.AutoSize = True
        Me.CheckBoxRelayEInvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayEInvert.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayEInvert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayEInvert.Location = New System.Drawing.Point(385, 23)
        Me.CheckBoxRelayEInvert.Name = "CheckBoxRelayEInvert"
        Me.CheckBoxRelayEInvert.Size = New System.Drawing.Size(67, 19)
        Me.CheckBoxRelayEInvert.TabIndex = 4
        Me.CheckBoxRelayEInvert.Text = "Relay E"
        Me.CheckBoxRelayEInvert.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayBInvert
        '
        Me.CheckBoxRelayBInvert.AutoSize = True
        Me.CheckBoxRelayBInvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayBInvert.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayBInvert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayBInvert.Location = New System.Drawing.Point(100, 23)
        Me.CheckBoxRelayBInvert.Name = "CheckBoxRelayBInvert"
        Me.CheckBoxRelayBInvert.Size = New System.Drawing.Size(68, 19)
        Me.CheckBoxRelayBInvert.TabIndex = 1
        Me.CheckBoxRelayBInvert.Text = "Relay B"
        Me.CheckBoxRelayBInvert.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayDInvert
        '
        Me.CheckBoxRelayDInvert.AutoSize = True
        Me.CheckBoxRelayDInvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayDInvert.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayDInvert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayDInvert.Location = New System.Drawing.Point(290, 23)
        Me.CheckBoxRelayDInvert.Name = "CheckBoxRelayDInvert"
        Me.CheckBoxRelayDInvert.Size = New System.Drawing.Size(68, 19)
        Me.CheckBoxRelayDInvert.TabIndex = 3
        Me.CheckBoxRelayDInvert.Text = "Relay D"
        Me.CheckBoxRelayDInvert.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayCInvert
        '
        Me.CheckBoxRelayCInvert.AutoSize = True
        Me.CheckBoxRelayCInvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayCInvert.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayCInvert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayCInvert.Location = New System.Drawing.Point(195, 23)
        Me.CheckBoxRelayCInvert.Name = "CheckBoxRelayCInvert"
        Me.CheckBoxRelayCInvert.Size = New System.Drawing.Size(68, 19)
        Me.CheckBoxRelayCInvert.TabIndex = 2
        Me.CheckBoxRelayCInvert.Text = "Relay C"
        Me.CheckBoxRelayCInvert.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayAInvert
        '
        Me.CheckBoxRelayAInvert.AutoSize = True
        Me.CheckBoxRelayAInvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayAInvert.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayAInvert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayAInvert.Location = New System.Drawing.Point(9, 23)
        Me.CheckBoxRelayAInvert.Name = "CheckBoxRelayAInvert"
        Me.CheckBoxRelayAInvert.Size = New System.Drawing.Size(68, 19)
        Me.CheckBoxRelayAInvert.TabIndex = 0
        Me.CheckBoxRelayAInvert.Text = "Relay A"
        Me.CheckBoxRelayAInvert.UseVisualStyleBackColor = True
        '
        'GroupBoxRelayFollowers
        '
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerPinRelay7)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerCloseDelayRelay7)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerOpenDelayRelay7)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerPinRelay6)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerCloseDelayRelay6)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerOpenDelayRelay6)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerPinRelay5)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerCloseDelayRelay5)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerOpenDelayRelay5)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.CheckBoxRelayFollowerInvertRelay7)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerRelay7)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.CheckBoxRelayFollowerInvertRelay6)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerRelay6)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.CheckBoxRelayFollowerInvertRelay5)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerRelay5)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerPinRelay4)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerPinRelay3)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerPinRelay2)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerPinRelay1)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerCloseDelayUnits)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerOpenDelayUnits)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerPin)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.CheckBoxRelayFollowerInvertRelay4)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerCloseDelayRelay4)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerOpenDelayRelay4)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerRelay4)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.CheckBoxRelayFollowerInvertRelay3)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerCloseDelayRelay3)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerOpenDelayRelay3)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerRelay3)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.CheckBoxRelayFollowerInvertRelay2)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerCloseDelayRelay2)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerOpenDelayRelay2)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerRelay2)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerInvert)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerCloseDelay)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerOpenDelay)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.CheckBoxRelayFollowerInvertRelay1)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerCloseDelayRelay1)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.TextBoxRelayFollowerOpenDelayRelay1)
        Me.GroupBoxRelayFollowers.Controls.Add(Me.LabelRelayFollowerRelay1)
        Me.GroupBoxRelayFollowers.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRelayFollowers.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxRelayFollowers.Location = New System.Drawing.Point(3, 692)
        Me.GroupBoxRelayFollowers.Name = "GroupBoxRelayFollowers"
        Me.GroupBoxRelayFollowers.Size = New System.Drawing.Size(670, 254)
        Me.GroupBoxRelayFollowers.TabIndex = 5
        Me.GroupBoxRelayFollowers.TabStop = False
        Me.GroupBoxRelayFollowers.Text = "Relay Followers"
        '
        'ComboBoxRelayFollowerPinRelay7
        '
        Me.ComboBoxRelayFollowerPinRelay7.DisplayMember = "value"
        Me.ComboBoxRelayFollowerPinRelay7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerPinRelay7.FormattingEnabled = True
        Me.ComboBoxRelayFollowerPinRelay7.Location = New System.Drawing.Point(148, 225)
        Me.ComboBoxRelayFollowerPinRelay7.Name = "ComboBoxRelayFollowerPinRelay7"
        Me.ComboBoxRelayFollowerPinRelay7.Size = New System.Drawing.Size(60, 24)
        Me.ComboBoxRelayFollowerPinRelay7.TabIndex = 36
        Me.ComboBoxRelayFollowerPinRelay7.ValueMember = "key"
        '
        'ComboBoxRelayFollowerCloseDelayUnitsRelay7
        '
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7.DisplayMember = "value"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7.FormattingEnabled = True
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7.Location = New System.Drawing.Point(475, 225)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7.Name = "ComboBoxRelayFollowerCloseDelayUnitsRelay7"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7.TabIndex = 40
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay7.ValueMember = "key"
        '
        'ComboBoxRelayFollowerOpenDelayUnitsRelay7
        '
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7.DisplayMember = "value"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7.FormattingEnabled = True
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7.Location = New System.Drawing.Point(310, 225)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7.Name = "ComboBoxRelayFollowerOpenDelayUnitsRelay7"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7.TabIndex = 38
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay7.ValueMember = "key"
        '
        'TextBoxRelayFollowerCloseDelayRelay7
        '
        Me.TextBoxRelayFollowerCloseDelayRelay7.Location = New System.Drawing.Point(385, 225)
        Me.TextBoxRelayFollowerCloseDelayRelay7.MaxLength = 2
        Me.TextBoxRelayFollowerCloseDelayRelay7.Name = "TextBoxRelayFollowerCloseDelayRelay7"
        Me.TextBoxRelayFollowerCloseDelayRelay7.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerCloseDelayRelay7.TabIndex = 39
        '
        'TextBoxRelayFollowerOpenDelayRelay7
        '
        Me.TextBoxRelayFollowerOpenDelayRelay7.Location = New System.Drawing.Point(220, 225)
        Me.TextBoxRelayFollowerOpenDelayRelay7.MaxLength = 2
        Me.TextBoxRelayFollowerOpenDelayRelay7.Name = "TextBoxRelayFollowerOpenDelayRelay7"
        Me.TextBoxRelayFollowerOpenDelayRelay7.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerOpenDelayRelay7.TabIndex = 37
        '
        'ComboBoxRelayFollowerPinRelay6
        '
        Me.ComboBoxRelayFollowerPinRelay6.DisplayMember = "value"
        Me.ComboBoxRelayFollowerPinRelay6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerPinRelay6.FormattingEnabled = True
        Me.ComboBoxRelayFollowerPinRelay6.Location = New System.Drawing.Point(148, 195)
        Me.ComboBoxRelayFollowerPinRelay6.Name = "ComboBoxRelayFollowerPinRelay6"
        Me.ComboBoxRelayFollowerPinRelay6.Size = New System.Drawing.Size(60, 24)
        Me.ComboBoxRelayFollowerPinRelay6.TabIndex = 30
        Me.ComboBoxRelayFollowerPinRelay6.ValueMember = "key"
        '
        'ComboBoxRelayFollowerCloseDelayUnitsRelay6
        '
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6.DisplayMember = "value"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6.FormattingEnabled = True
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6.Location = New System.Drawing.Point(475, 195)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6.Name = "ComboBoxRelayFollowerCloseDelayUnitsRelay6"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6.TabIndex = 34
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay6.ValueMember = "key"
        '
        'ComboBoxRelayFollowerOpenDelayUnitsRelay6
        '
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6.DisplayMember = "value"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6.FormattingEnabled = True
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6.Location = New System.Drawing.Point(310, 195)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6.Name = "ComboBoxRelayFollowerOpenDelayUnitsRelay6"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6.TabIndex = 32
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay6.ValueMember = "key"
        '
        'TextBoxRelayFollowerCloseDelayRelay6
        '
        Me.TextBoxRelayFollowerCloseDelayRelay6.Location = New System.Drawing.Point(385, 195)
        Me.TextBoxRelayFollowerCloseDelayRelay6.MaxLength = 2
        Me.TextBoxRelayFollowerCloseDelayRelay6.Name = "TextBoxRelayFollowerCloseDelayRelay6"
        Me.TextBoxRelayFollowerCloseDelayRelay6.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerCloseDelayRelay6.TabIndex = 33
        '
        'TextBoxRelayFollowerOpenDelayRelay6
        '
        Me.TextBoxRelayFollowerOpenDelayRelay6.Location = New System.Drawing.Point(220, 195)
        Me.TextBoxRelayFollowerOpenDelayRelay6.MaxLength = 2
        Me.TextBoxRelayFollowerOpenDelayRelay6.Name = "TextBoxRelayFollowerOpenDelayRelay6"
        Me.TextBoxRelayFollowerOpenDelayRelay6.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerOpenDelayRelay6.TabIndex = 31
        '
        'ComboBoxRelayFollowerPinRelay5
        '
        Me.ComboBoxRelayFollowerPinRelay5.DisplayMember = "value"
        Me.ComboBoxRelayFollowerPinRelay5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerPinRelay5.FormattingEnabled = True
        Me.ComboBoxRelayFollowerPinRelay5.Location = New System.Drawing.Point(148, 165)
        Me.ComboBoxRelayFollowerPinRelay5.Name = "ComboBoxRelayFollowerPinRelay5"
        Me.ComboBoxRelayFollowerPinRelay5.Size = New System.Drawing.Size(60, 24)
        Me.ComboBoxRelayFollowerPinRelay5.TabIndex = 24
        Me.ComboBoxRelayFollowerPinRelay5.ValueMember = "key"
        '
        'ComboBoxRelayFollowerCloseDelayUnitsRelay5
        '
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5.DisplayMember = "value"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5.FormattingEnabled = True
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5.Location = New System.Drawing.Point(475, 165)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5.Name = "ComboBoxRelayFollowerCloseDelayUnitsRelay5"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5.TabIndex = 28
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay5.ValueMember = "key"
        '
        'ComboBoxRelayFollowerOpenDelayUnitsRelay5
        '
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5.DisplayMember = "value"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5.FormattingEnabled = True
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5.Location = New System.Drawing.Point(310, 165)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5.Name = "ComboBoxRelayFollowerOpenDelayUnitsRelay5"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5.TabIndex = 26
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay5.ValueMember = "key"
        '
        'TextBoxRelayFollowerCloseDelayRelay5
        '
        Me.TextBoxRelayFollowerCloseDelayRelay5.Location = New System.Drawing.Point(385, 165)
        Me.TextBoxRelayFollowerCloseDelayRelay5.MaxLength = 2
        Me.TextBoxRelayFollowerCloseDelayRelay5.Name = "TextBoxRelayFollowerCloseDelayRelay5"
        Me.TextBoxRelayFollowerCloseDelayRelay5.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerCloseDelayRelay5.TabIndex = 27
        '
        'TextBoxRelayFollowerOpenDelayRelay5
        '
        Me.TextBoxRelayFollowerOpenDelayRelay5.Location = New System.Drawing.Point(220, 165)
        Me.TextBoxRelayFollowerOpenDelayRelay5.MaxLength = 2
        Me.TextBoxRelayFollowerOpenDelayRelay5.Name = "TextBoxRelayFollowerOpenDelayRelay5"
        Me.TextBoxRelayFollowerOpenDelayRelay5.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerOpenDelayRelay5.TabIndex = 25
        '
        'CheckBoxRelayFollowerInvertRelay7
        '
        Me.CheckBoxRelayFollowerInvertRelay7.AutoSize = True
        Me.CheckBoxRelayFollowerInvertRelay7.Location = New System.Drawing.Point(548, 229)
        Me.CheckBoxRelayFollowerInvertRelay7.Name = "CheckBoxRelayFollowerInvertRelay7"
        Me.CheckBoxRelayFollowerInvertRelay7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxRelayFollowerInvertRelay7.TabIndex = 41
        Me.CheckBoxRelayFollowerInvertRelay7.UseVisualStyleBackColor = True
        '
        'LabelRelayFollowerRelay7
        '
        Me.LabelRelayFollowerRelay7.AutoSize = True
        Me.LabelRelayFollowerRelay7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerRelay7.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerRelay7.Location = New System.Drawing.Point(6, 225)
        Me.LabelRelayFollowerRelay7.Name = "LabelRelayFollowerRelay7"
        Me.LabelRelayFollowerRelay7.Size = New System.Drawing.Size(49, 15)
        Me.LabelRelayFollowerRelay7.TabIndex = 43
        Me.LabelRelayFollowerRelay7.Text = "Relay G"
        '
        'CheckBoxRelayFollowerInvertRelay6
        '
        Me.CheckBoxRelayFollowerInvertRelay6.AutoSize = True
        Me.CheckBoxRelayFollowerInvertRelay6.Location = New System.Drawing.Point(548, 199)
        Me.CheckBoxRelayFollowerInvertRelay6.Name = "CheckBoxRelayFollowerInvertRelay6"
        Me.CheckBoxRelayFollowerInvertRelay6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxRelayFollowerInvertRelay6.TabIndex = 35
        Me.CheckBoxRelayFollowerInvertRelay6.UseVisualStyleBackColor = True
        '
        'LabelRelayFollowerRelay6
        '
        Me.LabelRelayFollowerRelay6.AutoSize = True
        Me.LabelRelayFollowerRelay6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerRelay6.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerRelay6.Location = New System.Drawing.Point(6, 195)
        Me.LabelRelayFollowerRelay6.Name = "LabelRelayFollowerRelay6"
        Me.LabelRelayFollowerRelay6.Size = New System.Drawing.Size(47, 15)
        Me.LabelRelayFollowerRelay6.TabIndex = 39
        Me.LabelRelayFollowerRelay6.Text = "Relay F"
        '
        'CheckBoxRelayFollowerInvertRelay5
        '
        Me.CheckBoxRelayFollowerInvertRelay5.AutoSize = True
        Me.CheckBoxRelayFollowerInvertRelay5.Location = New System.Drawing.Point(548, 169)
        Me.CheckBoxRelayFollowerInvertRelay5.Name = "CheckBoxRelayFollowerInvertRelay5"
        Me.CheckBoxRelayFollowerInvertRelay5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxRelayFollowerInvertRelay5.TabIndex = 29
        Me.CheckBoxRelayFollowerInvertRelay5.UseVisualStyleBackColor = True
        '
        'LabelRelayFollowerRelay5
        '
        Me.LabelRelayFollowerRelay5.AutoSize = True
        Me.LabelRelayFollowerRelay5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerRelay5.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerRelay5.Location = New System.Drawing.Point(6, 165)
        Me.LabelRelayFollowerRelay5.Name = "LabelRelayFollowerRelay5"
        Me.LabelRelayFollowerRelay5.Size = New System.Drawing.Size(48, 15)
        Me.LabelRelayFollowerRelay5.TabIndex = 35
        Me.LabelRelayFollowerRelay5.Text = "Relay E"
        '
        'ComboBoxRelayFollowerPinRelay4
        '
        Me.ComboBoxRelayFollowerPinRelay4.DisplayMember = "value"
        Me.ComboBoxRelayFollowerPinRelay4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerPinRelay4.FormattingEnabled = True
        Me.ComboBoxRelayFollowerPinRelay4.Location = New System.Drawing.Point(148, 135)
        Me.ComboBoxRelayFollowerPinRelay4.Name = "ComboBoxRelayFollowerPinRelay4"
        Me.ComboBoxRelayFollowerPinRelay4.Size = New System.Drawing.Size(60, 24)
        Me.ComboBoxRelayFollowerPinRelay4.TabIndex = 18
        Me.ComboBoxRelayFollowerPinRelay4.ValueMember = "key"
        '
        'ComboBoxRelayFollowerPinRelay3
        '
        Me.ComboBoxRelayFollowerPinRelay3.DisplayMember = "value"
        Me.ComboBoxRelayFollowerPinRelay3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerPinRelay3.FormattingEnabled = True
        Me.ComboBoxRelayFollowerPinRelay3.Location = New System.Drawing.Point(148, 105)
        Me.ComboBoxRelayFollowerPinRelay3.Name = "ComboBoxRelayFollowerPinRelay3"
        Me.ComboBoxRelayFollowerPinRelay3.Size = New System.Drawing.Size(60, 24)
        Me.ComboBoxRelayFollowerPinRelay3.TabIndex = 12
        Me.ComboBoxRelayFollowerPinRelay3.ValueMember = "key"
        '
        'ComboBoxRelayFollowerPinRelay2
        '
        Me.ComboBoxRelayFollowerPinRelay2.DisplayMember = "value"
        Me.ComboBoxRelayFollowerPinRelay2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerPinRelay2.FormattingEnabled = True
        Me.ComboBoxRelayFollowerPinRelay2.Location = New System.Drawing.Point(148, 75)
        Me.ComboBoxRelayFollowerPinRelay2.Name = "ComboBoxRelayFollowerPinRelay2"
        Me.ComboBoxRelayFollowerPinRelay2.Size = New System.Drawing.Size(60, 24)
        Me.ComboBoxRelayFollowerPinRelay2.TabIndex = 6
        Me.ComboBoxRelayFollowerPinRelay2.ValueMember = "key"
        '
        'ComboBoxRelayFollowerPinRelay1
        '
        Me.ComboBoxRelayFollowerPinRelay1.DisplayMember = "value"
        Me.ComboBoxRelayFollowerPinRelay1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerPinRelay1.FormattingEnabled = True
        Me.ComboBoxRelayFollowerPinRelay1.Location = New System.Drawing.Point(148, 45)
        Me.ComboBoxRelayFollowerPinRelay1.Name = "ComboBoxRelayFollowerPinRelay1"
        Me.ComboBoxRelayFollowerPinRelay1.Size = New System.Drawing.Size(60, 24)
        Me.ComboBoxRelayFollowerPinRelay1.TabIndex = 0
        Me.ComboBoxRelayFollowerPinRelay1.ValueMember = "key"
        '
        'ComboBoxRelayFollowerCloseDelayUnitsRelay4
        '
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4.DisplayMember = "value"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4.FormattingEnabled = True
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4.Location = New System.Drawing.Point(475, 135)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4.Name = "ComboBoxRelayFollowerCloseDelayUnitsRelay4"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4.TabIndex = 22
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay4.ValueMember = "key"
        '
        'ComboBoxRelayFollowerCloseDelayUnitsRelay3
        '
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3.DisplayMember = "value"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3.FormattingEnabled = True
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3.Location = New System.Drawing.Point(475, 105)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3.Name = "ComboBoxRelayFollowerCloseDelayUnitsRelay3"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3.TabIndex = 16
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay3.ValueMember = "key"
        '
        'ComboBoxRelayFollowerCloseDelayUnitsRelay2
        '
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2.DisplayMember = "value"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2.FormattingEnabled = True
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2.Location = New System.Drawing.Point(475, 75)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2.Name = "ComboBoxRelayFollowerCloseDelayUnitsRelay2"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2.TabIndex = 10
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay2.ValueMember = "key"
        '
        'ComboBoxRelayFollowerCloseDelayUnitsRelay1
        '
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1.DisplayMember = "value"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1.FormattingEnabled = True
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1.Location = New System.Drawing.Point(475, 45)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1.Name = "ComboBoxRelayFollowerCloseDelayUnitsRelay1"
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1.TabIndex = 4
        Me.ComboBoxRelayFollowerCloseDelayUnitsRelay1.ValueMember = "key"
        '
        'ComboBoxRelayFollowerOpenDelayUnitsRelay4
        '
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4.DisplayMember = "value"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4.FormattingEnabled = True
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4.Location = New System.Drawing.Point(310, 135)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4.Name = "ComboBoxRelayFollowerOpenDelayUnitsRelay4"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4.TabIndex = 20
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay4.ValueMember = "key"
        '
        'ComboBoxRelayFollowerOpenDelayUnitsRelay3
        '
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3.DisplayMember = "value"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3.FormattingEnabled = True
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3.Location = New System.Drawing.Point(310, 105)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3.Name = "ComboBoxRelayFollowerOpenDelayUnitsRelay3"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3.TabIndex = 14
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay3.ValueMember = "key"
        '
        'ComboBoxRelayFollowerOpenDelayUnitsRelay2
        '
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2.DisplayMember = "value"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2.FormattingEnabled = True
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2.Location = New System.Drawing.Point(310, 75)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2.Name = "ComboBoxRelayFollowerOpenDelayUnitsRelay2"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2.TabIndex = 8
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay2.ValueMember = "key"
        '
        'ComboBoxRelayFollowerOpenDelayUnitsRelay1
        '
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1.DisplayMember = "value"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1.FormattingEnabled = True
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1.Location = New System.Drawing.Point(309, 45)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1.Name = "ComboBoxRelayFollowerOpenDelayUnitsRelay1"
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1.Size = New System.Drawing.Size(50, 24)
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1.TabIndex = 2
        Me.ComboBoxRelayFollowerOpenDelayUnitsRelay1.ValueMember = "key"
        '
        'LabelRelayFollowerCloseDelayUnits
        '
        Me.LabelRelayFollowerCloseDelayUnits.AutoSize = True
        Me.LabelRelayFollowerCloseDelayUnits.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerCloseDelayUnits.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerCloseDelayUnits.Location = New System.Drawing.Point(473, 23)
        Me.LabelRelayFollowerCloseDelayUnits.Name = "LabelRelayFollowerCloseDelayUnits"
        Me.LabelRelayFollowerCloseDelayUnits.Size = New System.Drawing.Size(36, 15)
        Me.LabelRelayFollowerCloseDelayUnits.TabIndex = 22
        Me.LabelRelayFollowerCloseDelayUnits.Text = "Units"
        Me.LabelRelayFollowerCloseDelayUnits.UseWaitCursor = True
        '
        'LabelRelayFollowerOpenDelayUnits
        '
        Me.LabelRelayFollowerOpenDelayUnits.AutoSize = True
        Me.LabelRelayFollowerOpenDelayUnits.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerOpenDelayUnits.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerOpenDelayUnits.Location = New System.Drawing.Point(308, 23)
        Me.LabelRelayFollowerOpenDelayUnits.Name = "LabelRelayFollowerOpenDelayUnits"
        Me.LabelRelayFollowerOpenDelayUnits.Size = New System.Drawing.Size(36, 15)
        Me.LabelRelayFollowerOpenDelayUnits.TabIndex = 21
        Me.LabelRelayFollowerOpenDelayUnits.Text = "Units"
        Me.LabelRelayFollowerOpenDelayUnits.UseWaitCursor = True
        '
        'LabelRelayFollowerPin
        '
        Me.LabelRelayFollowerPin.AutoSize = True
        Me.LabelRelayFollowerPin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerPin.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerPin.Location = New System.Drawing.Point(152, 23)
        Me.LabelRelayFollowerPin.Name = "LabelRelayFollowerPin"
        Me.LabelRelayFollowerPin.Size = New System.Drawing.Size(25, 15)
        Me.LabelRelayFollowerPin.TabIndex = 20
        Me.LabelRelayFollowerPin.Text = "Pin"
        Me.LabelRelayFollowerPin.UseWaitCursor = True
        '
        'CheckBoxRelayFollowerInvertRelay4
        '
        Me.CheckBoxRelayFollowerInvertRelay4.AutoSize = True
        Me.CheckBoxRelayFollowerInvertRelay4.Location = New System.Drawing.Point(548, 139)
        Me.CheckBoxRelayFollowerInvertRelay4.Name = "CheckBoxRelayFollowerInvertRelay4"
        Me.CheckBoxRelayFollowerInvertRelay4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxRelayFollowerInvertRelay4.TabIndex = 23
        Me.CheckBoxRelayFollowerInvertRelay4.UseVisualStyleBackColor = True
        '
        'TextBoxRelayFollowerCloseDelayRelay4
        '
        Me.TextBoxRelayFollowerCloseDelayRelay4.Location = New System.Drawing.Point(385, 135)
        Me.TextBoxRelayFollowerCloseDelayRelay4.MaxLength = 2
        Me.TextBoxRelayFollowerCloseDelayRelay4.Name = "TextBoxRelayFollowerCloseDelayRelay4"
        Me.TextBoxRelayFollowerCloseDelayRelay4.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerCloseDelayRelay4.TabIndex = 21
        '
        'TextBoxRelayFollowerOpenDelayRelay4
        '
        Me.TextBoxRelayFollowerOpenDelayRelay4.Location = New System.Drawing.Point(220, 135)
        Me.TextBoxRelayFollowerOpenDelayRelay4.MaxLength = 2
        Me.TextBoxRelayFollowerOpenDelayRelay4.Name = "TextBoxRelayFollowerOpenDelayRelay4"
        Me.TextBoxRelayFollowerOpenDelayRelay4.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerOpenDelayRelay4.TabIndex = 19
        '
        'LabelRelayFollowerRelay4
        '
        Me.LabelRelayFollowerRelay4.AutoSize = True
        Me.LabelRelayFollowerRelay4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerRelay4.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerRelay4.Location = New System.Drawing.Point(6, 135)
        Me.LabelRelayFollowerRelay4.Name = "LabelRelayFollowerRelay4"
        Me.LabelRelayFollowerRelay4.Size = New System.Drawing.Size(49, 15)
        Me.LabelRelayFollowerRelay4.TabIndex = 15
        Me.LabelRelayFollowerRelay4.Text = "Relay D"
        '
        'CheckBoxRelayFollowerInvertRelay3
        '
        Me.CheckBoxRelayFollowerInvertRelay3.AutoSize = True
        Me.CheckBoxRelayFollowerInvertRelay3.Location = New System.Drawing.Point(548, 109)
        Me.CheckBoxRelayFollowerInvertRelay3.Name = "CheckBoxRelayFollowerInvertRelay3"
        Me.CheckBoxRelayFollowerInvertRelay3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxRelayFollowerInvertRelay3.TabIndex = 17
        Me.CheckBoxRelayFollowerInvertRelay3.UseVisualStyleBackColor = True
        '
        'TextBoxRelayFollowerCloseDelayRelay3
        '
        Me.TextBoxRelayFollowerCloseDelayRelay3.Location = New System.Drawing.Point(385, 105)
        Me.TextBoxRelayFollowerCloseDelayRelay3.MaxLength = 2
        Me.TextBoxRelayFollowerCloseDelayRelay3.Name = "TextBoxRelayFollowerCloseDelayRelay3"
        Me.TextBoxRelayFollowerCloseDelayRelay3.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerCloseDelayRelay3.TabIndex = 15
        '
        'TextBoxRelayFollowerOpenDelayRelay3
        '
        Me.TextBoxRelayFollowerOpenDelayRelay3.Location = New System.Drawing.Point(220, 105)
        Me.TextBoxRelayFollowerOpenDelayRelay3.MaxLength = 2
        Me.TextBoxRelayFollowerOpenDelayRelay3.Name = "TextBoxRelayFollowerOpenDelayRelay3"
        Me.TextBoxRelayFollowerOpenDelayRelay3.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerOpenDelayRelay3.TabIndex = 13
        '
        'LabelRelayFollowerRelay3
        '
        Me.LabelRelayFollowerRelay3.AutoSize = True
        Me.LabelRelayFollowerRelay3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerRelay3.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerRelay3.Location = New System.Drawing.Point(6, 105)
        Me.LabelRelayFollowerRelay3.Name = "LabelRelayFollowerRelay3"
        Me.LabelRelayFollowerRelay3.Size = New System.Drawing.Size(49, 15)
        Me.LabelRelayFollowerRelay3.TabIndex = 11
        Me.LabelRelayFollowerRelay3.Text = "Relay C"
        '
        'CheckBoxRelayFollowerInvertRelay2
        '
        Me.CheckBoxRelayFollowerInvertRelay2.AutoSize = True
        Me.CheckBoxRelayFollowerInvertRelay2.Location = New System.Drawing.Point(548, 79)
        Me.CheckBoxRelayFollowerInvertRelay2.Name = "CheckBoxRelayFollowerInvertRelay2"
        Me.CheckBoxRelayFollowerInvertRelay2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxRelayFollowerInvertRelay2.TabIndex = 11
        Me.CheckBoxRelayFollowerInvertRelay2.UseVisualStyleBackColor = True
        '
        'TextBoxRelayFollowerCloseDelayRelay2
        '
        Me.TextBoxRelayFollowerCloseDelayRelay2.Location = New System.Drawing.Point(385, 75)
        Me.TextBoxRelayFollowerCloseDelayRelay2.MaxLength = 2
        Me.TextBoxRelayFollowerCloseDelayRelay2.Name = "TextBoxRelayFollowerCloseDelayRelay2"
        Me.TextBoxRelayFollowerCloseDelayRelay2.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerCloseDelayRelay2.TabIndex = 9
        '
        'TextBoxRelayFollowerOpenDelayRelay2
        '
        Me.TextBoxRelayFollowerOpenDelayRelay2.Location = New System.Drawing.Point(220, 75)
        Me.TextBoxRelayFollowerOpenDelayRelay2.MaxLength = 2
        Me.TextBoxRelayFollowerOpenDelayRelay2.Name = "TextBoxRelayFollowerOpenDelayRelay2"
        Me.TextBoxRelayFollowerOpenDelayRelay2.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerOpenDelayRelay2.TabIndex = 7
        '
        'LabelRelayFollowerRelay2
        '
        Me.LabelRelayFollowerRelay2.AutoSize = True
        Me.LabelRelayFollowerRelay2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerRelay2.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerRelay2.Location = New System.Drawing.Point(6, 75)
        Me.LabelRelayFollowerRelay2.Name = "LabelRelayFollowerRelay2"
        Me.LabelRelayFollowerRelay2.Size = New System.Drawing.Size(49, 15)
        Me.LabelRelayFollowerRelay2.TabIndex = 7
        Me.LabelRelayFollowerRelay2.Text = "Relay B"
        '
        'LabelRelayFollowerInvert
        '
        Me.LabelRelayFollowerInvert.AutoSize = True
        Me.LabelRelayFollowerInvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerInvert.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerInvert.Location = New System.Drawing.Point(533, 23)
        Me.LabelRelayFollowerInvert.Name = "LabelRelayFollowerInvert"
        Me.LabelRelayFollowerInvert.Size = New System.Drawing.Size(39, 15)
        Me.LabelRelayFollowerInvert.TabIndex = 6
        Me.LabelRelayFollowerInvert.Text = "Invert"
        Me.LabelRelayFollowerInvert.UseWaitCursor = True
        '
        'LabelRelayFollowerCloseDelay
        '
        Me.LabelRelayFollowerCloseDelay.AutoSize = True
        Me.LabelRelayFollowerCloseDelay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerCloseDelay.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerCloseDelay.Location = New System.Drawing.Point(385, 23)
        Me.LabelRelayFollowerCloseDelay.Name = "LabelRelayFollowerCloseDelay"
        Me.LabelRelayFollowerCloseDelay.Size = New System.Drawing.Size(73, 15)
        Me.LabelRelayFollowerCloseDelay.TabIndex = 5
        Me.LabelRelayFollowerCloseDelay.Text = "Close Delay"
        Me.LabelRelayFollowerCloseDelay.UseWaitCursor = True
        '
        'LabelRelayFollowerOpenDelay
        '
        Me.LabelRelayFollowerOpenDelay.AutoSize = True
        Me.LabelRelayFollowerOpenDelay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerOpenDelay.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerOpenDelay.Location = New System.Drawing.Point(219, 23)
        Me.LabelRelayFollowerOpenDelay.Name = "LabelRelayFollowerOpenDelay"
        Me.LabelRelayFollowerOpenDelay.Size = New System.Drawing.Size(71, 15)
        Me.LabelRelayFollowerOpenDelay.TabIndex = 4
        Me.LabelRelayFollowerOpenDelay.Text = "Open Delay"
        Me.LabelRelayFollowerOpenDelay.UseWaitCursor = True
        '
        'CheckBoxRelayFollowerInvertRelay1
        '
        Me.CheckBoxRelayFollowerInvertRelay1.AutoSize = True
        Me.CheckBoxRelayFollowerInvertRelay1.Location = New System.Drawing.Point(548, 49)
        Me.CheckBoxRelayFollowerInvertRelay1.Name = "CheckBoxRelayFollowerInvertRelay1"
        Me.CheckBoxRelayFollowerInvertRelay1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxRelayFollowerInvertRelay1.TabIndex = 5
        Me.CheckBoxRelayFollowerInvertRelay1.UseVisualStyleBackColor = True
        '
        'TextBoxRelayFollowerCloseDelayRelay1
        '
        Me.TextBoxRelayFollowerCloseDelayRelay1.Location = New System.Drawing.Point(385, 45)
        Me.TextBoxRelayFollowerCloseDelayRelay1.MaxLength = 2
        Me.TextBoxRelayFollowerCloseDelayRelay1.Name = "TextBoxRelayFollowerCloseDelayRelay1"
        Me.TextBoxRelayFollowerCloseDelayRelay1.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerCloseDelayRelay1.TabIndex = 3
        '
        'TextBoxRelayFollowerOpenDelayRelay1
        '
        Me.TextBoxRelayFollowerOpenDelayRelay1.Location = New System.Drawing.Point(220, 45)
        Me.TextBoxRelayFollowerOpenDelayRelay1.MaxLength = 2
        Me.TextBoxRelayFollowerOpenDelayRelay1.Name = "TextBoxRelayFollowerOpenDelayRelay1"
        Me.TextBoxRelayFollowerOpenDelayRelay1.Size = New System.Drawing.Size(74, 24)
        Me.TextBoxRelayFollowerOpenDelayRelay1.TabIndex = 1
        '
        'LabelRelayFollowerRelay1
        '
        Me.LabelRelayFollowerRelay1.AutoSize = True
        Me.LabelRelayFollowerRelay1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelayFollowerRelay1.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFollowerRelay1.Location = New System.Drawing.Point(6, 45)
        Me.LabelRelayFollowerRelay1.Name = "LabelRelayFollowerRelay1"
        Me.LabelRelayFollowerRelay1.Size = New System.Drawing.Size(49, 15)
        Me.LabelRelayFollowerRelay1.TabIndex = 0
        Me.LabelRelayFollowerRelay1.Text = "Relay A"
        '
        'TabPageMessaging
        '
        Me.TabPageMessaging.Controls.Add(Me.GroupBoxSMSAlarmCall)
        Me.TabPageMessaging.Controls.Add(Me.GroupBoxSMSLineFail)
        Me.TabPageMessaging.Controls.Add(Me.ButtonUpdateMessages)
        Me.TabPageMessaging.Controls.Add(Me.ButtonRefreshMessages)
        Me.TabPageMessaging.Controls.Add(Me.ProgressBarMessaging)
        Me.TabPageMessaging.Location = New System.Drawing.Point(4, 24)
        Me.TabPageMessaging.Name = TABNAME_SMS
        Me.TabPageMessaging.Size = New System.Drawing.Size(1276, 871)
        Me.TabPageMessaging.TabIndex = 5
        Me.TabPageMessaging.Text = "SMS Messaging"
        Me.TabPageMessaging.UseVisualStyleBackColor = True
        '
        'GroupBoxSMSAlarmCall
        '
        Me.GroupBoxSMSAlarmCall.Controls.Add(Me.Label34)
        Me.GroupBoxSMSAlarmCall.Controls.Add(Me.Label31)
        Me.GroupBoxSMSAlarmCall.Controls.Add(Me.TextBoxAlarmCallMessage)
        Me.GroupBoxSMSAlarmCall.Controls.Add(Me.TextBoxAlarmCallNumber4)
        Me.GroupBoxSMSAlarmCall.Controls.Add(Me.TextBoxAlarmCallNumber3)
        Me.GroupBoxSMSAlarmCall.Controls.Add(Me.TextBoxAlarmCallNumber2)
        Me.GroupBoxSMSAlarmCall.Controls.Add(Me.TextBoxAlarmCallNumber1)
        Me.GroupBoxSMSAlarmCall.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSMSAlarmCall.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxSMSAlarmCall.Location = New System.Drawing.Point(405, 16)
        Me.GroupBoxSMSAlarmCall.Name = "GroupBoxSMSAlarmCall"
        Me.GroupBoxSMSAlarmCall.Size = New System.Drawing.Size(246, 281)
        Me.GroupBoxSMSAlarmCall.TabIndex = 2
        Me.GroupBoxSMSAlarmCall.TabStop = False
        Me.GroupBoxSMSAlarmCall.Text = "Alarm Call Messaging"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(6, 186)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 15)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "Alarm Call Message"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(6, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(198, 45)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "Messages will be sent to these" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "numbers in the event of an alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bein" &
    "g triggered from the Dial Port." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBoxAlarmCallMessage
        '
        Me.TextBoxAlarmCallMessage.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlarmCallMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAlarmCallMessage.Location = New System.Drawing.Point(6, 207)
        Me.TextBoxAlarmCallMessage.Name = "TextBoxAlarmCallMessage"
        Me.TextBoxAlarmCallMessage.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxAlarmCallMessage.TabIndex = 4
        '
        'TextBoxAlarmCallNumber4
        '
        Me.TextBoxAlarmCallNumber4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlarmCallNumber4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAlarmCallNumber4.Location = New System.Drawing.Point(6, 163)
        Me.TextBoxAlarmCallNumber4.Name = "TextBoxAlarmCallNumber4"
        Me.TextBoxAlarmCallNumber4.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxAlarmCallNumber4.TabIndex = 3
        '
        'TextBoxAlarmCallNumber3
        '
        Me.TextBoxAlarmCallNumber3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlarmCallNumber3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAlarmCallNumber3.Location = New System.Drawing.Point(6, 137)
        Me.TextBoxAlarmCallNumber3.Name = "TextBoxAlarmCallNumber3"
        Me.TextBoxAlarmCallNumber3.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxAlarmCallNumber3.TabIndex = 2
        '
        'TextBoxAlarmCallNumber2
        '
        Me.TextBoxAlarmCallNumber2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlarmCallNumber2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAlarmCallNumber2.Location = New System.Drawing.Point(6, 111)
        Me.TextBoxAlarmCallNumber2.Name = "TextBoxAlarmCallNumber2"
        Me.TextBoxAlarmCallNumber2.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxAlarmCallNumber2.TabIndex = 1
        '
        'TextBoxAlarmCallNumber1
        '
        Me.TextBoxAlarmCallNumber1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlarmCallNumber1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAlarmCallNumber1.Location = New System.Drawing.Point(6, 85)
        Me.TextBoxAlarmCallNumber1.Name = "TextBoxAlarmCallNumber1"
        Me.TextBoxAlarmCallNumber1.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxAlarmCallNumber1.TabIndex = 0
        '
        'GroupBoxSMSLineFail
        '
        Me.GroupBoxSMSLineFail.Controls.Add(Me.Label33)
        Me.GroupBoxSMSLineFail.Controls.Add(Me.Label32)
        Me.GroupBoxSMSLineFail.Controls.Add(Me.Label30)
        Me.GroupBoxSMSLineFail.Controls.Add(Me.TextBoxLineRestoreMessage)
        Me.GroupBoxSMSLineFail.Controls.Add(Me.TextBoxLineFailMessage)
        Me.GroupBoxSMSLineFail.Controls.Add(Me.TextBoxLineFailNumber4)
        Me.GroupBoxSMSLineFail.Controls.Add(Me.TextBoxLineFailNumber3)
        Me.GroupBoxSMSLineFail.Controls.Add(Me.TextBoxLineFailNumber2)
        Me.GroupBoxSMSLineFail.Controls.Add(Me.TextBoxLineFailNumber1)
        Me.GroupBoxSMSLineFail.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSMSLineFail.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxSMSLineFail.Location = New System.Drawing.Point(153, 16)
        Me.GroupBoxSMSLineFail.Name = "GroupBoxSMSLineFail"
        Me.GroupBoxSMSLineFail.Size = New System.Drawing.Size(246, 281)
        Me.GroupBoxSMSLineFail.TabIndex = 1
        Me.GroupBoxSMSLineFail.TabStop = False
        Me.GroupBoxSMSLineFail.Text = "Line Fail Messaging"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(6, 228)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(134, 15)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "Line Restore Message"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(6, 186)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(108, 15)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "Line Fail Message"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(6, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(182, 45)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "Messages will be sent to these" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "number in the event of a line " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fail."
        '
        'TextBoxLineRestoreMessage
        '
        Me.TextBoxLineRestoreMessage.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLineRestoreMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLineRestoreMessage.Location = New System.Drawing.Point(6, 247)
        Me.TextBoxLineRestoreMessage.Name = "TextBoxLineRestoreMessage"
        Me.TextBoxLineRestoreMessage.Size = New System.Drawing.Size(235, 21)
        Me.TextBoxLineRestoreMessage.TabIndex = 5
    End Sub
End Class
