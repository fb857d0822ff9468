Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMenuAndSystemInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'myNumericUpDown_LCDContrast
        '
        Me.myNumericUpDown_LCDContrast.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_LCDContrast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_LCDContrast.TabIndex = 6
        Me.myNumericUpDown_LCDContrast.TabStop = False
        '
        'myNumericUpDownTextBox_LCDContrast
        '
        Me.myNumericUpDownTextBox_LCDContrast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_LCDContrast.Location = New System.Drawing.Point(82, 5)
        Me.myNumericUpDownTextBox_LCDContrast.Name = "myNumericUpDownTextBox_LCDContrast"
        Me.myNumericUpDownTextBox_LCDContrast.Size = New System.Drawing.Size(28, 20)
        Me.myNumericUpDownTextBox_LCDContrast.TabIndex = 5
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(5, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(69, 13)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "LCD contrast"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(134, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(15, 13)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "%"
        '
        'myNumericUpDown_LCDBacklight
        '
        Me.myNumericUpDown_LCDBacklight.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_LCDBacklight.Location = New System.Drawing.Point(112, 4)
        Me.myNumericUpDown_LCDBacklight.Name = "myNumericUpDown_LCDBacklight"
        Me.myNumericUpDown_LCDBacklight.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_LCDBacklight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_LCDBacklight.TabIndex = 6
        Me.myNumericUpDown_LCDBacklight.TabStop = False
        '
        'myNumericUpDownTextBox_LCDBacklight
        '
        Me.myNumericUpDownTextBox_LCDBacklight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_LCDBacklight.Location = New System.Drawing.Point(82, 5)
        Me.myNumericUpDownTextBox_LCDBacklight.Name = "myNumericUpDownTextBox_LCDBacklight"
        Me.myNumericUpDownTextBox_LCDBacklight.Size = New System.Drawing.Size(28, 20)
        Me.myNumericUpDownTextBox_LCDBacklight.TabIndex = 5
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(5, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 13)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "LCD backlight"
        '
        'myTextBox_LCDUser2
        '
        Me.myTextBox_LCDUser2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myTextBox_LCDUser2.Location = New System.Drawing.Point(24, 2)
        Me.myTextBox_LCDUser2.Name = "myTextBox_LCDUser2"
        Me.myTextBox_LCDUser2.Size = New System.Drawing.Size(155, 20)
        Me.myTextBox_LCDUser2.TabIndex = 4
        Me.myTextBox_LCDUser2.Text = "User text"
        '
        'myTextBox_LCDUser
        '
        Me.myTextBox_LCDUser.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myTextBox_LCDUser.Location = New System.Drawing.Point(24, 2)
        Me.myTextBox_LCDUser.Name = "myTextBox_LCDUser"
        Me.myTextBox_LCDUser.Size = New System.Drawing.Size(155, 20)
        Me.myTextBox_LCDUser.TabIndex = 4
        Me.myTextBox_LCDUser.Text = "User text"
        '
        'myCheckBox_LCDUser
        '
        Me.myCheckBox_LCDUser.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDUser.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDUser.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDUser.Name = "myCheckBox_LCDUser"
        Me.myCheckBox_LCDUser.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDUser.TabIndex = 3
        Me.myCheckBox_LCDUser.TabStop = False
        '
        'myCheckBoxLabel_LCDF2
        '
        Me.myCheckBoxLabel_LCDF2.AutoSize = True
        Me.myCheckBoxLabel_LCDF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_LCDF2.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_LCDF2.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_LCDF2.Name = "myCheckBoxLabel_LCDF2"
        Me.myCheckBoxLabel_LCDF2.Size = New System.Drawing.Size(40, 14)
        Me.myCheckBoxLabel_LCDF2.TabIndex = 4
        Me.myCheckBoxLabel_LCDF2.Text = "Fan #2"
        '
        'myCheckBox_LCDF2
        '
        Me.myCheckBox_LCDF2.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDF2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDF2.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDF2.Name = "myCheckBox_LCDF2"
        Me.myCheckBox_LCDF2.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDF2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDF2.TabIndex = 3
        Me.myCheckBox_LCDF2.TabStop = False
        '
        'myCheckBoxLabel_LCDF4
        '
        Me.myCheckBoxLabel_LCDF4.AutoSize = True
        Me.myCheckBoxLabel_LCDF4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_LCDF4.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_LCDF4.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_LCDF4.Name = "myCheckBoxLabel_LCDF4"
        Me.myCheckBoxLabel_LCDF4.Size = New System.Drawing.Size(40, 14)
        Me.myCheckBoxLabel_LCDF4.TabIndex = 4
        Me.myCheckBoxLabel_LCDF4.Text = "Fan #4"
        '
        'myCheckBox_LCDF4
        '
        Me.myCheckBox_LCDF4.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDF4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDF4.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDF4.Name = "myCheckBox_LCDF4"
        Me.myCheckBox_LCDF4.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDF4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDF4.TabIndex = 3
        Me.myCheckBox_LCDF4.TabStop = False
        '
        'myCheckBoxLabel_LCDF3
        '
        Me.myCheckBoxLabel_LCDF3.AutoSize = True
        Me.myCheckBoxLabel_LCDF3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_LCDF3.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_LCDF3.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_LCDF3.Name = "myCheckBoxLabel_LCDF3"
        Me.myCheckBoxLabel_LCDF3.Size = New System.Drawing.Size(40, 14)
        Me.myCheckBoxLabel_LCDF3.TabIndex = 4
        Me.myCheckBoxLabel_LCDF3.Text = "Fan #3"
        '
        'myCheckBox_LCDF3
        '
        Me.myCheckBox_LCDF3.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDF3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDF3.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDF3.Name = "myCheckBox_LCDF3"
        Me.myCheckBox_LCDF3.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDF3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDF3.TabIndex = 3
        Me.myCheckBox_LCDF3.TabStop = False
        '
        'myCheckBoxLabel_LCDF1
        '
        Me.myCheckBoxLabel_LCDF1.AutoSize = True
        Me.myCheckBoxLabel_LCDF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_LCDF1.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_LCDF1.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_LCDF1.Name = "myCheckBoxLabel_LCDF1"
        Me.myCheckBoxLabel_LCDF1.Size = New System.Drawing.Size(40, 14)
        Me.myCheckBoxLabel_LCDF1.TabIndex = 4
        Me.myCheckBoxLabel_LCDF1.Text = "Fan #1"
        '
        'myCheckBox_LCDF1
        '
        Me.myCheckBox_LCDF1.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDF1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDF1.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDF1.Name = "myCheckBox_LCDF1"
        Me.myCheckBox_LCDF1.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDF1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDF1.TabIndex = 3
        Me.myCheckBox_LCDF1.TabStop = False
        '
        'myCheckBoxLabel_LCDT2
        '
        Me.myCheckBoxLabel_LCDT2.AutoSize = True
        Me.myCheckBoxLabel_LCDT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_LCDT2.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_LCDT2.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_LCDT2.Name = "myCheckBoxLabel_LCDT2"
        Me.myCheckBoxLabel_LCDT2.Size = New System.Drawing.Size(83, 14)
        Me.myCheckBoxLabel_LCDT2.TabIndex = 4
        Me.myCheckBoxLabel_LCDT2.Text = "Temperature #2"
        '
        'myCheckBox_LCDT2
        '
        Me.myCheckBox_LCDT2.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDT2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDT2.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDT2.Name = "myCheckBox_LCDT2"
        Me.myCheckBox_LCDT2.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDT2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDT2.TabIndex = 3
        Me.myCheckBox_LCDT2.TabStop = False
        '
        'myCheckBoxLabel_LCDT4
        '
        Me.myCheckBoxLabel_LCDT4.AutoSize = True
        Me.myCheckBoxLabel_LCDT4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_LCDT4.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_LCDT4.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_LCDT4.Name = "myCheckBoxLabel_LCDT4"
        Me.myCheckBoxLabel_LCDT4.Size = New System.Drawing.Size(83, 14)
        Me.myCheckBoxLabel_LCDT4.TabIndex = 4
        Me.myCheckBoxLabel_LCDT4.Text = "Temperature #4"
        '
        'myCheckBox_LCDT4
        '
        Me.myCheckBox_LCDT4.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDT4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDT4.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDT4.Name = "myCheckBox_LCDT4"
        Me.myCheckBox_LCDT4.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDT4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDT4.TabIndex = 3
        Me.myCheckBox_LCDT4.TabStop = False
        '
        'myCheckBoxLabel_LCDT3
        '
        Me.myCheckBoxLabel_LCDT3.AutoSize = True
        Me.myCheckBoxLabel_LCDT3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_LCDT3.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_LCDT3.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_LCDT3.Name = "myCheckBoxLabel_LCDT3"
        Me.myCheckBoxLabel_LCDT3.Size = New System.Drawing.Size(83, 14)
        Me.myCheckBoxLabel_LCDT3.TabIndex = 4
        Me.myCheckBoxLabel_LCDT3.Text = "Temperature #3"
        '
        'myCheckBox_LCDT3
        '
        Me.myCheckBox_LCDT3.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDT3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDT3.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDT3.Name = "myCheckBox_LCDT3"
        Me.myCheckBox_LCDT3.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDT3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDT3.TabIndex = 3
        Me.myCheckBox_LCDT3.TabStop = False
        '
        'myCheckBoxLabel_EnableLCD
        '
        Me.myCheckBoxLabel_EnableLCD.AutoSize = True
        Me.myCheckBoxLabel_EnableLCD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_EnableLCD.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_EnableLCD.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_EnableLCD.Name = "myCheckBoxLabel_EnableLCD"
        Me.myCheckBoxLabel_EnableLCD.Size = New System.Drawing.Size(62, 14)
        Me.myCheckBoxLabel_EnableLCD.TabIndex = 4
        Me.myCheckBoxLabel_EnableLCD.Text = "Enable LCD"
        '
        'myCheckBox_EnableLCD
        '
        Me.myCheckBox_EnableLCD.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_EnableLCD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_EnableLCD.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_EnableLCD.Name = "myCheckBox_EnableLCD"
        Me.myCheckBox_EnableLCD.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_EnableLCD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_EnableLCD.TabIndex = 3
        Me.myCheckBox_EnableLCD.TabStop = False
        '
        'myCheckBoxLabel_LCDT1
        '
        Me.myCheckBoxLabel_LCDT1.AutoSize = True
        Me.myCheckBoxLabel_LCDT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBoxLabel_LCDT1.ForeColor = System.Drawing.Color.White
        Me.myCheckBoxLabel_LCDT1.Location = New System.Drawing.Point(24, 5)
        Me.myCheckBoxLabel_LCDT1.Name = "myCheckBoxLabel_LCDT1"
        Me.myCheckBoxLabel_LCDT1.Size = New System.Drawing.Size(83, 14)
        Me.myCheckBoxLabel_LCDT1.TabIndex = 4
        Me.myCheckBoxLabel_LCDT1.Text = "Temperature #1"
        '
        'myCheckBox_LCDT1
        '
        Me.myCheckBox_LCDT1.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_LCDT1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.myCheckBox_LCDT1.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_LCDT1.Name = "myCheckBox_LCDT1"
        Me.myCheckBox_LCDT1.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_LCDT1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_LCDT1.TabIndex = 3
        Me.myCheckBox_LCDT1.TabStop = False
        '
        'menuButton_capL
        '
        Me.menuButton_capL.BackColor = System.Drawing.Color.Transparent
        Me.menuButton_capL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_MenuButton_LeftCap
        Me.menuButton_capL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menuButton_capL.Location = New System.Drawing.Point(592, 37)
        Me.menuButton_capL.Name = "menuButton_capL"
        Me.menuButton_capL.Size = New System.Drawing.Size(13, 25)
        Me.menuButton_capL.TabIndex = 16
        Me.menuButton_capL.TabStop = False
        '
        'menuButton_temperature
        '
        Me.menuButton_temperature.BackColor = System.Drawing.Color.Transparent
        Me.menuButton_temperature.BackgroundImage = CType(resources.GetObject("menuButton_temperature.BackgroundImage"), System.Drawing.Image)
        Me.menuButton_temperature.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menuButton_temperature.Location = New System.Drawing.Point(611, 37)
        Me.menuButton_temperature.Name = "menuButton_temperature"
        Me.menuButton_temperature.Size = New System.Drawing.Size(65, 25)
        Me.menuButton_temperature.TabIndex = 17
        Me.menuButton_temperature.TabStop = False
        '
        'menuButton_fanrpm
        '
        Me.menuButton_fanrpm.BackColor = System.Drawing.Color.Transparent
        Me.menuButton_fanrpm.BackgroundImage = CType(resources.GetObject("menuButton_fanrpm.BackgroundImage"), System.Drawing.Image)
        Me.menuButton_fanrpm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menuButton_fanrpm.Location = New System.Drawing.Point(682, 37)
        Me.menuButton_fanrpm.Name = "menuButton_fanrpm"
        Me.menuButton_fanrpm.Size = New System.Drawing.Size(65, 25)
        Me.menuButton_fanrpm.TabIndex = 18
        Me.menuButton_fanrpm.TabStop = False
        '
        'menuButton_graphs
        '
        Me.menuButton_graphs.BackColor = System.Drawing.Color.Transparent
        Me.menuButton_graphs.BackgroundImage = CType(resources.GetObject("menuButton_graphs.BackgroundImage"), System.Drawing.Image)
        Me.menuButton_graphs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menuButton_graphs.Location = New System.Drawing.Point(753, 37)
        Me.menuButton_graphs.Name = "menuButton_graphs"
        Me.menuButton_graphs.Size = New System.Drawing.Size(65, 25)
        Me.menuButton_graphs.TabIndex = 19
        Me.menuButton_graphs.TabStop = False
        '
        'menuButton_settings
        '
        Me.menuButton_settings.BackColor = System.Drawing.Color.Transparent
        Me.menuButton_settings.BackgroundImage = CType(resources.GetObject("menuButton_settings.BackgroundImage"), System.Drawing.Image)
        Me.menuButton_settings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menuButton_settings.Location = New System.Drawing.Point(966, 37)
        Me.menuButton_settings.Name = "menuButton_settings"
        Me.menuButton_settings.Size = New System.Drawing.Size(65, 25)
        Me.menuButton_settings.TabIndex = 21
        Me.menuButton_settings.TabStop = False
        '
        'menuButton_capR
        '
        Me.menuButton_capR.BackColor = System.Drawing.Color.Transparent
        Me.menuButton_capR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_MenuButton_RightCap
        Me.menuButton_capR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menuButton_capR.Location = New System.Drawing.Point(1037, 37)
        Me.menuButton_capR.Name = "menuButton_capR"
        Me.menuButton_capR.Size = New System.Drawing.Size(13, 25)
        Me.menuButton_capR.TabIndex = 22
        Me.menuButton_capR.TabStop = False
        '
        'minimizeButton
        '
        Me.minimizeButton.BackColor = System.Drawing.Color.Transparent
        Me.minimizeButton.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_MinimizeButton
        Me.minimizeButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.minimizeButton.Location = New System.Drawing.Point(637, 1)
        Me.minimizeButton.Name = "minimizeButton"
        Me.minimizeButton.Size = New System.Drawing.Size(20, 16)
        Me.minimizeButton.TabIndex = 23
        Me.minimizeButton.TabStop = False
        '
        'closeButton
        '
        Me.closeButton.BackColor = System.Drawing.Color.Transparent
        Me.closeButton.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_CloseButton
        Me.closeButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.closeButton.Location = New System.Drawing.Point(663, 1)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(20, 16)
        Me.closeButton.TabIndex = 24
        Me.closeButton.TabStop = False
        '
        'minimizeButton_capL
        '
        Me.minimizeButton_capL.BackColor = System.Drawing.Color.Transparent
        Me.minimizeButton_capL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_CloseButton_LeftCap
        Me.minimizeButton_capL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.minimizeButton_capL.Location = New System.Drawing.Point(597, 1)
        Me.minimizeButton_capL.Name = "minimizeButton_capL"
        Me.minimizeButton_capL.Size = New System.Drawing.Size(9, 16)
        Me.minimizeButton_capL.TabIndex = 25
        Me.minimizeButton_capL.TabStop = False
        '
        'closeButton_capR
        '
        Me.closeButton_capR.BackColor = System.Drawing.Color.Transparent
        Me.closeButton_capR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_CloseButton_RightCap
        Me.closeButton_capR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.closeButton_capR.Location = New System.Drawing.Point(689, 1)
        Me.closeButton_capR.Name = "closeButton_capR"
        Me.closeButton_capR.Size = New System.Drawing.Size(9, 16)
        Me.closeButton_capR.TabIndex = 26
        Me.closeButton_capR.TabStop = False
        '
        'menuButton_systeminfo
        '
        Me.menuButton_systeminfo.BackColor = System.Drawing.Color.Transparent
        Me.menuButton_systeminfo.BackgroundImage = CType(resources.GetObject("menuButton_systeminfo.BackgroundImage"), System.Drawing.Image)
        Me.menuButton_systeminfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menuButton_systeminfo.Location = New System.Drawing.Point(895, 37)
        Me.menuButton_systeminfo.Name = "menuButton_systeminfo"
        Me.menuButton_systeminfo.Size = New System.Drawing.Size(65, 25)
        Me.menuButton_systeminfo.TabIndex = 27
        Me.menuButton_systeminfo.TabStop = False
        '
        'menuButton_fansettings
        '
        Me.menuButton_fansettings.BackColor = System.Drawing.Color.Transparent
        Me.menuButton_fansettings.BackgroundImage = CType(resources.GetObject("menuButton_fansettings.BackgroundImage"), System.Drawing.Image)
        Me.menuButton_fansettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menuButton_fansettings.Location = New System.Drawing.Point(824, 37)
        Me.menuButton_fansettings.Name = "menuButton_fansettings"
        Me.menuButton_fansettings.Size = New System.Drawing.Size(65, 25)
        Me.menuButton_fansettings.TabIndex = 28
        Me.menuButton_fansettings.TabStop = False
        '
        'PanelSystemInfo
        '
        Me.PanelSystemInfo.BackColor = System.Drawing.Color.DimGray
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoButton_MB)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoButton_BIOS)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoButton_CPU)
        Me.PanelSystemInfo.Controls.Add(Me.InfoBoxmain)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoVGA_capR)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoButton_VGA)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoCPU_capL)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoVGA_capL)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoCPU_capR)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoBIOS_capL)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoSC_capR)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoBIOS_capR)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoButton_SC)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoMB_capL)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoSC_capL)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoMB_capR)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoOS_capL)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoOS_capR)
        Me.PanelSystemInfo.Controls.Add(Me.SysInfoButton_OS)
        Me.PanelSystemInfo.Location = New System.Drawing.Point(592, 478)
        Me.PanelSystemInfo.Name = "PanelSystemInfo"
        Me.PanelSystemInfo.Size = New System.Drawing.Size(460, 293)
        Me.PanelSystemInfo.TabIndex = 29
        '
        'SysInfoButton_MB
        '
        Me.SysInfoButton_MB.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoButton_MB.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_Motherboard
        Me.SysInfoButton_MB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoButton_MB.Location = New System.Drawing.Point(19, 84)
        Me.SysInfoButton_MB.Name = "SysInfoButton_MB"
        Me.SysInfoButton_MB.Size = New System.Drawing.Size(65, 25)
        Me.SysInfoButton_MB.TabIndex = 48
        Me.SysInfoButton_MB.TabStop = False
        '
        'SysInfoButton_BIOS
        '
        Me.SysInfoButton_BIOS.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoButton_BIOS.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_BIOS
        Me.SysInfoButton_BIOS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoButton_BIOS.Location = New System.Drawing.Point(19, 45)
        Me.SysInfoButton_BIOS.Name = "SysInfoButton_BIOS"
        Me.SysInfoButton_BIOS.Size = New System.Drawing.Size(65, 25)
        Me.SysInfoButton_BIOS.TabIndex = 45
        Me.SysInfoButton_BIOS.TabStop = False
        '
        'SysInfoButton_CPU
        '
        Me.SysInfoButton_CPU.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoButton_CPU.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_CPU
        Me.SysInfoButton_CPU.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoButton_CPU.Location = New System.Drawing.Point(19, 6)
        Me.SysInfoButton_CPU.Name = "SysInfoButton_CPU"
        Me.SysInfoButton_CPU.Size = New System.Drawing.Size(65, 25)
        Me.SysInfoButton_CPU.TabIndex = 42
        Me.SysInfoButton_CPU.TabStop = False
        '
        'InfoBoxmain
        '
        Me.InfoBoxmain.BackColor = System.Drawing.Color.Black
        Me.InfoBoxmain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoBoxmain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoBoxmain.ForeColor = System.Drawing.Color.White
        Me.InfoBoxmain.FormattingEnabled = True
        Me.InfoBoxmain.ItemHeight = 15
        Me.InfoBoxmain.Location = New System.Drawing.Point(117, 6)
        Me.InfoBoxmain.Name = "InfoBoxmain"
        Me.InfoBoxmain.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.InfoBoxmain.Size = New System.Drawing.Size(319, 225)
        Me.InfoBoxmain.TabIndex = 59
        Me.InfoBoxmain.TabStop = False
        '
        'SysInfoVGA_capR
        '
        Me.SysInfoVGA_capR.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoVGA_capR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_RightCap
        Me.SysInfoVGA_capR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoVGA_capR.Location = New System.Drawing.Point(83, 201)
        Me.SysInfoVGA_capR.Name = "SysInfoVGA_capR"
        Me.SysInfoVGA_capR.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoVGA_capR.TabIndex = 58
        Me.SysInfoVGA_capR.TabStop = False
        '
        'SysInfoButton_VGA
        '
        Me.SysInfoButton_VGA.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoButton_VGA.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_VGA
        Me.SysInfoButton_VGA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoButton_VGA.Location = New System.Drawing.Point(19, 201)
        Me.SysInfoButton_VGA.Name = "SysInfoButton_VGA"
        Me.SysInfoButton_VGA.Size = New System.Drawing.Size(65, 25)
        Me.SysInfoButton_VGA.TabIndex = 57
        Me.SysInfoButton_VGA.TabStop = False
        '
        'SysInfoCPU_capL
        '
        Me.SysInfoCPU_capL.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoCPU_capL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_LeftCap
        Me.SysInfoCPU_capL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoCPU_capL.Location = New System.Drawing.Point(7, 6)
        Me.SysInfoCPU_capL.Name = "SysInfoCPU_capL"
        Me.SysInfoCPU_capL.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoCPU_capL.TabIndex = 41
        Me.SysInfoCPU_capL.TabStop = False
        '
        'SysInfoVGA_capL
        '
        Me.SysInfoVGA_capL.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoVGA_capL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_LeftCap
        Me.SysInfoVGA_capL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoVGA_capL.Location = New System.Drawing.Point(7, 201)
        Me.SysInfoVGA_capL.Name = "SysInfoVGA_capL"
        Me.SysInfoVGA_capL.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoVGA_capL.TabIndex = 56
        Me.SysInfoVGA_capL.TabStop = False
        '
        'SysInfoCPU_capR
        '
        Me.SysInfoCPU_capR.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoCPU_capR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_RightCap
        Me.SysInfoCPU_capR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoCPU_capR.Location = New System.Drawing.Point(83, 6)
        Me.SysInfoCPU_capR.Name = "SysInfoCPU_capR"
        Me.SysInfoCPU_capR.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoCPU_capR.TabIndex = 43
        Me.SysInfoCPU_capR.TabStop = False
        '
        'SysInfoBIOS_capL
        '
        Me.SysInfoBIOS_capL.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoBIOS_capL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_LeftCap
        Me.SysInfoBIOS_capL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoBIOS_capL.Location = New System.Drawing.Point(7, 45)
        Me.SysInfoBIOS_capL.Name = "SysInfoBIOS_capL"
        Me.SysInfoBIOS_capL.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoBIOS_capL.TabIndex = 44
        Me.SysInfoBIOS_capL.TabStop = False
        '
        'SysInfoSC_capR
        '
        Me.SysInfoSC_capR.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoSC_capR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_RightCap
        Me.SysInfoSC_capR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoSC_capR.Location = New System.Drawing.Point(83, 162)
        Me.SysInfoSC_capR.Name = "SysInfoSC_capR"
        Me.SysInfoSC_capR.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoSC_capR.TabIndex = 55
        Me.SysInfoSC_capR.TabStop = False
        '
        'SysInfoBIOS_capR
        '
        Me.SysInfoBIOS_capR.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoBIOS_capR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_RightCap
        Me.SysInfoBIOS_capR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoBIOS_capR.Location = New System.Drawing.Point(83, 45)
        Me.SysInfoBIOS_capR.Name = "SysInfoBIOS_capR"
        Me.SysInfoBIOS_capR.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoBIOS_capR.TabIndex = 46
        Me.SysInfoBIOS_capR.TabStop = False
        '
        'SysInfoButton_SC
        '
        Me.SysInfoButton_SC.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoButton_SC.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_SoundCard
        Me.SysInfoButton_SC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoButton_SC.Location = New System.Drawing.Point(19, 162)
        Me.SysInfoButton_SC.Name = "SysInfoButton_SC"
        Me.SysInfoButton_SC.Size = New System.Drawing.Size(65, 25)
        Me.SysInfoButton_SC.TabIndex = 54
        Me.SysInfoButton_SC.TabStop = False
        '
        'SysInfoMB_capL
        '
        Me.SysInfoMB_capL.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoMB_capL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_LeftCap
        Me.SysInfoMB_capL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoMB_capL.Location = New System.Drawing.Point(7, 84)
        Me.SysInfoMB_capL.Name = "SysInfoMB_capL"
        Me.SysInfoMB_capL.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoMB_capL.TabIndex = 47
        Me.SysInfoMB_capL.TabStop = False
        '
        'SysInfoSC_capL
        '
        Me.SysInfoSC_capL.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoSC_capL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_LeftCap
        Me.SysInfoSC_capL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoSC_capL.Location = New System.Drawing.Point(7, 162)
        Me.SysInfoSC_capL.Name = "SysInfoSC_capL"
        Me.SysInfoSC_capL.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoSC_capL.TabIndex = 53
        Me.SysInfoSC_capL.TabStop = False
        '
        'SysInfoMB_capR
        '
        Me.SysInfoMB_capR.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoMB_capR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_RightCap
        Me.SysInfoMB_capR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoMB_capR.Location = New System.Drawing.Point(83, 84)
        Me.SysInfoMB_capR.Name = "SysInfoMB_capR"
        Me.SysInfoMB_capR.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoMB_capR.TabIndex = 49
        Me.SysInfoMB_capR.TabStop = False
        '
        'SysInfoOS_capL
        '
        Me.SysInfoOS_capL.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoOS_capL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_LeftCap
        Me.SysInfoOS_capL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoOS_capL.Location = New System.Drawing.Point(7, 123)
        Me.SysInfoOS_capL.Name = "SysInfoOS_capL"
        Me.SysInfoOS_capL.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoOS_capL.TabIndex = 50
        Me.SysInfoOS_capL.TabStop = False
        '
        'SysInfoOS_capR
        '
        Me.SysInfoOS_capR.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoOS_capR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_RightCap
        Me.SysInfoOS_capR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoOS_capR.Location = New System.Drawing.Point(83, 123)
        Me.SysInfoOS_capR.Name = "SysInfoOS_capR"
        Me.SysInfoOS_capR.Size = New System.Drawing.Size(13, 25)
        Me.SysInfoOS_capR.TabIndex = 52
        Me.SysInfoOS_capR.TabStop = False
        '
        'SysInfoButton_OS
        '
        Me.SysInfoButton_OS.BackColor = System.Drawing.Color.Transparent
        Me.SysInfoButton_OS.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SysInfoButton_OS
        Me.SysInfoButton_OS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SysInfoButton_OS.Location = New System.Drawing.Point(19, 123)
        Me.SysInfoButton_OS.Name = "SysInfoButton_OS"
        Me.SysInfoButton_OS.Size = New System.Drawing.Size(65, 25)
        Me.SysInfoButton_OS.TabIndex = 51
        Me.SysInfoButton_OS.TabStop = False
        '
        'PanelFWUpdate
        '
        Me.PanelFWUpdate.BackColor = System.Drawing.Color.DimGray
        Me.PanelFWUpdate.Controls.Add(Me.Label25)
        Me.PanelFWUpdate.Controls.Add(Me.Button_FW_LeftCap)
        Me.PanelFWUpdate.Controls.Add(Me.Button_FW_RightCap)
        Me.PanelFWUpdate.Controls.Add(Me.Button_FW_SetMode)
        Me.PanelFWUpdate.Location = New System.Drawing.Point(58, 404)
        Me.PanelFWUpdate.Name = "PanelFWUpdate"
        Me.PanelFWUpdate.Size = New System.Drawing.Size(270, 325)
        Me.PanelFWUpdate.TabIndex = 34
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(30, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(380, 149)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = resources.GetString("Label25.Text")
        '
        'Button_FW_LeftCap
        '
        Me.Button_FW_LeftCap.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_LeftCap
        Me.Button_FW_LeftCap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_FW_LeftCap.Location = New System.Drawing.Point(11, 228)
        Me.Button_FW_LeftCap.Name = "Button_FW_LeftCap"
        Me.Button_FW_LeftCap.Size = New System.Drawing.Size(9, 16)
        Me.Button_FW_LeftCap.TabIndex = 10
        Me.Button_FW_LeftCap.TabStop = False
        '
        'Button_FW_RightCap
        '
        Me.Button_FW_RightCap.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_RightCap
        Me.Button_FW_RightCap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_FW_RightCap.Location = New System.Drawing.Point(87, 228)
        Me.Button_FW_RightCap.Name = "Button_FW_RightCap"
        Me.Button_FW_RightCap.Size = New System.Drawing.Size(9, 16)
        Me.Button_FW_RightCap.TabIndex = 9
        Me.Button_FW_RightCap.TabStop = False
        '
        'Button_FW_SetMode
        '
        Me.Button_FW_SetMode.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Button_SetMode
        Me.Button_FW_SetMode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_FW_SetMode.Location = New System.Drawing.Point(21, 228)
        Me.Button_FW_SetMode.Name = "Button_FW_SetMode"
        Me.Button_FW_SetMode.Size = New System.Drawing.Size(60, 16)
        Me.Button_FW_SetMode.TabIndex = 8
        Me.Button_FW_SetMode.TabStop = False
        '
        'Panel20
        '
        Me.Panel20.AutoSize = True
        Me.Panel20.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel20.Controls.Add(Me.Label5)
        Me.Panel20.Controls.Add(Me.myNumericUpDown_TempStatistics)
        Me.Panel20.Controls.Add(Me.myNumericUpDownTextBox_TempStatistics)
        Me.Panel20.Controls.Add(Me.Label4)
        Me.Panel20.Location = New System.Drawing.Point(15, 16)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(227, 43)
        Me.Panel20.TabIndex = 43
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(198, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 14)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "min."
        '
        'myNumericUpDown_TempStatistics
        '
        Me.myNumericUpDown_TempStatistics.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_NumericUpDownButton
        Me.myNumericUpDown_TempStatistics.Location = New System.Drawing.Point(172, 3)
        Me.myNumericUpDown_TempStatistics.Name = "myNumericUpDown_TempStatistics"
        Me.myNumericUpDown_TempStatistics.Size = New System.Drawing.Size(21, 21)
        Me.myNumericUpDown_TempStatistics.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myNumericUpDown_TempStatistics.TabIndex = 6
        Me.myNumericUpDown_TempStatistics.TabStop = False
        '
        'myNumericUpDownTextBox_TempStatistics
        '
        Me.myNumericUpDownTextBox_TempStatistics.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myNumericUpDownTextBox_TempStatistics.Location = New System.Drawing.Point(137, 20)
        Me.myNumericUpDownTextBox_TempStatistics.Name = "myNumericUpDownTextBox_TempStatistics"
        Me.myNumericUpDownTextBox_TempStatistics.Size = New System.Drawing.Size(33, 20)
        Me.myNumericUpDownTextBox_TempStatistics.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(5, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Statistics performed over"
        '
        'subMenuButton_T2
        '
        Me.subMenuButton_T2.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_T2.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_2
        Me.subMenuButton_T2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_T2.Location = New System.Drawing.Point(281, 208)
        Me.subMenuButton_T2.Name = "subMenuButton_T2"
        Me.subMenuButton_T2.Size = New System.Drawing.Size(20, 16)
        Me.subMenuButton_T2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_T2.TabIndex = 49
        Me.subMenuButton_T2.TabStop = False
        '
        'subMenuButton_T1
        '
        Me.subMenuButton_T1.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_T1.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_1
        Me.subMenuButton_T1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_T1.Location = New System.Drawing.Point(255, 208)
        Me.subMenuButton_T1.Name = "subMenuButton_T1"
        Me.subMenuButton_T1.Size = New System.Drawing.Size(20, 16)
        Me.subMenuButton_T1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_T1.TabIndex = 48
        Me.subMenuButton_T1.TabStop = False
        '
        'subMenuButton_TCapR
        '
        Me.subMenuButton_TCapR.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_TCapR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_RightCap
        Me.subMenuButton_TCapR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_TCapR.Location = New System.Drawing.Point(359, 208)
        Me.subMenuButton_TCapR.Name = "subMenuButton_TCapR"
        Me.subMenuButton_TCapR.Size = New System.Drawing.Size(9, 16)
        Me.subMenuButton_TCapR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_TCapR.TabIndex = 47
        Me.subMenuButton_TCapR.TabStop = False
        '
        'subMenuButton_TCapL
        '
        Me.subMenuButton_TCapL.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_TCapL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_LeftCap
        Me.subMenuButton_TCapL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_TCapL.Location = New System.Drawing.Point(239, 208)
        Me.subMenuButton_TCapL.Name = "subMenuButton_TCapL"
        Me.subMenuButton_TCapL.Size = New System.Drawing.Size(9, 16)
        Me.subMenuButton_TCapL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_TCapL.TabIndex = 46
        Me.subMenuButton_TCapL.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(24, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 14)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Display in system tray"
        '
        'myCheckBox_DisplayInTaskbar
        '
        Me.myCheckBox_DisplayInTaskbar.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_Checkbox
        Me.myCheckBox_DisplayInTaskbar.Location = New System.Drawing.Point(3, 3)
        Me.myCheckBox_DisplayInTaskbar.Name = "myCheckBox_DisplayInTaskbar"
        Me.myCheckBox_DisplayInTaskbar.Size = New System.Drawing.Size(17, 17)
        Me.myCheckBox_DisplayInTaskbar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.myCheckBox_DisplayInTaskbar.TabIndex = 3
        Me.myCheckBox_DisplayInTaskbar.TabStop = False
        '
        'TextBox_TempName
        '
        Me.TextBox_TempName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_TempName.Location = New System.Drawing.Point(78, 3)
        Me.TextBox_TempName.Name = "TextBox_TempName"
        Me.TextBox_TempName.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_TempName.TabIndex = 2
        '
        'subMenuButton_F2
        '
        Me.subMenuButton_F2.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_F2.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_2
        Me.subMenuButton_F2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_F2.Location = New System.Drawing.Point(53, 208)
        Me.subMenuButton_F2.Name = "subMenuButton_F2"
        Me.subMenuButton_F2.Size = New System.Drawing.Size(20, 16)
        Me.subMenuButton_F2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_F2.TabIndex = 29
        Me.subMenuButton_F2.TabStop = False
        '
        'subMenuButton_F1
        '
        Me.subMenuButton_F1.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_F1.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_1
        Me.subMenuButton_F1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_F1.Location = New System.Drawing.Point(27, 208)
        Me.subMenuButton_F1.Name = "subMenuButton_F1"
        Me.subMenuButton_F1.Size = New System.Drawing.Size(20, 16)
        Me.subMenuButton_F1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_F1.TabIndex = 28
        Me.subMenuButton_F1.TabStop = False
        '
        'subMenuButton_FCapR
        '
        Me.subMenuButton_FCapR.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_FCapR.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_RightCap
        Me.subMenuButton_FCapR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_FCapR.Location = New System.Drawing.Point(131, 208)
        Me.subMenuButton_FCapR.Name = "subMenuButton_FCapR"
        Me.subMenuButton_FCapR.Size = New System.Drawing.Size(9, 16)
        Me.subMenuButton_FCapR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_FCapR.TabIndex = 27
        Me.subMenuButton_FCapR.TabStop = False
        '
        'subMenuButton_FCapL
        '
        Me.subMenuButton_FCapL.BackColor = System.Drawing.Color.Transparent
        Me.subMenuButton_FCapL.BackgroundImage = Global.GalnoRo.My.Resources.Resources.Night_SubmenuButton_LeftCap
        Me.subMenuButton_FCapL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.subMenuButton_FCapL.Location = New System.Drawing.Point(12, 208)
        Me.subMenuButton_FCapL.Name = "subMenuButton_FCapL"
        Me.subMenuButton_FCapL.Size = New System.Drawing.Size(9, 16)
        Me.subMenuButton_FCapL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.subMenuButton_FCapL.TabIndex = 26
        Me.subMenuButton_FCapL.TabStop = False
        '
        'TextBox_FanName
        '
        Me.TextBox_FanName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FanName.Location = New System.Drawing.Point(61, 3)
        Me.TextBox_FanName.Name = "TextBox_FanName"
    End Sub
End Class
