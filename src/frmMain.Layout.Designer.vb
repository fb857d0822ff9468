Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label9.Location = New System.Drawing.Point(157, 7)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "%"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.PictureBox1.Location = New System.Drawing.Point(175, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(121, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(35, 20)
        Me.TextBox1.TabIndex = 5
        '
        'LabelFanRampSpeed
        '
        Me.LabelFanRampSpeed.AutoSize = True
        Me.LabelFanRampSpeed.BackColor = System.Drawing.Color.Transparent
        Me.LabelFanRampSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFanRampSpeed.ForeColor = System.Drawing.Color.White
        Me.LabelFanRampSpeed.Location = New System.Drawing.Point(5, 7)
        Me.LabelFanRampSpeed.Name = "LabelFanRampSpeed"
        Me.LabelFanRampSpeed.Size = New System.Drawing.Size(115, 13)
        Me.LabelFanRampSpeed.TabIndex = 4
        Me.LabelFanRampSpeed.Text = "Fan Ramp Start Speed"
        '
        'Panel40
        '
        Me.Panel40.AutoSize = True
        Me.Panel40.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel40.Controls.Add(Me.Label27)
        Me.Panel40.Controls.Add(Me.PictureBox2)
        Me.Panel40.Controls.Add(Me.TextBox2)
        Me.Panel40.Controls.Add(Me.LabelMaxFanSpeed)
        Me.Panel40.Location = New System.Drawing.Point(241, 91)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(199, 27)
        Me.Panel40.TabIndex = 42
        Me.Panel40.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label27.Location = New System.Drawing.Point(157, 7)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "%"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.PictureBox2.Location = New System.Drawing.Point(175, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(121, 4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(35, 20)
        Me.TextBox2.TabIndex = 5
        '
        'LabelMaxFanSpeed
        '
        Me.LabelMaxFanSpeed.AutoSize = True
        Me.LabelMaxFanSpeed.BackColor = System.Drawing.Color.Transparent
        Me.LabelMaxFanSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxFanSpeed.ForeColor = System.Drawing.Color.White
        Me.LabelMaxFanSpeed.Location = New System.Drawing.Point(5, 8)
        Me.LabelMaxFanSpeed.Name = "LabelMaxFanSpeed"
        Me.LabelMaxFanSpeed.Size = New System.Drawing.Size(82, 13)
        Me.LabelMaxFanSpeed.TabIndex = 4
        Me.LabelMaxFanSpeed.Text = "Max Fan Speed"
        '
        'Panel29
        '
        Me.Panel29.AutoSize = True
        Me.Panel29.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel29.Controls.Add(Me.labelSetpoint)
        Me.Panel29.Controls.Add(Me.myNumericUpDown_Setpoint)
        Me.Panel29.Controls.Add(Me.myNumericUpDownTextBox_Setpoint)
        Me.Panel29.Controls.Add(Me.Label14)
        Me.Panel29.Location = New System.Drawing.Point(10, 62)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(199, 27)
        Me.Panel29.TabIndex = 11
        '
        'labelSetpoint
        '
        Me.labelSetpoint.AutoSize = True
        Me.labelSetpoint.BackColor = System.Drawing.Color.Transparent
        Me.labelSetpoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSetpoint.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.labelSetpoint.Location = New System.Drawing.Point(154, 7)
        Me.labelSetpoint.Margin = New System.Windows.Forms.Padding(0)
        Me.labelSetpoint.Name = "labelSetpoint"
        Me.labelSetpoint.Size = New System.Drawing.Size(18, 13)
        Me.labelSetpoint.TabIndex = 7
        Me.labelSetpoint.Text = "°C"
        '
        'myNumericUpDown_Setpoint
        '
        Me.myNumericUpDown_Setpoint.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_Setpoint.Location = New System.Drawing.Point(175, 3)
        Me.myNumericUpDown_Setpoint.Name = "myNumericUpDown_Setpoint"
        Me.myNumericUpDown_Setpoint.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_Setpoint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_Setpoint.TabIndex = 6
        Me.myNumericUpDown_Setpoint.TabStop = False
        '
        'myNumericUpDownTextBox_Setpoint
        '
        Me.myNumericUpDownTextBox_Setpoint.BackColor = System.Drawing.SystemColors.Window
        Me.myNumericUpDownTextBox_Setpoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_Setpoint.Location = New System.Drawing.Point(118, 4)
        Me.myNumericUpDownTextBox_Setpoint.Name = "myNumericUpDownTextBox_Setpoint"
        Me.myNumericUpDownTextBox_Setpoint.ReadOnly = True
        Me.myNumericUpDownTextBox_Setpoint.Size = New System.Drawing.Size(35, 20)
        Me.myNumericUpDownTextBox_Setpoint.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(5, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Fan Ramp Start Temp"
        '
        'Panel31
        '
        Me.Panel31.AutoSize = True
        Me.Panel31.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel31.Controls.Add(Me.Label26)
        Me.Panel31.Controls.Add(Me.myNumericUpDown_SensorInput)
        Me.Panel31.Controls.Add(Me.myNumericUpDownTextBox_SensorInput)
        Me.Panel31.Controls.Add(Me.Label18)
        Me.Panel31.Location = New System.Drawing.Point(10, 91)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(199, 27)
        Me.Panel31.TabIndex = 40
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label26.Location = New System.Drawing.Point(154, 7)
        Me.Label26.Margin = New System.Windows.Forms.Padding(0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "°C"
        '
        'myNumericUpDown_SensorInput
        '
        Me.myNumericUpDown_SensorInput.BackgroundImage = My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_SensorInput.Location = New System.Drawing.Point(175, 3)
        Me.myNumericUpDown_SensorInput.Name = "myNumericUpDown_SensorInput"
        Me.myNumericUpDown_SensorInput.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_SensorInput.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_SensorInput.TabIndex = 6
        Me.myNumericUpDown_SensorInput.TabStop = False
        '
        'myNumericUpDownTextBox_SensorInput
        '
        Me.myNumericUpDownTextBox_SensorInput.BackColor = System.Drawing.SystemColors.Window
        Me.myNumericUpDownTextBox_SensorInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_SensorInput.Location = New System.Drawing.Point(118, 4)
        Me.myNumericUpDownTextBox_SensorInput.Name = "myNumericUpDownTextBox_SensorInput"
        Me.myNumericUpDownTextBox_SensorInput.ReadOnly = True
        Me.myNumericUpDownTextBox_SensorInput.Size = New System.Drawing.Size(35, 20)
        Me.myNumericUpDownTextBox_SensorInput.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(5, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Full Fan Speed Temp"
        '
        'Panel18
        '
        Me.Panel18.AutoSize = True
        Me.Panel18.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.Controls.Add(Me.Panel23)
        Me.Panel18.Controls.Add(Me.Label2)
        Me.Panel18.Location = New System.Drawing.Point(98, 11)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(265, 19)
        Me.Panel18.TabIndex = 42
        '
        'Panel23
        '
        Me.Panel23.AutoSize = True
        Me.Panel23.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.Location = New System.Drawing.Point(5, 5)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(0, 0)
        Me.Panel23.TabIndex = 43
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label2.Location = New System.Drawing.Point(4, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(261, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Liquid Temperature Fan Controls"
        '
        'subMenuButton_Reset
        '
        Me.subMenuButton_Reset.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_Reset.BackgroundImage = My.Resources.Resources.Night_SubmenuButton_Reset
        Me.subMenuButton_Reset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_Reset.Location = New System.Drawing.Point(402, 224)
        Me.subMenuButton_Reset.Name = "subMenuButton_Reset"
        Me.subMenuButton_Reset.Size = New System.Drawing.Size(36, 16)
        Me.subMenuButton_Reset.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_Reset.TabIndex = 55
        Me.subMenuButton_Reset.TabStop = False
        '
        'subMenuButton_TempReset_RightCap
        '
        Me.subMenuButton_TempReset_RightCap.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_TempReset_RightCap.BackgroundImage = My.Resources.Resources.Night_SubmenuButton_RightCap
        Me.subMenuButton_TempReset_RightCap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_TempReset_RightCap.Location = New System.Drawing.Point(444, 224)
        Me.subMenuButton_TempReset_RightCap.Name = "subMenuButton_TempReset_RightCap"
        Me.subMenuButton_TempReset_RightCap.Size = New System.Drawing.Size(9, 16)
        Me.subMenuButton_TempReset_RightCap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_TempReset_RightCap.TabIndex = 54
        Me.subMenuButton_TempReset_RightCap.TabStop = False
        '
        'subMenuButton_TempReset_LeftCap
        '
        Me.subMenuButton_TempReset_LeftCap.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_TempReset_LeftCap.BackgroundImage = My.Resources.Resources.Night_SubmenuButton_LeftCap
        Me.subMenuButton_TempReset_LeftCap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_TempReset_LeftCap.Location = New System.Drawing.Point(387, 224)
        Me.subMenuButton_TempReset_LeftCap.Name = "subMenuButton_TempReset_LeftCap"
        Me.subMenuButton_TempReset_LeftCap.Size = New System.Drawing.Size(9, 16)
        Me.subMenuButton_TempReset_LeftCap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_TempReset_LeftCap.TabIndex = 53
        Me.subMenuButton_TempReset_LeftCap.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' Mono measures this font larger than 6 x 13 and would scale every control placed here, but
        ' not those InitializeButtons places at run time; taking its own measure as the base keeps both at 1:1.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Me.AutoScaleDimensions = Me.CurrentAutoScaleDimensions
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(480, 380)
        Me.Controls.Add(Me.PanelFanSettings)
        Me.Controls.Add(Me.LabelUser)
        Me.Controls.Add(Me.LabelSilent)
        Me.Controls.Add(Me.LabelExtreme)
        Me.Controls.Add(Me.helpButton)
        Me.Controls.Add(Me.closeButton_capR)
        Me.Controls.Add(Me.minimizeButton_capL)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.minimizeButton)
        Me.Controls.Add(Me.ModeKnob)
        Me.Controls.Add(Me.DemoText)
        Me.Controls.Add(Me.PanelFWUpdate)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Slider_FanSpeed)
        Me.Controls.Add(Me.menuButton_fansettings)
        Me.Controls.Add(Me.PanelSettings)
        Me.Controls.Add(Me.menuButton_systeminfo)
        Me.Controls.Add(Me.menuButton_capR)
        Me.Controls.Add(Me.menuButton_settings)
        Me.Controls.Add(Me.menuButton_graphs)
        Me.Controls.Add(Me.menuButton_fanrpm)
        Me.Controls.Add(Me.menuButton_temperature)
        Me.Controls.Add(Me.menuButton_capL)
        Me.Controls.Add(Me.PanelGraphs)
        Me.Controls.Add(Me.PanelTemperature)
        Me.Controls.Add(Me.PanelFanRPM)
        Me.Controls.Add(Me.PanelSystemInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = My.Resources.Resources.Cymetra_ccv_icon
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChillControl V"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.FanGauge2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FanGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTemperature.ResumeLayout(False)
        CType(Me.TempGauge2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TempGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGraphs.ResumeLayout(False)
        CType(Me.FanChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TempChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSettings.ResumeLayout(False)
        Me.PanelSettings.PerformLayout()
        CType(Me.PictureBox_LEDColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        CType(Me.myNumericUpDown_ColorG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myNumericUpDown_ColorB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myNumericUpDown_ColorR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        CType(Me.myNumericUpDown_Statistics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.myCheckBox_Minimized, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.myCheckBox_EnableLED, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.myNumericUpDown_LogInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_EnableLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.myCheckBox_Startup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.myCheckBox_Fahrenheit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_EnableLEDNotify, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myNumericUpDown_LCDContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myNumericUpDown_LCDBacklight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDF4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDF3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_EnableLCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_LCDT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menuButton_capL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menuButton_temperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menuButton_fanrpm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menuButton_graphs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menuButton_settings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menuButton_capR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minimizeButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.closeButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minimizeButton_capL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.closeButton_capR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menuButton_systeminfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.menuButton_fansettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSystemInfo.ResumeLayout(False)
        CType(Me.SysInfoButton_MB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoButton_BIOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoButton_CPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoVGA_capR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoButton_VGA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoCPU_capL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoVGA_capL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoCPU_capR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoBIOS_capL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoSC_capR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoBIOS_capR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoButton_SC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoMB_capL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoSC_capL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoMB_capR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoOS_capL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoOS_capR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysInfoButton_OS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFWUpdate.ResumeLayout(False)
        CType(Me.Button_FW_LeftCap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_FW_RightCap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Button_FW_SetMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.myNumericUpDown_TempStatistics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_T2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_T1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_TCapR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_TCapL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_DisplayInTaskbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_FCapR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_FCapL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myCheckBox_FanOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider_FanSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeKnob, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.helpButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myNumericUpDown_I, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.myNumericUpDown_P, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        CType(Me.myNumericUpDown_D, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.PanelFanSettings.ResumeLayout(False)
        Me.PanelFanSettings.PerformLayout()
        Me.GroupBoxNotification.ResumeLayout(False)
        Me.GroupBoxNotification.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        CType(Me.myCheckBox_FanAlarmEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.myNumericUpDown_FanAlarmHysteresis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        CType(Me.myCheckBox_TempAlarmEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.myNumericUpDown_TempAlarmThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.myNumericUpDown_TempDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        CType(Me.myNumericUpDown_FanAlarmThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFan.ResumeLayout(False)
        Me.GroupBoxFan.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        CType(Me.myNumericUpDown_Setpoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.myNumericUpDown_SensorInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.subMenuButton_Reset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_TempReset_RightCap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subMenuButton_TempReset_LeftCap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
