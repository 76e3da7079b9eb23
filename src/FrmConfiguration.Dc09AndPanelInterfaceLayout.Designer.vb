Partial Class FrmConfiguration
    Inherits Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'LabelDc09TxAlarmMessage
        '
        LabelDc09TxAlarmMessage.Text = "Alarm message"
        '
        'LabelDc09TxCellularMainChannelStateReporting
        '
        LabelDc09TxCellularMainChannelStateReporting.AutoSize = True
        LabelDc09TxCellularMainChannelStateReporting.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDc09TxCellularMainChannelStateReporting.ForeColor = Drawing.Color.Black
        LabelDc09TxCellularMainChannelStateReporting.ImeMode = ImeMode.NoControl
        LabelDc09TxCellularMainChannelStateReporting.Location = New Drawing.Point(5, 83)
        LabelDc09TxCellularMainChannelStateReporting.Name = "LabelDc09TxCellularMainChannelStateReporting"
        LabelDc09TxCellularMainChannelStateReporting.Size = New Drawing.Size(80, 15)
        LabelDc09TxCellularMainChannelStateReporting.TabIndex = 132
        LabelDc09TxCellularMainChannelStateReporting.Text = "Cellular Main"
        '
        'LabelDc09TxIpMainChannelStateReporting
        '
        LabelDc09TxIpMainChannelStateReporting.AutoSize = True
        LabelDc09TxIpMainChannelStateReporting.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDc09TxIpMainChannelStateReporting.ForeColor = Drawing.Color.Black
        LabelDc09TxIpMainChannelStateReporting.ImeMode = ImeMode.NoControl
        LabelDc09TxIpMainChannelStateReporting.Location = New Drawing.Point(5, 54)
        LabelDc09TxIpMainChannelStateReporting.Name = "LabelDc09TxIpMainChannelStateReporting"
        LabelDc09TxIpMainChannelStateReporting.Size = New Drawing.Size(48, 15)
        LabelDc09TxIpMainChannelStateReporting.TabIndex = 131
        LabelDc09TxIpMainChannelStateReporting.Text = "IP Main"
        '
        'GroupBoxDc09TxPolling
        '
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxBackgroundReportingDelaySeconds)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxBackgroundReportingDelaySeconds)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxBackgroundReportingDelayMinutes)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxBackgroundReportingDelayMinutes)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxBackgroundReportingDelayHours)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxBackgroundReportingDelayHours)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxBackgroundReportingDelayDays)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxBackgroundReportingDelayDays)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxAlternativeReportingDelay)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryReportingDelay)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryReportingDelaySeconds)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxPrimaryReportingDelaySeconds)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryReportingDelayMinutes)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxPrimaryReportingDelayMinutes)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryReportingDelayHours)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxPrimaryReportingDelayHours)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryReportingDelayDays)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxPrimaryReportingDelayDays)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxAlternativePollPeriodSeconds)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxBackgroundPollPeriodSeconds)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxAlternativePollPeriodMinutes)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxBackgroundPollPeriodMinutes)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxAlternativePollPeriodHours)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxBackgroundPollPeriodHours)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxAlternativePollPeriodDays)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxBackgroundPollPeriodDays)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxBackgroundPollPeriod)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryPollPeriodSeconds)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxPrimaryPollPeriodSeconds)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryPollPeriodMinutes)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxPrimaryPollPeriodMinutes)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryPollPeriodHours)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxPrimaryPollPeriodHours)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryPollPeriodDays)
        GroupBoxDc09TxPolling.Controls.Add(TextBoxDc09TxPrimaryPollPeriodDays)
        GroupBoxDc09TxPolling.Controls.Add(LabelDc09TxPrimaryPollPeriod)
        GroupBoxDc09TxPolling.Font = New Drawing.Font("Arial", 11.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxDc09TxPolling.ForeColor = Drawing.Color.CornflowerBlue
        GroupBoxDc09TxPolling.Location = New Drawing.Point(12, 167)
        GroupBoxDc09TxPolling.Name = "GroupBoxDc09TxPolling"
        GroupBoxDc09TxPolling.Size = New Drawing.Size(936, 84)
        GroupBoxDc09TxPolling.TabIndex = 133
        GroupBoxDc09TxPolling.TabStop = False
        GroupBoxDc09TxPolling.Text = "Polling and Reporting"
        '
        'LabelDc09TxBackgroundReportingDelaySeconds
        '
        LabelDc09TxBackgroundReportingDelaySeconds.AutoSize = True
        LabelDc09TxBackgroundReportingDelaySeconds.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxBackgroundReportingDelaySeconds.ForeColor = Drawing.Color.Black
        LabelDc09TxBackgroundReportingDelaySeconds.Location = New Drawing.Point(830, 53)
        LabelDc09TxBackgroundReportingDelaySeconds.Name = "LabelDc09TxBackgroundReportingDelaySeconds"
        LabelDc09TxBackgroundReportingDelaySeconds.Size = New Drawing.Size(57, 15)
        LabelDc09TxBackgroundReportingDelaySeconds.TabIndex = 144
        LabelDc09TxBackgroundReportingDelaySeconds.Text = "Seconds"
        '
        'TextBoxDc09TxBackgroundReportingDelaySeconds
        '
        TextBoxDc09TxBackgroundReportingDelaySeconds.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxBackgroundReportingDelaySeconds.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxBackgroundReportingDelaySeconds.Location = New Drawing.Point(891, 50)
        TextBoxDc09TxBackgroundReportingDelaySeconds.MaxLength = 2
        TextBoxDc09TxBackgroundReportingDelaySeconds.Name = "TextBoxDc09TxBackgroundReportingDelaySeconds"
        TextBoxDc09TxBackgroundReportingDelaySeconds.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxBackgroundReportingDelaySeconds.TabIndex = 143
        '
        'LabelDc09TxBackgroundReportingDelayMinutes
        '
        LabelDc09TxBackgroundReportingDelayMinutes.AutoSize = True
        LabelDc09TxBackgroundReportingDelayMinutes.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxBackgroundReportingDelayMinutes.ForeColor = Drawing.Color.Black
        LabelDc09TxBackgroundReportingDelayMinutes.Location = New Drawing.Point(741, 53)
        LabelDc09TxBackgroundReportingDelayMinutes.Name = "LabelDc09TxBackgroundReportingDelayMinutes"
        LabelDc09TxBackgroundReportingDelayMinutes.Size = New Drawing.Size(52, 15)
        LabelDc09TxBackgroundReportingDelayMinutes.TabIndex = 142
        LabelDc09TxBackgroundReportingDelayMinutes.Text = "Minutes"
        '
        'TextBoxDc09TxBackgroundReportingDelayMinutes
        '
        TextBoxDc09TxBackgroundReportingDelayMinutes.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxBackgroundReportingDelayMinutes.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxBackgroundReportingDelayMinutes.Location = New Drawing.Point(797, 50)
        TextBoxDc09TxBackgroundReportingDelayMinutes.MaxLength = 2
        TextBoxDc09TxBackgroundReportingDelayMinutes.Name = "TextBoxDc09TxBackgroundReportingDelayMinutes"
        TextBoxDc09TxBackgroundReportingDelayMinutes.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxBackgroundReportingDelayMinutes.TabIndex = 141
        '
        'LabelDc09TxBackgroundReportingDelayHours
        '
        LabelDc09TxBackgroundReportingDelayHours.AutoSize = True
        LabelDc09TxBackgroundReportingDelayHours.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxBackgroundReportingDelayHours.ForeColor = Drawing.Color.Black
        LabelDc09TxBackgroundReportingDelayHours.Location = New Drawing.Point(662, 53)
        LabelDc09TxBackgroundReportingDelayHours.Name = "LabelDc09TxBackgroundReportingDelayHours"
        LabelDc09TxBackgroundReportingDelayHours.Size = New Drawing.Size(41, 15)
        LabelDc09TxBackgroundReportingDelayHours.TabIndex = 140
        LabelDc09TxBackgroundReportingDelayHours.Text = "Hours"
        '
        'TextBoxDc09TxBackgroundReportingDelayHours
        '
        TextBoxDc09TxBackgroundReportingDelayHours.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxBackgroundReportingDelayHours.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxBackgroundReportingDelayHours.Location = New Drawing.Point(707, 50)
        TextBoxDc09TxBackgroundReportingDelayHours.MaxLength = 2
        TextBoxDc09TxBackgroundReportingDelayHours.Name = "TextBoxDc09TxBackgroundReportingDelayHours"
        TextBoxDc09TxBackgroundReportingDelayHours.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxBackgroundReportingDelayHours.TabIndex = 139
        '
        'LabelDc09TxBackgroundReportingDelayDays
        '
        LabelDc09TxBackgroundReportingDelayDays.AutoSize = True
        LabelDc09TxBackgroundReportingDelayDays.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxBackgroundReportingDelayDays.ForeColor = Drawing.Color.Black
        LabelDc09TxBackgroundReportingDelayDays.Location = New Drawing.Point(593, 53)
        LabelDc09TxBackgroundReportingDelayDays.Name = "LabelDc09TxBackgroundReportingDelayDays"
        LabelDc09TxBackgroundReportingDelayDays.Size = New Drawing.Size(35, 15)
        LabelDc09TxBackgroundReportingDelayDays.TabIndex = 138
        LabelDc09TxBackgroundReportingDelayDays.Text = "Days"
        '
        'TextBoxDc09TxBackgroundReportingDelayDays
        '
        TextBoxDc09TxBackgroundReportingDelayDays.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxBackgroundReportingDelayDays.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxBackgroundReportingDelayDays.Location = New Drawing.Point(629, 50)
        TextBoxDc09TxBackgroundReportingDelayDays.MaxLength = 2
        TextBoxDc09TxBackgroundReportingDelayDays.Name = "TextBoxDc09TxBackgroundReportingDelayDays"
        TextBoxDc09TxBackgroundReportingDelayDays.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxBackgroundReportingDelayDays.TabIndex = 137
        '
        'LabelDc09TxAlternativeReportingDelay
        '
        LabelDc09TxAlternativeReportingDelay.AutoSize = True
        LabelDc09TxAlternativeReportingDelay.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxAlternativeReportingDelay.ForeColor = Drawing.Color.Black
        LabelDc09TxAlternativeReportingDelay.Location = New Drawing.Point(491, 53)
        LabelDc09TxAlternativeReportingDelay.Name = "LabelDc09TxAlternativeReportingDelay"
        LabelDc09TxAlternativeReportingDelay.Size = New Drawing.Size(96, 15)
        LabelDc09TxAlternativeReportingDelay.TabIndex = 136
        LabelDc09TxAlternativeReportingDelay.Text = "Reporting Delay"
        '
        'LabelDc09TxPrimaryReportingDelay
        '
        LabelDc09TxPrimaryReportingDelay.AutoSize = True
        LabelDc09TxPrimaryReportingDelay.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryReportingDelay.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryReportingDelay.Location = New Drawing.Point(491, 26)
        LabelDc09TxPrimaryReportingDelay.Name = "LabelDc09TxPrimaryReportingDelay"
        LabelDc09TxPrimaryReportingDelay.Size = New Drawing.Size(96, 15)
        LabelDc09TxPrimaryReportingDelay.TabIndex = 126
        LabelDc09TxPrimaryReportingDelay.Text = "Reporting Delay"
        '
        'LabelDc09TxPrimaryReportingDelaySeconds
        '
        LabelDc09TxPrimaryReportingDelaySeconds.AutoSize = True
        LabelDc09TxPrimaryReportingDelaySeconds.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryReportingDelaySeconds.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryReportingDelaySeconds.Location = New Drawing.Point(830, 26)
        LabelDc09TxPrimaryReportingDelaySeconds.Name = "LabelDc09TxPrimaryReportingDelaySeconds"
        LabelDc09TxPrimaryReportingDelaySeconds.Size = New Drawing.Size(57, 15)
        LabelDc09TxPrimaryReportingDelaySeconds.TabIndex = 125
        LabelDc09TxPrimaryReportingDelaySeconds.Text = "Seconds"
        '
        'TextBoxDc09TxPrimaryReportingDelaySeconds
        '
        TextBoxDc09TxPrimaryReportingDelaySeconds.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxPrimaryReportingDelaySeconds.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxPrimaryReportingDelaySeconds.Location = New Drawing.Point(891, 23)
        TextBoxDc09TxPrimaryReportingDelaySeconds.MaxLength = 2
        TextBoxDc09TxPrimaryReportingDelaySeconds.Name = "TextBoxDc09TxPrimaryReportingDelaySeconds"
        TextBoxDc09TxPrimaryReportingDelaySeconds.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxPrimaryReportingDelaySeconds.TabIndex = 124
        '
        'LabelDc09TxPrimaryReportingDelayMinutes
        '
        LabelDc09TxPrimaryReportingDelayMinutes.AutoSize = True
        LabelDc09TxPrimaryReportingDelayMinutes.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryReportingDelayMinutes.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryReportingDelayMinutes.Location = New Drawing.Point(741, 26)
        LabelDc09TxPrimaryReportingDelayMinutes.Name = "LabelDc09TxPrimaryReportingDelayMinutes"
        LabelDc09TxPrimaryReportingDelayMinutes.Size = New Drawing.Size(52, 15)
        LabelDc09TxPrimaryReportingDelayMinutes.TabIndex = 123
        LabelDc09TxPrimaryReportingDelayMinutes.Text = "Minutes"
        '
        'TextBoxDc09TxPrimaryReportingDelayMinutes
        '
        TextBoxDc09TxPrimaryReportingDelayMinutes.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxPrimaryReportingDelayMinutes.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxPrimaryReportingDelayMinutes.Location = New Drawing.Point(797, 23)
        TextBoxDc09TxPrimaryReportingDelayMinutes.MaxLength = 2
        TextBoxDc09TxPrimaryReportingDelayMinutes.Name = "TextBoxDc09TxPrimaryReportingDelayMinutes"
        TextBoxDc09TxPrimaryReportingDelayMinutes.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxPrimaryReportingDelayMinutes.TabIndex = 122
        '
        'LabelDc09TxPrimaryReportingDelayHours
        '
        LabelDc09TxPrimaryReportingDelayHours.AutoSize = True
        LabelDc09TxPrimaryReportingDelayHours.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryReportingDelayHours.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryReportingDelayHours.Location = New Drawing.Point(662, 26)
        LabelDc09TxPrimaryReportingDelayHours.Name = "LabelDc09TxPrimaryReportingDelayHours"
        LabelDc09TxPrimaryReportingDelayHours.Size = New Drawing.Size(41, 15)
        LabelDc09TxPrimaryReportingDelayHours.TabIndex = 121
        LabelDc09TxPrimaryReportingDelayHours.Text = "Hours"
        '
        'TextBoxDc09TxPrimaryReportingDelayHours
        '
        TextBoxDc09TxPrimaryReportingDelayHours.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxPrimaryReportingDelayHours.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxPrimaryReportingDelayHours.Location = New Drawing.Point(707, 23)
        TextBoxDc09TxPrimaryReportingDelayHours.MaxLength = 2
        TextBoxDc09TxPrimaryReportingDelayHours.Name = "TextBoxDc09TxPrimaryReportingDelayHours"
        TextBoxDc09TxPrimaryReportingDelayHours.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxPrimaryReportingDelayHours.TabIndex = 120
        '
        'LabelDc09TxPrimaryReportingDelayDays
        '
        LabelDc09TxPrimaryReportingDelayDays.AutoSize = True
        LabelDc09TxPrimaryReportingDelayDays.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryReportingDelayDays.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryReportingDelayDays.Location = New Drawing.Point(593, 26)
        LabelDc09TxPrimaryReportingDelayDays.Name = "LabelDc09TxPrimaryReportingDelayDays"
        LabelDc09TxPrimaryReportingDelayDays.Size = New Drawing.Size(35, 15)
        LabelDc09TxPrimaryReportingDelayDays.TabIndex = 119
        LabelDc09TxPrimaryReportingDelayDays.Text = "Days"
        '
        'TextBoxDc09TxPrimaryReportingDelayDays
        '
        TextBoxDc09TxPrimaryReportingDelayDays.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxPrimaryReportingDelayDays.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxPrimaryReportingDelayDays.Location = New Drawing.Point(629, 23)
        TextBoxDc09TxPrimaryReportingDelayDays.MaxLength = 2
        TextBoxDc09TxPrimaryReportingDelayDays.Name = "TextBoxDc09TxPrimaryReportingDelayDays"
        TextBoxDc09TxPrimaryReportingDelayDays.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxPrimaryReportingDelayDays.TabIndex = 118
        '
        'LabelDc09TxAlternativePollPeriodSeconds
        '
        LabelDc09TxAlternativePollPeriodSeconds.AutoSize = True
        LabelDc09TxAlternativePollPeriodSeconds.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxAlternativePollPeriodSeconds.ForeColor = Drawing.Color.Black
        LabelDc09TxAlternativePollPeriodSeconds.Location = New Drawing.Point(394, 53)
        LabelDc09TxAlternativePollPeriodSeconds.Name = "LabelDc09TxAlternativePollPeriodSeconds"
        LabelDc09TxAlternativePollPeriodSeconds.Size = New Drawing.Size(57, 15)
        LabelDc09TxAlternativePollPeriodSeconds.TabIndex = 117
        LabelDc09TxAlternativePollPeriodSeconds.Text = "Seconds"
        '
        'TextBoxDc09TxBackgroundPollPeriodSeconds
        '
        TextBoxDc09TxBackgroundPollPeriodSeconds.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxBackgroundPollPeriodSeconds.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxBackgroundPollPeriodSeconds.Location = New Drawing.Point(455, 50)
        TextBoxDc09TxBackgroundPollPeriodSeconds.MaxLength = 2
        TextBoxDc09TxBackgroundPollPeriodSeconds.Name = "TextBoxDc09TxBackgroundPollPeriodSeconds"
        TextBoxDc09TxBackgroundPollPeriodSeconds.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxBackgroundPollPeriodSeconds.TabIndex = 116
        '
        'LabelDc09TxAlternativePollPeriodMinutes
        '
        LabelDc09TxAlternativePollPeriodMinutes.AutoSize = True
        LabelDc09TxAlternativePollPeriodMinutes.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxAlternativePollPeriodMinutes.ForeColor = Drawing.Color.Black
        LabelDc09TxAlternativePollPeriodMinutes.Location = New Drawing.Point(305, 53)
        LabelDc09TxAlternativePollPeriodMinutes.Name = "LabelDc09TxAlternativePollPeriodMinutes"
        LabelDc09TxAlternativePollPeriodMinutes.Size = New Drawing.Size(52, 15)
        LabelDc09TxAlternativePollPeriodMinutes.TabIndex = 115
        LabelDc09TxAlternativePollPeriodMinutes.Text = "Minutes"
        '
        'TextBoxDc09TxBackgroundPollPeriodMinutes
        '
        TextBoxDc09TxBackgroundPollPeriodMinutes.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxBackgroundPollPeriodMinutes.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxBackgroundPollPeriodMinutes.Location = New Drawing.Point(361, 50)
        TextBoxDc09TxBackgroundPollPeriodMinutes.MaxLength = 2
        TextBoxDc09TxBackgroundPollPeriodMinutes.Name = "TextBoxDc09TxBackgroundPollPeriodMinutes"
        TextBoxDc09TxBackgroundPollPeriodMinutes.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxBackgroundPollPeriodMinutes.TabIndex = 114
        '
        'LabelDc09TxAlternativePollPeriodHours
        '
        LabelDc09TxAlternativePollPeriodHours.AutoSize = True
        LabelDc09TxAlternativePollPeriodHours.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxAlternativePollPeriodHours.ForeColor = Drawing.Color.Black
        LabelDc09TxAlternativePollPeriodHours.Location = New Drawing.Point(226, 53)
        LabelDc09TxAlternativePollPeriodHours.Name = "LabelDc09TxAlternativePollPeriodHours"
        LabelDc09TxAlternativePollPeriodHours.Size = New Drawing.Size(41, 15)
        LabelDc09TxAlternativePollPeriodHours.TabIndex = 113
        LabelDc09TxAlternativePollPeriodHours.Text = "Hours"
        '
        'TextBoxDc09TxBackgroundPollPeriodHours
        '
        TextBoxDc09TxBackgroundPollPeriodHours.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxBackgroundPollPeriodHours.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxBackgroundPollPeriodHours.Location = New Drawing.Point(271, 50)
        TextBoxDc09TxBackgroundPollPeriodHours.MaxLength = 2
        TextBoxDc09TxBackgroundPollPeriodHours.Name = "TextBoxDc09TxBackgroundPollPeriodHours"
        TextBoxDc09TxBackgroundPollPeriodHours.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxBackgroundPollPeriodHours.TabIndex = 112
        '
        'LabelDc09TxAlternativePollPeriodDays
        '
        LabelDc09TxAlternativePollPeriodDays.AutoSize = True
        LabelDc09TxAlternativePollPeriodDays.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxAlternativePollPeriodDays.ForeColor = Drawing.Color.Black
        LabelDc09TxAlternativePollPeriodDays.Location = New Drawing.Point(157, 53)
        LabelDc09TxAlternativePollPeriodDays.Name = "LabelDc09TxAlternativePollPeriodDays"
        LabelDc09TxAlternativePollPeriodDays.Size = New Drawing.Size(35, 15)
        LabelDc09TxAlternativePollPeriodDays.TabIndex = 111
        LabelDc09TxAlternativePollPeriodDays.Text = "Days"
        '
        'TextBoxDc09TxBackgroundPollPeriodDays
        '
        TextBoxDc09TxBackgroundPollPeriodDays.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxBackgroundPollPeriodDays.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxBackgroundPollPeriodDays.Location = New Drawing.Point(193, 50)
        TextBoxDc09TxBackgroundPollPeriodDays.MaxLength = 2
        TextBoxDc09TxBackgroundPollPeriodDays.Name = "TextBoxDc09TxBackgroundPollPeriodDays"
        TextBoxDc09TxBackgroundPollPeriodDays.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxBackgroundPollPeriodDays.TabIndex = 109
        '
        'LabelDc09TxBackgroundPollPeriod
        '
        LabelDc09TxBackgroundPollPeriod.AutoSize = True
        LabelDc09TxBackgroundPollPeriod.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxBackgroundPollPeriod.ForeColor = Drawing.Color.Black
        LabelDc09TxBackgroundPollPeriod.Location = New Drawing.Point(8, 53)
        LabelDc09TxBackgroundPollPeriod.Name = "LabelDc09TxBackgroundPollPeriod"
        LabelDc09TxBackgroundPollPeriod.Size = New Drawing.Size(149, 15)
        LabelDc09TxBackgroundPollPeriod.TabIndex = 110
        LabelDc09TxBackgroundPollPeriod.Text = "Background:   Poll Period"
        '
        'LabelDc09TxPrimaryPollPeriodSeconds
        '
        LabelDc09TxPrimaryPollPeriodSeconds.AutoSize = True
        LabelDc09TxPrimaryPollPeriodSeconds.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryPollPeriodSeconds.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryPollPeriodSeconds.Location = New Drawing.Point(394, 26)
        LabelDc09TxPrimaryPollPeriodSeconds.Name = "LabelDc09TxPrimaryPollPeriodSeconds"
        LabelDc09TxPrimaryPollPeriodSeconds.Size = New Drawing.Size(57, 15)
        LabelDc09TxPrimaryPollPeriodSeconds.TabIndex = 108
        LabelDc09TxPrimaryPollPeriodSeconds.Text = "Seconds"
        '
        'TextBoxDc09TxPrimaryPollPeriodSeconds
        '
        TextBoxDc09TxPrimaryPollPeriodSeconds.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxPrimaryPollPeriodSeconds.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxPrimaryPollPeriodSeconds.Location = New Drawing.Point(455, 23)
        TextBoxDc09TxPrimaryPollPeriodSeconds.MaxLength = 2
        TextBoxDc09TxPrimaryPollPeriodSeconds.Name = "TextBoxDc09TxPrimaryPollPeriodSeconds"
        TextBoxDc09TxPrimaryPollPeriodSeconds.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxPrimaryPollPeriodSeconds.TabIndex = 107
        '
        'LabelDc09TxPrimaryPollPeriodMinutes
        '
        LabelDc09TxPrimaryPollPeriodMinutes.AutoSize = True
        LabelDc09TxPrimaryPollPeriodMinutes.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryPollPeriodMinutes.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryPollPeriodMinutes.Location = New Drawing.Point(305, 26)
        LabelDc09TxPrimaryPollPeriodMinutes.Name = "LabelDc09TxPrimaryPollPeriodMinutes"
        LabelDc09TxPrimaryPollPeriodMinutes.Size = New Drawing.Size(52, 15)
        LabelDc09TxPrimaryPollPeriodMinutes.TabIndex = 106
        LabelDc09TxPrimaryPollPeriodMinutes.Text = "Minutes"
        '
        'TextBoxDc09TxPrimaryPollPeriodMinutes
        '
        TextBoxDc09TxPrimaryPollPeriodMinutes.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxPrimaryPollPeriodMinutes.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxPrimaryPollPeriodMinutes.Location = New Drawing.Point(361, 23)
        TextBoxDc09TxPrimaryPollPeriodMinutes.MaxLength = 2
        TextBoxDc09TxPrimaryPollPeriodMinutes.Name = "TextBoxDc09TxPrimaryPollPeriodMinutes"
        TextBoxDc09TxPrimaryPollPeriodMinutes.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxPrimaryPollPeriodMinutes.TabIndex = 105
        '
        'LabelDc09TxPrimaryPollPeriodHours
        '
        LabelDc09TxPrimaryPollPeriodHours.AutoSize = True
        LabelDc09TxPrimaryPollPeriodHours.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryPollPeriodHours.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryPollPeriodHours.Location = New Drawing.Point(226, 26)
        LabelDc09TxPrimaryPollPeriodHours.Name = "LabelDc09TxPrimaryPollPeriodHours"
        LabelDc09TxPrimaryPollPeriodHours.Size = New Drawing.Size(41, 15)
        LabelDc09TxPrimaryPollPeriodHours.TabIndex = 104
        LabelDc09TxPrimaryPollPeriodHours.Text = "Hours"
        '
        'TextBoxDc09TxPrimaryPollPeriodHours
        '
        TextBoxDc09TxPrimaryPollPeriodHours.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxPrimaryPollPeriodHours.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxPrimaryPollPeriodHours.Location = New Drawing.Point(271, 23)
        TextBoxDc09TxPrimaryPollPeriodHours.MaxLength = 2
        TextBoxDc09TxPrimaryPollPeriodHours.Name = "TextBoxDc09TxPrimaryPollPeriodHours"
        TextBoxDc09TxPrimaryPollPeriodHours.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxPrimaryPollPeriodHours.TabIndex = 103
        '
        'LabelDc09TxPrimaryPollPeriodDays
        '
        LabelDc09TxPrimaryPollPeriodDays.AutoSize = True
        LabelDc09TxPrimaryPollPeriodDays.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryPollPeriodDays.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryPollPeriodDays.Location = New Drawing.Point(157, 26)
        LabelDc09TxPrimaryPollPeriodDays.Name = "LabelDc09TxPrimaryPollPeriodDays"
        LabelDc09TxPrimaryPollPeriodDays.Size = New Drawing.Size(35, 15)
        LabelDc09TxPrimaryPollPeriodDays.TabIndex = 102
        LabelDc09TxPrimaryPollPeriodDays.Text = "Days"
        '
        'TextBoxDc09TxPrimaryPollPeriodDays
        '
        TextBoxDc09TxPrimaryPollPeriodDays.BackColor = Drawing.SystemColors.Window
        TextBoxDc09TxPrimaryPollPeriodDays.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxPrimaryPollPeriodDays.Location = New Drawing.Point(193, 23)
        TextBoxDc09TxPrimaryPollPeriodDays.MaxLength = 2
        TextBoxDc09TxPrimaryPollPeriodDays.Name = "TextBoxDc09TxPrimaryPollPeriodDays"
        TextBoxDc09TxPrimaryPollPeriodDays.Size = New Drawing.Size(30, 21)
        TextBoxDc09TxPrimaryPollPeriodDays.TabIndex = 100
        '
        'LabelDc09TxPrimaryPollPeriod
        '
        LabelDc09TxPrimaryPollPeriod.AutoSize = True
        LabelDc09TxPrimaryPollPeriod.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelDc09TxPrimaryPollPeriod.ForeColor = Drawing.Color.Black
        LabelDc09TxPrimaryPollPeriod.Location = New Drawing.Point(8, 26)
        LabelDc09TxPrimaryPollPeriod.Name = "LabelDc09TxPrimaryPollPeriod"
        LabelDc09TxPrimaryPollPeriod.Size = New Drawing.Size(128, 15)
        LabelDc09TxPrimaryPollPeriod.TabIndex = 101
        LabelDc09TxPrimaryPollPeriod.Text = "Primary:    Poll Period"
        '
        'GroupBoxDc09TxReceivers
        '
        GroupBoxDc09TxReceivers.Controls.Add(CheckBoxCellularBackupReceiverEnabled)
        GroupBoxDc09TxReceivers.Controls.Add(CheckBoxIPBackupReceiverEnabled)
        GroupBoxDc09TxReceivers.Controls.Add(ButtonCellularMainCopyIp)
        GroupBoxDc09TxReceivers.Controls.Add(ButtonCellularBackupCopyIp)
        GroupBoxDc09TxReceivers.Controls.Add(TextBoxDc09TxCellularBackupTcpPort)
        GroupBoxDc09TxReceivers.Controls.Add(TextBoxDc09TxCellularBackupAddress)
        GroupBoxDc09TxReceivers.Controls.Add(LabelDc09TxCellularBackup)
        GroupBoxDc09TxReceivers.Controls.Add(TextBoxDc09TxIpBackupTcpPort)
        GroupBoxDc09TxReceivers.Controls.Add(TextBoxDc09TxIpBackupAddress)
        GroupBoxDc09TxReceivers.Controls.Add(LabelDc09TxIpBackup)
        GroupBoxDc09TxReceivers.Controls.Add(TextBoxDc09TxCellularMainTcpPort)
        GroupBoxDc09TxReceivers.Controls.Add(TextBoxDc09TxCellularMainAddress)
        GroupBoxDc09TxReceivers.Controls.Add(LabelDc09TxCellularMain)
        GroupBoxDc09TxReceivers.Controls.Add(TextBoxDc09TxIpMainTcpPort)
        GroupBoxDc09TxReceivers.Controls.Add(TextBoxDc09TxIpMainAddress)
        GroupBoxDc09TxReceivers.Controls.Add(LabelDc09TxIpAddress)
        GroupBoxDc09TxReceivers.Controls.Add(LabelDc09TxTcpPort)
        GroupBoxDc09TxReceivers.Controls.Add(LabelDc09TxIpMain)
        GroupBoxDc09TxReceivers.Font = New Drawing.Font("Arial", 11.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxDc09TxReceivers.ForeColor = Drawing.Color.CornflowerBlue
        GroupBoxDc09TxReceivers.Location = New Drawing.Point(12, 14)
        GroupBoxDc09TxReceivers.Name = "GroupBoxDc09TxReceivers"
        GroupBoxDc09TxReceivers.Size = New Drawing.Size(936, 147)
        GroupBoxDc09TxReceivers.TabIndex = 132
        GroupBoxDc09TxReceivers.TabStop = False
        GroupBoxDc09TxReceivers.Text = "Receivers"
        '
        'CheckBoxCellularBackupReceiverEnabled
        '
        CheckBoxCellularBackupReceiverEnabled.AutoSize = True
        CheckBoxCellularBackupReceiverEnabled.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxCellularBackupReceiverEnabled.ForeColor = Drawing.Color.Black
        CheckBoxCellularBackupReceiverEnabled.Location = New Drawing.Point(474, 119)
        CheckBoxCellularBackupReceiverEnabled.Name = "CheckBoxCellularBackupReceiverEnabled"
        CheckBoxCellularBackupReceiverEnabled.Size = New Drawing.Size(72, 19)
        CheckBoxCellularBackupReceiverEnabled.TabIndex = 149
        CheckBoxCellularBackupReceiverEnabled.Text = "Enabled"
        CheckBoxCellularBackupReceiverEnabled.UseVisualStyleBackColor = True
        '
        'CheckBoxIPBackupReceiverEnabled
        '
        CheckBoxIPBackupReceiverEnabled.AutoSize = True
        CheckBoxIPBackupReceiverEnabled.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxIPBackupReceiverEnabled.ForeColor = Drawing.Color.Black
        CheckBoxIPBackupReceiverEnabled.Location = New Drawing.Point(474, 92)
        CheckBoxIPBackupReceiverEnabled.Name = "CheckBoxIPBackupReceiverEnabled"
        CheckBoxIPBackupReceiverEnabled.Size = New Drawing.Size(72, 19)
        CheckBoxIPBackupReceiverEnabled.TabIndex = 148
        CheckBoxIPBackupReceiverEnabled.Text = "Enabled"
        CheckBoxIPBackupReceiverEnabled.UseVisualStyleBackColor = True
        '
        'ButtonCellularMainCopyIp
        '
        ButtonCellularMainCopyIp.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonCellularMainCopyIp.ForeColor = Drawing.Color.Black
        ButtonCellularMainCopyIp.Location = New Drawing.Point(559, 64)
        ButtonCellularMainCopyIp.Name = "ButtonCellularMainCopyIp"
        ButtonCellularMainCopyIp.Size = New Drawing.Size(117, 23)
        ButtonCellularMainCopyIp.TabIndex = 147
        ButtonCellularMainCopyIp.Text = "Copy IP Settings"
        ButtonCellularMainCopyIp.UseVisualStyleBackColor = True
        '
        'ButtonCellularBackupCopyIp
        '
        ButtonCellularBackupCopyIp.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonCellularBackupCopyIp.ForeColor = Drawing.Color.Black
        ButtonCellularBackupCopyIp.Location = New Drawing.Point(559, 116)
        ButtonCellularBackupCopyIp.Name = "ButtonCellularBackupCopyIp"
        ButtonCellularBackupCopyIp.Size = New Drawing.Size(117, 23)
        ButtonCellularBackupCopyIp.TabIndex = 146
        ButtonCellularBackupCopyIp.Text = "Copy IP Settings"
        ButtonCellularBackupCopyIp.UseVisualStyleBackColor = True
        '
        'TextBoxDc09TxCellularBackupTcpPort
        '
        TextBoxDc09TxCellularBackupTcpPort.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxCellularBackupTcpPort.Location = New Drawing.Point(351, 118)
        TextBoxDc09TxCellularBackupTcpPort.MaxLength = 5
        TextBoxDc09TxCellularBackupTcpPort.Name = "TextBoxDc09TxCellularBackupTcpPort"
        TextBoxDc09TxCellularBackupTcpPort.Size = New Drawing.Size(112, 21)
        TextBoxDc09TxCellularBackupTcpPort.TabIndex = 145
        '
        'TextBoxDc09TxCellularBackupAddress
        '
        TextBoxDc09TxCellularBackupAddress.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxCellularBackupAddress.Location = New Drawing.Point(196, 118)
        TextBoxDc09TxCellularBackupAddress.Name = "TextBoxDc09TxCellularBackupAddress"
        TextBoxDc09TxCellularBackupAddress.Size = New Drawing.Size(112, 21)
        TextBoxDc09TxCellularBackupAddress.TabIndex = 144
        '
        'LabelDc09TxCellularBackup
        '
        LabelDc09TxCellularBackup.AutoSize = True
        LabelDc09TxCellularBackup.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDc09TxCellularBackup.ForeColor = Drawing.Color.Black
        LabelDc09TxCellularBackup.Location = New Drawing.Point(8, 124)
        LabelDc09TxCellularBackup.Name = "LabelDc09TxCellularBackup"
        LabelDc09TxCellularBackup.Size = New Drawing.Size(96, 15)
        LabelDc09TxCellularBackup.TabIndex = 143
        LabelDc09TxCellularBackup.Text = "Cellular Backup"
        '
        'TextBoxDc09TxIpBackupTcpPort
        '
        TextBoxDc09TxIpBackupTcpPort.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxIpBackupTcpPort.Location = New Drawing.Point(351, 91)
        TextBoxDc09TxIpBackupTcpPort.MaxLength = 5
        TextBoxDc09TxIpBackupTcpPort.Name = "TextBoxDc09TxIpBackupTcpPort"
        TextBoxDc09TxIpBackupTcpPort.Size = New Drawing.Size(112, 21)
        TextBoxDc09TxIpBackupTcpPort.TabIndex = 142
        '
        'TextBoxDc09TxIpBackupAddress
        '
        TextBoxDc09TxIpBackupAddress.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxIpBackupAddress.Location = New Drawing.Point(196, 91)
        TextBoxDc09TxIpBackupAddress.Name = "TextBoxDc09TxIpBackupAddress"
        TextBoxDc09TxIpBackupAddress.Size = New Drawing.Size(112, 21)
        TextBoxDc09TxIpBackupAddress.TabIndex = 141
        '
        'LabelDc09TxIpBackup
        '
        LabelDc09TxIpBackup.AutoSize = True
        LabelDc09TxIpBackup.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDc09TxIpBackup.ForeColor = Drawing.Color.Black
        LabelDc09TxIpBackup.Location = New Drawing.Point(8, 97)
        LabelDc09TxIpBackup.Name = "LabelDc09TxIpBackup"
        LabelDc09TxIpBackup.Size = New Drawing.Size(123, 15)
        LabelDc09TxIpBackup.TabIndex = 140
        LabelDc09TxIpBackup.Text = "IP (Ethernet) Backup"
        '
        'TextBoxDc09TxCellularMainTcpPort
        '
        TextBoxDc09TxCellularMainTcpPort.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxCellularMainTcpPort.Location = New Drawing.Point(351, 64)
        TextBoxDc09TxCellularMainTcpPort.MaxLength = 5
        TextBoxDc09TxCellularMainTcpPort.Name = "TextBoxDc09TxCellularMainTcpPort"
        TextBoxDc09TxCellularMainTcpPort.Size = New Drawing.Size(112, 21)
        TextBoxDc09TxCellularMainTcpPort.TabIndex = 139
        '
        'TextBoxDc09TxCellularMainAddress
        '
        TextBoxDc09TxCellularMainAddress.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxCellularMainAddress.Location = New Drawing.Point(196, 64)
        TextBoxDc09TxCellularMainAddress.Name = "TextBoxDc09TxCellularMainAddress"
        TextBoxDc09TxCellularMainAddress.Size = New Drawing.Size(112, 21)
        TextBoxDc09TxCellularMainAddress.TabIndex = 138
        '
        'LabelDc09TxCellularMain
        '
        LabelDc09TxCellularMain.AutoSize = True
        LabelDc09TxCellularMain.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDc09TxCellularMain.ForeColor = Drawing.Color.Black
        LabelDc09TxCellularMain.Location = New Drawing.Point(8, 70)
        LabelDc09TxCellularMain.Name = "LabelDc09TxCellularMain"
        LabelDc09TxCellularMain.Size = New Drawing.Size(80, 15)
        LabelDc09TxCellularMain.TabIndex = 137
        LabelDc09TxCellularMain.Text = "Cellular Main"
        '
        'TextBoxDc09TxIpMainTcpPort
        '
        TextBoxDc09TxIpMainTcpPort.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxIpMainTcpPort.Location = New Drawing.Point(351, 37)
        TextBoxDc09TxIpMainTcpPort.MaxLength = 5
        TextBoxDc09TxIpMainTcpPort.Name = "TextBoxDc09TxIpMainTcpPort"
        TextBoxDc09TxIpMainTcpPort.Size = New Drawing.Size(112, 21)
        TextBoxDc09TxIpMainTcpPort.TabIndex = 136
        '
        'TextBoxDc09TxIpMainAddress
        '
        TextBoxDc09TxIpMainAddress.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxDc09TxIpMainAddress.Location = New Drawing.Point(196, 37)
        TextBoxDc09TxIpMainAddress.Name = "TextBoxDc09TxIpMainAddress"
        TextBoxDc09TxIpMainAddress.Size = New Drawing.Size(112, 21)
        TextBoxDc09TxIpMainAddress.TabIndex = 135
        '
        'LabelDc09TxIpAddress
        '
        LabelDc09TxIpAddress.AutoSize = True
        LabelDc09TxIpAddress.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDc09TxIpAddress.ForeColor = Drawing.Color.Black
        LabelDc09TxIpAddress.Location = New Drawing.Point(193, 12)
        LabelDc09TxIpAddress.Name = "LabelDc09TxIpAddress"
        LabelDc09TxIpAddress.Size = New Drawing.Size(69, 15)
        LabelDc09TxIpAddress.TabIndex = 134
        LabelDc09TxIpAddress.Text = "IP Address"
        '
        'LabelDc09TxTcpPort
        '
        LabelDc09TxTcpPort.AutoSize = True
        LabelDc09TxTcpPort.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDc09TxTcpPort.ForeColor = Drawing.Color.Black
        LabelDc09TxTcpPort.Location = New Drawing.Point(349, 12)
        LabelDc09TxTcpPort.Name = "LabelDc09TxTcpPort"
        LabelDc09TxTcpPort.Size = New Drawing.Size(57, 15)
        LabelDc09TxTcpPort.TabIndex = 133
        LabelDc09TxTcpPort.Text = "TCP Port"
        '
        'LabelDc09TxIpMain
        '
        LabelDc09TxIpMain.AutoSize = True
        LabelDc09TxIpMain.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDc09TxIpMain.ForeColor = Drawing.Color.Black
        LabelDc09TxIpMain.Location = New Drawing.Point(8, 43)
        LabelDc09TxIpMain.Name = "LabelDc09TxIpMain"
        LabelDc09TxIpMain.Size = New Drawing.Size(107, 15)
        LabelDc09TxIpMain.TabIndex = 132
        LabelDc09TxIpMain.Text = "IP (Ethernet) Main"
        '
        'ButtonUpdateDc09TxInterface
        '
        ButtonUpdateDc09TxInterface.BackColor = Drawing.SystemColors.Control
        ButtonUpdateDc09TxInterface.BackgroundImageLayout = ImageLayout.Stretch
        ButtonUpdateDc09TxInterface.Cursor = Cursors.Hand
        ButtonUpdateDc09TxInterface.FlatAppearance.BorderSize = 0
        ButtonUpdateDc09TxInterface.FlatStyle = FlatStyle.System
        ButtonUpdateDc09TxInterface.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonUpdateDc09TxInterface.ForeColor = Drawing.SystemColors.ActiveCaptionText
        ButtonUpdateDc09TxInterface.ImeMode = ImeMode.NoControl
        ButtonUpdateDc09TxInterface.Location = New Drawing.Point(470, 548)
        ButtonUpdateDc09TxInterface.Name = "ButtonUpdateDc09TxInterface"
        ButtonUpdateDc09TxInterface.Size = New Drawing.Size(220, 25)
        ButtonUpdateDc09TxInterface.TabIndex = 128
        ButtonUpdateDc09TxInterface.Text = "Update Connected Terminal"
        ButtonUpdateDc09TxInterface.UseVisualStyleBackColor = False
        '
        'ButtonRefreshDc09TxInterface
        '
        ButtonRefreshDc09TxInterface.BackColor = Drawing.SystemColors.Control
        ButtonRefreshDc09TxInterface.BackgroundImageLayout = ImageLayout.Stretch
        ButtonRefreshDc09TxInterface.Cursor = Cursors.Hand
        ButtonRefreshDc09TxInterface.FlatAppearance.BorderSize = 0
        ButtonRefreshDc09TxInterface.FlatStyle = FlatStyle.System
        ButtonRefreshDc09TxInterface.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonRefreshDc09TxInterface.ForeColor = Drawing.Color.White
        ButtonRefreshDc09TxInterface.ImeMode = ImeMode.NoControl
        ButtonRefreshDc09TxInterface.Location = New Drawing.Point(240, 548)
        ButtonRefreshDc09TxInterface.Name = "ButtonRefreshDc09TxInterface"
        ButtonRefreshDc09TxInterface.Size = New Drawing.Size(220, 25)
        ButtonRefreshDc09TxInterface.TabIndex = 127
        ButtonRefreshDc09TxInterface.Text = "Refresh from Connected Terminal"
        ButtonRefreshDc09TxInterface.UseVisualStyleBackColor = False
        '
        'ProgressBarDc09TxInterface
        '
        ProgressBarDc09TxInterface.ImeMode = ImeMode.NoControl
        ProgressBarDc09TxInterface.Location = New Drawing.Point(110, 583)
        ProgressBarDc09TxInterface.MarqueeAnimationSpeed = 10000
        ProgressBarDc09TxInterface.Name = "ProgressBarDc09TxInterface"
        ProgressBarDc09TxInterface.Size = New Drawing.Size(710, 25)
        ProgressBarDc09TxInterface.Step = 7
        ProgressBarDc09TxInterface.TabIndex = 129
        ProgressBarDc09TxInterface.Visible = False
        '
        'TabPagePanelInterface
        '
        TabPagePanelInterface.Controls.Add(GroupBoxExtraFeatures)
        TabPagePanelInterface.Controls.Add(GroupBoxCom)
        TabPagePanelInterface.Controls.Add(GroupBoxPanelEthernet2)
        TabPagePanelInterface.Controls.Add(GroupBoxRS2322)
        TabPagePanelInterface.Controls.Add(GroupBoxRS2321)
        TabPagePanelInterface.Controls.Add(GroupBoxRS485Interface)
        TabPagePanelInterface.Controls.Add(GroupBoxSerialInterface)
        TabPagePanelInterface.Controls.Add(GroupBoxDialPort)
        TabPagePanelInterface.Controls.Add(ButtonUpdatePanelInterface)
        TabPagePanelInterface.Controls.Add(ButtonRefreshPanelInterface)
        TabPagePanelInterface.Controls.Add(ProgressBarPanelInterface)
        TabPagePanelInterface.Location = New Drawing.Point(4, 24)
        TabPagePanelInterface.Name = TABNAME_PANELINTERFACE
        TabPagePanelInterface.Size = New Drawing.Size(1276, 871)
        TabPagePanelInterface.TabIndex = 8
        TabPagePanelInterface.Text = "Panel Interface"
        TabPagePanelInterface.UseVisualStyleBackColor = True
        '
        'GroupBoxExtraFeatures
        '
        GroupBoxExtraFeatures.Controls.Add(ButtonTamperReset)
        GroupBoxExtraFeatures.Controls.Add(LabelTamperStatus)
        GroupBoxExtraFeatures.Controls.Add(CheckBoxTamperInput)
        GroupBoxExtraFeatures.Controls.Add(LabelExtraFeatures)
        GroupBoxExtraFeatures.Controls.Add(ComboBoxExtraFeatures)
        GroupBoxExtraFeatures.Font = New Drawing.Font("Arial", 10.8!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxExtraFeatures.ForeColor = Drawing.Color.CornflowerBlue
        GroupBoxExtraFeatures.Location = New Drawing.Point(405, 352)
        GroupBoxExtraFeatures.Name = "GroupBoxExtraFeatures"
        GroupBoxExtraFeatures.Size = New Drawing.Size(462, 107)
        GroupBoxExtraFeatures.TabIndex = 7
        GroupBoxExtraFeatures.TabStop = False
        GroupBoxExtraFeatures.Text = "Extra Features"
        '
        'ButtonTamperReset
        '
        ButtonTamperReset.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonTamperReset.ForeColor = Drawing.Color.Black
        ButtonTamperReset.Location = New Drawing.Point(254, 65)
        ButtonTamperReset.Margin = New Padding(2, 1, 2, 1)
        ButtonTamperReset.Name = "ButtonTamperReset"
        ButtonTamperReset.Size = New Drawing.Size(48, 21)
        ButtonTamperReset.TabIndex = 2
        ButtonTamperReset.Text = "Reset"
        ButtonTamperReset.UseVisualStyleBackColor = True
        '
        'LabelTamperStatus
        '
        LabelTamperStatus.AutoSize = True
        LabelTamperStatus.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelTamperStatus.ForeColor = Drawing.Color.Black
        LabelTamperStatus.Location = New Drawing.Point(166, 70)
        LabelTamperStatus.Margin = New Padding(2, 0, 2, 0)
        LabelTamperStatus.Name = "LabelTamperStatus"
        LabelTamperStatus.Size = New Drawing.Size(34, 15)
        LabelTamperStatus.TabIndex = 70
        LabelTamperStatus.Text = "         "
        '
        'CheckBoxTamperInput
        '
        CheckBoxTamperInput.AutoSize = True
        CheckBoxTamperInput.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        CheckBoxTamperInput.ForeColor = Drawing.Color.Black
        CheckBoxTamperInput.Location = New Drawing.Point(12, 70)
        CheckBoxTamperInput.Name = "CheckBoxTamperInput"
        CheckBoxTamperInput.Size = New Drawing.Size(148, 19)
        CheckBoxTamperInput.TabIndex = 1
        CheckBoxTamperInput.Text = "Tamper Input Enabled"
        CheckBoxTamperInput.TextImageRelation = TextImageRelation.TextAboveImage
        CheckBoxTamperInput.UseVisualStyleBackColor = True
        '
        'LabelExtraFeatures
        '
        LabelExtraFeatures.AutoSize = True
        LabelExtraFeatures.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelExtraFeatures.ForeColor = Drawing.Color.Black
        LabelExtraFeatures.Location = New Drawing.Point(8, 18)
        LabelExtraFeatures.Name = "LabelExtraFeatures"
        LabelExtraFeatures.Size = New Drawing.Size(90, 15)
        LabelExtraFeatures.TabIndex = 69
        LabelExtraFeatures.Text = "Extra Features"
        '
        'ComboBoxExtraFeatures
        '
        ComboBoxExtraFeatures.DisplayMember = "value"
        ComboBoxExtraFeatures.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxExtraFeatures.FormattingEnabled = True
        ComboBoxExtraFeatures.Location = New Drawing.Point(12, 38)
        ComboBoxExtraFeatures.Name = "ComboBoxExtraFeatures"
        ComboBoxExtraFeatures.Size = New Drawing.Size(200, 24)
        ComboBoxExtraFeatures.TabIndex = 0
        ComboBoxExtraFeatures.ValueMember = "key"
        '
        'GroupBoxCom
        '
        GroupBoxCom.Controls.Add(ComboBoxComParity)
        GroupBoxCom.Controls.Add(LabelComEmulationMode)
        GroupBoxCom.Controls.Add(LabelComParity)
        GroupBoxCom.Controls.Add(ComboBoxComEmulationMode)
        GroupBoxCom.Controls.Add(ComboBoxComBaud)
        GroupBoxCom.Controls.Add(LabelComBaud)
        GroupBoxCom.Font = New Drawing.Font("Arial", 10.8!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxCom.ForeColor = Drawing.Color.CornflowerBlue
        GroupBoxCom.Location = New Drawing.Point(717, 95)
        GroupBoxCom.Name = "GroupBoxCom"
        GroupBoxCom.Size = New Drawing.Size(150, 257)
        GroupBoxCom.TabIndex = 6
        GroupBoxCom.TabStop = False
        GroupBoxCom.Text = "Com/TTL Port"
        '
        'ComboBoxComParity
        '
        ComboBoxComParity.DisplayMember = "value"
        ComboBoxComParity.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxComParity.FormattingEnabled = True
        ComboBoxComParity.Location = New Drawing.Point(11, 221)
        ComboBoxComParity.Name = "ComboBoxComParity"
        ComboBoxComParity.Size = New Drawing.Size(120, 24)
        ComboBoxComParity.TabIndex = 2
        ComboBoxComParity.ValueMember = "key"
        '
        'LabelComEmulationMode
        '
        LabelComEmulationMode.AutoSize = True
        LabelComEmulationMode.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelComEmulationMode.ForeColor = Drawing.Color.Black
        LabelComEmulationMode.Location = New Drawing.Point(6, 18)
        LabelComEmulationMode.Name = "LabelComEmulationMode"
        LabelComEmulationMode.Size = New Drawing.Size(97, 15)
        LabelComEmulationMode.TabIndex = 68
        LabelComEmulationMode.Text = "Emulation Mode"
        '
        'LabelComParity
        '
        LabelComParity.AutoSize = True
        LabelComParity.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelComParity.ForeColor = Drawing.Color.Black
        LabelComParity.Location = New Drawing.Point(6, 203)
        LabelComParity.Name = "LabelComParity"
        LabelComParity.Size = New Drawing.Size(40, 15)
        LabelComParity.TabIndex = 77
        LabelComParity.Text = "Parity"
        '
        'ComboBoxComEmulationMode
        '
        ComboBoxComEmulationMode.DisplayMember = "value"
        ComboBoxComEmulationMode.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxComEmulationMode.FormattingEnabled = True
        ComboBoxComEmulationMode.Location = New Drawing.Point(11, 35)
        ComboBoxComEmulationMode.Name = "ComboBoxComEmulationMode"
        ComboBoxComEmulationMode.Size = New Drawing.Size(120, 24)
        ComboBoxComEmulationMode.TabIndex = 0
        ComboBoxComEmulationMode.ValueMember = "key"
        '
        'ComboBoxComBaud
        '
        ComboBoxComBaud.DisplayMember = "value"
        ComboBoxComBaud.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxComBaud.FormattingEnabled = True
        ComboBoxComBaud.Location = New Drawing.Point(11, 174)
        ComboBoxComBaud.Name = "ComboBoxComBaud"
        ComboBoxComBaud.Size = New Drawing.Size(120, 24)
        ComboBoxComBaud.TabIndex = 1
        ComboBoxComBaud.ValueMember = "key"
        '
        'LabelComBaud
        '
        LabelComBaud.AutoSize = True
        LabelComBaud.Font = New Drawing.Font("Arial", 9.0!, Drawing.FontStyle.Bold)
        LabelComBaud.ForeColor = Drawing.Color.Black
        LabelComBaud.Location = New Drawing.Point(6, 157)
        LabelComBaud.Name = "LabelComBaud"
        LabelComBaud.Size = New Drawing.Size(36, 15)
        LabelComBaud.TabIndex = 74
        LabelComBaud.Text = "Baud"
        '
        'GroupBoxPanelEthernet2
        '
        GroupBoxPanelEthernet2.Controls.Add(GroupBoxDc09Receiver)
        GroupBoxPanelEthernet2.Controls.Add(LabelPanelEth2Mode)
        GroupBoxPanelEthernet2.Controls.Add(ComboBoxEthernet2PanelMode)
        GroupBoxPanelEthernet2.Font = New Drawing.Font("Arial", 10.8!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxPanelEthernet2.ForeColor = Drawing.Color.CornflowerBlue
        GroupBoxPanelEthernet2.Location = New Drawing.Point(21, 463)
        GroupBoxPanelEthernet2.Margin = New Padding(2, 1, 2, 1)
        GroupBoxPanelEthernet2.Name = "GroupBoxPanelEthernet2"
        GroupBoxPanelEthernet2.Padding = New Padding(2, 1, 2, 1)
        GroupBoxPanelEthernet2.Size = New Drawing.Size(846, 144)
        GroupBoxPanelEthernet2.TabIndex = 8
        GroupBoxPanelEthernet2.TabStop = False
        GroupBoxPanelEthernet2.Text = "Ethernet 2"
        '
        'GroupBoxDc09Receiver
        '
        GroupBoxDc09Receiver.Controls.Add(TextBoxDc09IpPort)
        GroupBoxDc09Receiver.Controls.Add(LabelDc09IpPort)
        GroupBoxDc09Receiver.Controls.Add(ButtonDc09CreateKey)
        GroupBoxDc09Receiver.Controls.Add(LabelDc09PollingPeriodSeconds)
    End Sub

End Class
