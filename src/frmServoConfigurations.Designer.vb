Partial Class frmServoConfigurations
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.DragonLabel1 = New DragonControls.dragonLabel()
        Me.txtServoConfig1 = New System.Windows.Forms.TextBox()
        Me.txtServoConfig0 = New System.Windows.Forms.TextBox()
        Me.txtServoConfig3 = New System.Windows.Forms.TextBox()
        Me.txtServoConfig2 = New System.Windows.Forms.TextBox()
        Me.txtServoConfig5 = New System.Windows.Forms.TextBox()
        Me.txtServoConfig4 = New System.Windows.Forms.TextBox()
        Me.txtServoConfig7 = New System.Windows.Forms.TextBox()
        Me.txtServoConfig6 = New System.Windows.Forms.TextBox()
        Me.txtServo0 = New DragonControls.dragonLabel()
        Me.txtServo1 = New DragonControls.dragonLabel()
        Me.txtServo2 = New DragonControls.dragonLabel()
        Me.txtServo3 = New DragonControls.dragonLabel()
        Me.txtServo7 = New DragonControls.dragonLabel()
        Me.txtServo6 = New DragonControls.dragonLabel()
        Me.txtServo5 = New DragonControls.dragonLabel()
        Me.txtServo4 = New DragonControls.dragonLabel()
        Me.cboConfig0Servo0 = New DragonControls.dragonCB()
        Me.cboConfig1Servo0 = New DragonControls.dragonCB()
        Me.cboConfig2Servo0 = New DragonControls.dragonCB()
        Me.cboConfig3Servo0 = New DragonControls.dragonCB()
        Me.cboConfig4Servo0 = New DragonControls.dragonCB()
        Me.cboConfig5Servo0 = New DragonControls.dragonCB()
        Me.cboConfig6Servo0 = New DragonControls.dragonCB()
        Me.cboConfig7Servo0 = New DragonControls.dragonCB()
        Me.cboConfig7Servo1 = New DragonControls.dragonCB()
        Me.cboConfig6Servo1 = New DragonControls.dragonCB()
        Me.cboConfig5Servo1 = New DragonControls.dragonCB()
        Me.cboConfig4Servo1 = New DragonControls.dragonCB()
        Me.cboConfig3Servo1 = New DragonControls.dragonCB()
        Me.cboConfig2Servo1 = New DragonControls.dragonCB()
        Me.cboConfig1Servo1 = New DragonControls.dragonCB()
        Me.cboConfig0Servo1 = New DragonControls.dragonCB()
        Me.cboConfig7Servo2 = New DragonControls.dragonCB()
        Me.cboConfig6Servo2 = New DragonControls.dragonCB()
        Me.cboConfig5Servo2 = New DragonControls.dragonCB()
        Me.cboConfig4Servo2 = New DragonControls.dragonCB()
        Me.cboConfig3Servo2 = New DragonControls.dragonCB()
        Me.cboConfig2Servo2 = New DragonControls.dragonCB()
        Me.cboConfig1Servo2 = New DragonControls.dragonCB()
        Me.cboConfig0Servo2 = New DragonControls.dragonCB()
        Me.cboConfig7Servo3 = New DragonControls.dragonCB()
        Me.cboConfig6Servo3 = New DragonControls.dragonCB()
        Me.cboConfig5Servo3 = New DragonControls.dragonCB()
        Me.cboConfig4Servo3 = New DragonControls.dragonCB()
        Me.cboConfig3Servo3 = New DragonControls.dragonCB()
        Me.cboConfig2Servo3 = New DragonControls.dragonCB()
        Me.cboConfig1Servo3 = New DragonControls.dragonCB()
        Me.cboConfig0Servo3 = New DragonControls.dragonCB()
        Me.cboConfig7Servo4 = New DragonControls.dragonCB()
        Me.cboConfig6Servo4 = New DragonControls.dragonCB()
        Me.cboConfig5Servo4 = New DragonControls.dragonCB()
        Me.cboConfig4Servo4 = New DragonControls.dragonCB()
        Me.cboConfig3Servo4 = New DragonControls.dragonCB()
        Me.cboConfig2Servo4 = New DragonControls.dragonCB()
        Me.cboConfig1Servo4 = New DragonControls.dragonCB()
        Me.cboConfig0Servo4 = New DragonControls.dragonCB()
        Me.cboConfig7Servo5 = New DragonControls.dragonCB()
        Me.cboConfig6Servo5 = New DragonControls.dragonCB()
        Me.cboConfig5Servo5 = New DragonControls.dragonCB()
        Me.cboConfig4Servo5 = New DragonControls.dragonCB()
        Me.cboConfig3Servo5 = New DragonControls.dragonCB()
        Me.cboConfig2Servo5 = New DragonControls.dragonCB()
        Me.cboConfig1Servo5 = New DragonControls.dragonCB()
        Me.cboConfig0Servo5 = New DragonControls.dragonCB()
        Me.cboConfig7Servo6 = New DragonControls.dragonCB()
        Me.cboConfig6Servo6 = New DragonControls.dragonCB()
        Me.cboConfig5Servo6 = New DragonControls.dragonCB()
        Me.cboConfig4Servo6 = New DragonControls.dragonCB()
        Me.cboConfig3Servo6 = New DragonControls.dragonCB()
        Me.cboConfig2Servo6 = New DragonControls.dragonCB()
        Me.cboConfig1Servo6 = New DragonControls.dragonCB()
        Me.cboConfig0Servo6 = New DragonControls.dragonCB()
        Me.cboConfig7Servo7 = New DragonControls.dragonCB()
        Me.cboConfig6Servo7 = New DragonControls.dragonCB()
        Me.cboConfig5Servo7 = New DragonControls.dragonCB()
        Me.cboConfig4Servo7 = New DragonControls.dragonCB()
        Me.cboConfig3Servo7 = New DragonControls.dragonCB()
        Me.cboConfig2Servo7 = New DragonControls.dragonCB()
        Me.cboConfig1Servo7 = New DragonControls.dragonCB()
        Me.cboConfig0Servo7 = New DragonControls.dragonCB()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(959, 249)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'DragonLabel1
        '
        Me.DragonLabel1.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.DragonLabel1.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.DragonLabel1.ColorGradientLight = System.Drawing.Color.White
        Me.DragonLabel1.HorizontalGradient = False
        Me.DragonLabel1.Location = New System.Drawing.Point(12, 9)
        Me.DragonLabel1.Name = "DragonLabel1"
        Me.DragonLabel1.ShadeWhenClicked = False
        Me.DragonLabel1.Size = New System.Drawing.Size(117, 23)
        Me.DragonLabel1.SmoothText = False
        Me.DragonLabel1.TabIndex = 1
        Me.DragonLabel1.Text = "Configuration Name"
        Me.DragonLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DragonLabel1.ToolTip = ""
        '
        'txtServoConfig1
        '
        Me.txtServoConfig1.BackColor = System.Drawing.SystemColors.Control
        Me.txtServoConfig1.Location = New System.Drawing.Point(12, 61)
        Me.txtServoConfig1.Name = "txtServoConfig1"
        Me.txtServoConfig1.Size = New System.Drawing.Size(117, 20)
        Me.txtServoConfig1.TabIndex = 636
        Me.txtServoConfig1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServoConfig0
        '
        Me.txtServoConfig0.BackColor = System.Drawing.SystemColors.Control
        Me.txtServoConfig0.Location = New System.Drawing.Point(12, 35)
        Me.txtServoConfig0.Name = "txtServoConfig0"
        Me.txtServoConfig0.Size = New System.Drawing.Size(117, 20)
        Me.txtServoConfig0.TabIndex = 635
        Me.txtServoConfig0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServoConfig3
        '
        Me.txtServoConfig3.BackColor = System.Drawing.SystemColors.Control
        Me.txtServoConfig3.Location = New System.Drawing.Point(12, 113)
        Me.txtServoConfig3.Name = "txtServoConfig3"
        Me.txtServoConfig3.Size = New System.Drawing.Size(117, 20)
        Me.txtServoConfig3.TabIndex = 638
        Me.txtServoConfig3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServoConfig2
        '
        Me.txtServoConfig2.BackColor = System.Drawing.SystemColors.Control
        Me.txtServoConfig2.Location = New System.Drawing.Point(12, 87)
        Me.txtServoConfig2.Name = "txtServoConfig2"
        Me.txtServoConfig2.Size = New System.Drawing.Size(117, 20)
        Me.txtServoConfig2.TabIndex = 637
        Me.txtServoConfig2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServoConfig5
        '
        Me.txtServoConfig5.BackColor = System.Drawing.SystemColors.Control
        Me.txtServoConfig5.Location = New System.Drawing.Point(12, 165)
        Me.txtServoConfig5.Name = "txtServoConfig5"
        Me.txtServoConfig5.Size = New System.Drawing.Size(117, 20)
        Me.txtServoConfig5.TabIndex = 640
        Me.txtServoConfig5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServoConfig4
        '
        Me.txtServoConfig4.BackColor = System.Drawing.SystemColors.Control
        Me.txtServoConfig4.Location = New System.Drawing.Point(12, 139)
        Me.txtServoConfig4.Name = "txtServoConfig4"
        Me.txtServoConfig4.Size = New System.Drawing.Size(117, 20)
        Me.txtServoConfig4.TabIndex = 639
        Me.txtServoConfig4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServoConfig7
        '
        Me.txtServoConfig7.BackColor = System.Drawing.SystemColors.Control
        Me.txtServoConfig7.Location = New System.Drawing.Point(12, 217)
        Me.txtServoConfig7.Name = "txtServoConfig7"
        Me.txtServoConfig7.Size = New System.Drawing.Size(117, 20)
        Me.txtServoConfig7.TabIndex = 642
        Me.txtServoConfig7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServoConfig6
        '
        Me.txtServoConfig6.BackColor = System.Drawing.SystemColors.Control
        Me.txtServoConfig6.Location = New System.Drawing.Point(12, 191)
        Me.txtServoConfig6.Name = "txtServoConfig6"
        Me.txtServoConfig6.Size = New System.Drawing.Size(117, 20)
        Me.txtServoConfig6.TabIndex = 641
        Me.txtServoConfig6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtServo0
        '
        Me.txtServo0.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.txtServo0.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtServo0.ColorGradientLight = System.Drawing.Color.White
        Me.txtServo0.HorizontalGradient = False
        Me.txtServo0.Location = New System.Drawing.Point(135, 9)
        Me.txtServo0.Name = "txtServo0"
        Me.txtServo0.ShadeWhenClicked = False
        Me.txtServo0.Size = New System.Drawing.Size(117, 23)
        Me.txtServo0.SmoothText = False
        Me.txtServo0.TabIndex = 643
        Me.txtServo0.Text = "Servo 0"
        Me.txtServo0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtServo0.ToolTip = ""
        '
        'txtServo1
        '
        Me.txtServo1.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.txtServo1.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtServo1.ColorGradientLight = System.Drawing.Color.White
        Me.txtServo1.HorizontalGradient = False
        Me.txtServo1.Location = New System.Drawing.Point(258, 9)
        Me.txtServo1.Name = "txtServo1"
        Me.txtServo1.ShadeWhenClicked = False
        Me.txtServo1.Size = New System.Drawing.Size(117, 23)
        Me.txtServo1.SmoothText = False
        Me.txtServo1.TabIndex = 644
        Me.txtServo1.Text = "Servo 1"
        Me.txtServo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtServo1.ToolTip = ""
        '
        'txtServo2
        '
        Me.txtServo2.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.txtServo2.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtServo2.ColorGradientLight = System.Drawing.Color.White
        Me.txtServo2.HorizontalGradient = False
        Me.txtServo2.Location = New System.Drawing.Point(381, 9)
        Me.txtServo2.Name = "txtServo2"
        Me.txtServo2.ShadeWhenClicked = False
        Me.txtServo2.Size = New System.Drawing.Size(117, 23)
        Me.txtServo2.SmoothText = False
        Me.txtServo2.TabIndex = 645
        Me.txtServo2.Text = "Servo 2"
        Me.txtServo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtServo2.ToolTip = ""
        '
        'txtServo3
        '
        Me.txtServo3.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.txtServo3.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtServo3.ColorGradientLight = System.Drawing.Color.White
        Me.txtServo3.HorizontalGradient = False
        Me.txtServo3.Location = New System.Drawing.Point(504, 9)
        Me.txtServo3.Name = "txtServo3"
        Me.txtServo3.ShadeWhenClicked = False
        Me.txtServo3.Size = New System.Drawing.Size(117, 23)
        Me.txtServo3.SmoothText = False
        Me.txtServo3.TabIndex = 646
        Me.txtServo3.Text = "Servo 3"
        Me.txtServo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtServo3.ToolTip = ""
        '
        'txtServo7
        '
        Me.txtServo7.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.txtServo7.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtServo7.ColorGradientLight = System.Drawing.Color.White
        Me.txtServo7.HorizontalGradient = False
        Me.txtServo7.Location = New System.Drawing.Point(996, 9)
        Me.txtServo7.Name = "txtServo7"
        Me.txtServo7.ShadeWhenClicked = False
        Me.txtServo7.Size = New System.Drawing.Size(117, 23)
        Me.txtServo7.SmoothText = False
        Me.txtServo7.TabIndex = 650
        Me.txtServo7.Text = "Servo 7"
        Me.txtServo7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtServo7.ToolTip = ""
        '
        'txtServo6
        '
        Me.txtServo6.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.txtServo6.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtServo6.ColorGradientLight = System.Drawing.Color.White
        Me.txtServo6.HorizontalGradient = False
        Me.txtServo6.Location = New System.Drawing.Point(873, 9)
        Me.txtServo6.Name = "txtServo6"
        Me.txtServo6.ShadeWhenClicked = False
        Me.txtServo6.Size = New System.Drawing.Size(117, 23)
        Me.txtServo6.SmoothText = False
        Me.txtServo6.TabIndex = 649
        Me.txtServo6.Text = "Servo 6"
        Me.txtServo6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtServo6.ToolTip = ""
        '
        'txtServo5
        '
        Me.txtServo5.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.txtServo5.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtServo5.ColorGradientLight = System.Drawing.Color.White
        Me.txtServo5.HorizontalGradient = False
        Me.txtServo5.Location = New System.Drawing.Point(750, 9)
        Me.txtServo5.Name = "txtServo5"
        Me.txtServo5.ShadeWhenClicked = False
        Me.txtServo5.Size = New System.Drawing.Size(117, 23)
        Me.txtServo5.SmoothText = False
        Me.txtServo5.TabIndex = 648
        Me.txtServo5.Text = "Servo 5"
        Me.txtServo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtServo5.ToolTip = ""
        '
        'txtServo4
        '
        Me.txtServo4.BorderStyle = DragonControls.dragonLabel.BorderStyleEnum.none
        Me.txtServo4.ColorGradientDark = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.txtServo4.ColorGradientLight = System.Drawing.Color.White
        Me.txtServo4.HorizontalGradient = False
        Me.txtServo4.Location = New System.Drawing.Point(627, 9)
        Me.txtServo4.Name = "txtServo4"
        Me.txtServo4.ShadeWhenClicked = False
        Me.txtServo4.Size = New System.Drawing.Size(117, 23)
        Me.txtServo4.SmoothText = False
        Me.txtServo4.TabIndex = 647
        Me.txtServo4.Text = "Servo 4"
        Me.txtServo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtServo4.ToolTip = ""
        '
        'cboConfig0Servo0
        '
        Me.cboConfig0Servo0.AutoEllipses = True
        Me.cboConfig0Servo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig0Servo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig0Servo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig0Servo0.ListItems = New String() {""}
        Me.cboConfig0Servo0.Location = New System.Drawing.Point(135, 35)
        Me.cboConfig0Servo0.MaxDropDownItems = 25
        Me.cboConfig0Servo0.Name = "cboConfig0Servo0"
        Me.cboConfig0Servo0.SelectedIndex = -1
        Me.cboConfig0Servo0.SelectedItem = Nothing
        Me.cboConfig0Servo0.SelectedValue = Nothing
        Me.cboConfig0Servo0.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig0Servo0.TabIndex = 651
        Me.cboConfig0Servo0.ToolTip = ""
        '
        'cboConfig1Servo0
        '
        Me.cboConfig1Servo0.AutoEllipses = True
        Me.cboConfig1Servo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig1Servo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig1Servo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig1Servo0.ListItems = New String() {""}
        Me.cboConfig1Servo0.Location = New System.Drawing.Point(135, 60)
        Me.cboConfig1Servo0.MaxDropDownItems = 25
        Me.cboConfig1Servo0.Name = "cboConfig1Servo0"
        Me.cboConfig1Servo0.SelectedIndex = -1
        Me.cboConfig1Servo0.SelectedItem = Nothing
        Me.cboConfig1Servo0.SelectedValue = Nothing
        Me.cboConfig1Servo0.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig1Servo0.TabIndex = 652
        Me.cboConfig1Servo0.ToolTip = ""
        '
        'cboConfig2Servo0
        '
        Me.cboConfig2Servo0.AutoEllipses = True
        Me.cboConfig2Servo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig2Servo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig2Servo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig2Servo0.ListItems = New String() {""}
        Me.cboConfig2Servo0.Location = New System.Drawing.Point(135, 86)
        Me.cboConfig2Servo0.MaxDropDownItems = 25
        Me.cboConfig2Servo0.Name = "cboConfig2Servo0"
        Me.cboConfig2Servo0.SelectedIndex = -1
        Me.cboConfig2Servo0.SelectedItem = Nothing
        Me.cboConfig2Servo0.SelectedValue = Nothing
        Me.cboConfig2Servo0.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig2Servo0.TabIndex = 653
        Me.cboConfig2Servo0.ToolTip = ""
        '
        'cboConfig3Servo0
        '
        Me.cboConfig3Servo0.AutoEllipses = True
        Me.cboConfig3Servo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig3Servo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig3Servo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig3Servo0.ListItems = New String() {""}
        Me.cboConfig3Servo0.Location = New System.Drawing.Point(135, 112)
        Me.cboConfig3Servo0.MaxDropDownItems = 25
        Me.cboConfig3Servo0.Name = "cboConfig3Servo0"
        Me.cboConfig3Servo0.SelectedIndex = -1
        Me.cboConfig3Servo0.SelectedItem = Nothing
        Me.cboConfig3Servo0.SelectedValue = Nothing
        Me.cboConfig3Servo0.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig3Servo0.TabIndex = 654
        Me.cboConfig3Servo0.ToolTip = ""
        '
        'cboConfig4Servo0
        '
        Me.cboConfig4Servo0.AutoEllipses = True
        Me.cboConfig4Servo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig4Servo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig4Servo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig4Servo0.ListItems = New String() {""}
        Me.cboConfig4Servo0.Location = New System.Drawing.Point(135, 139)
        Me.cboConfig4Servo0.MaxDropDownItems = 25
        Me.cboConfig4Servo0.Name = "cboConfig4Servo0"
        Me.cboConfig4Servo0.SelectedIndex = -1
        Me.cboConfig4Servo0.SelectedItem = Nothing
        Me.cboConfig4Servo0.SelectedValue = Nothing
        Me.cboConfig4Servo0.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig4Servo0.TabIndex = 655
        Me.cboConfig4Servo0.ToolTip = ""
        '
        'cboConfig5Servo0
        '
        Me.cboConfig5Servo0.AutoEllipses = True
        Me.cboConfig5Servo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig5Servo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig5Servo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig5Servo0.ListItems = New String() {""}
        Me.cboConfig5Servo0.Location = New System.Drawing.Point(135, 166)
        Me.cboConfig5Servo0.MaxDropDownItems = 25
        Me.cboConfig5Servo0.Name = "cboConfig5Servo0"
        Me.cboConfig5Servo0.SelectedIndex = -1
        Me.cboConfig5Servo0.SelectedItem = Nothing
        Me.cboConfig5Servo0.SelectedValue = Nothing
        Me.cboConfig5Servo0.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig5Servo0.TabIndex = 656
        Me.cboConfig5Servo0.ToolTip = ""
        '
        'cboConfig6Servo0
        '
        Me.cboConfig6Servo0.AutoEllipses = True
        Me.cboConfig6Servo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig6Servo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig6Servo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig6Servo0.ListItems = New String() {""}
        Me.cboConfig6Servo0.Location = New System.Drawing.Point(135, 191)
        Me.cboConfig6Servo0.MaxDropDownItems = 25
        Me.cboConfig6Servo0.Name = "cboConfig6Servo0"
        Me.cboConfig6Servo0.SelectedIndex = -1
        Me.cboConfig6Servo0.SelectedItem = Nothing
        Me.cboConfig6Servo0.SelectedValue = Nothing
        Me.cboConfig6Servo0.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig6Servo0.TabIndex = 657
        Me.cboConfig6Servo0.ToolTip = ""
        '
        'cboConfig7Servo0
        '
        Me.cboConfig7Servo0.AutoEllipses = True
        Me.cboConfig7Servo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig7Servo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig7Servo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig7Servo0.ListItems = New String() {""}
        Me.cboConfig7Servo0.Location = New System.Drawing.Point(135, 216)
        Me.cboConfig7Servo0.MaxDropDownItems = 25
        Me.cboConfig7Servo0.Name = "cboConfig7Servo0"
        Me.cboConfig7Servo0.SelectedIndex = -1
        Me.cboConfig7Servo0.SelectedItem = Nothing
        Me.cboConfig7Servo0.SelectedValue = Nothing
        Me.cboConfig7Servo0.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig7Servo0.TabIndex = 658
        Me.cboConfig7Servo0.ToolTip = ""
        '
        'cboConfig7Servo1
        '
        Me.cboConfig7Servo1.AutoEllipses = True
        Me.cboConfig7Servo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig7Servo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig7Servo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig7Servo1.ListItems = New String() {""}
        Me.cboConfig7Servo1.Location = New System.Drawing.Point(258, 216)
        Me.cboConfig7Servo1.MaxDropDownItems = 25
        Me.cboConfig7Servo1.Name = "cboConfig7Servo1"
        Me.cboConfig7Servo1.SelectedIndex = -1
        Me.cboConfig7Servo1.SelectedItem = Nothing
        Me.cboConfig7Servo1.SelectedValue = Nothing
        Me.cboConfig7Servo1.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig7Servo1.TabIndex = 666
        Me.cboConfig7Servo1.ToolTip = ""
        '
        'cboConfig6Servo1
        '
        Me.cboConfig6Servo1.AutoEllipses = True
        Me.cboConfig6Servo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig6Servo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig6Servo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig6Servo1.ListItems = New String() {""}
        Me.cboConfig6Servo1.Location = New System.Drawing.Point(258, 191)
        Me.cboConfig6Servo1.MaxDropDownItems = 25
        Me.cboConfig6Servo1.Name = "cboConfig6Servo1"
        Me.cboConfig6Servo1.SelectedIndex = -1
        Me.cboConfig6Servo1.SelectedItem = Nothing
        Me.cboConfig6Servo1.SelectedValue = Nothing
        Me.cboConfig6Servo1.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig6Servo1.TabIndex = 665
        Me.cboConfig6Servo1.ToolTip = ""
        '
        'cboConfig5Servo1
        '
        Me.cboConfig5Servo1.AutoEllipses = True
        Me.cboConfig5Servo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig5Servo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig5Servo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig5Servo1.ListItems = New String() {""}
        Me.cboConfig5Servo1.Location = New System.Drawing.Point(258, 166)
        Me.cboConfig5Servo1.MaxDropDownItems = 25
        Me.cboConfig5Servo1.Name = "cboConfig5Servo1"
        Me.cboConfig5Servo1.SelectedIndex = -1
        Me.cboConfig5Servo1.SelectedItem = Nothing
        Me.cboConfig5Servo1.SelectedValue = Nothing
        Me.cboConfig5Servo1.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig5Servo1.TabIndex = 664
        Me.cboConfig5Servo1.ToolTip = ""
        '
        'cboConfig4Servo1
        '
        Me.cboConfig4Servo1.AutoEllipses = True
        Me.cboConfig4Servo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig4Servo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig4Servo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig4Servo1.ListItems = New String() {""}
        Me.cboConfig4Servo1.Location = New System.Drawing.Point(258, 139)
        Me.cboConfig4Servo1.MaxDropDownItems = 25
        Me.cboConfig4Servo1.Name = "cboConfig4Servo1"
        Me.cboConfig4Servo1.SelectedIndex = -1
        Me.cboConfig4Servo1.SelectedItem = Nothing
        Me.cboConfig4Servo1.SelectedValue = Nothing
        Me.cboConfig4Servo1.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig4Servo1.TabIndex = 663
        Me.cboConfig4Servo1.ToolTip = ""
        '
        'cboConfig3Servo1
        '
        Me.cboConfig3Servo1.AutoEllipses = True
        Me.cboConfig3Servo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig3Servo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig3Servo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig3Servo1.ListItems = New String() {""}
        Me.cboConfig3Servo1.Location = New System.Drawing.Point(258, 112)
        Me.cboConfig3Servo1.MaxDropDownItems = 25
        Me.cboConfig3Servo1.Name = "cboConfig3Servo1"
        Me.cboConfig3Servo1.SelectedIndex = -1
        Me.cboConfig3Servo1.SelectedItem = Nothing
        Me.cboConfig3Servo1.SelectedValue = Nothing
        Me.cboConfig3Servo1.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig3Servo1.TabIndex = 662
        Me.cboConfig3Servo1.ToolTip = ""
        '
        'cboConfig2Servo1
        '
        Me.cboConfig2Servo1.AutoEllipses = True
        Me.cboConfig2Servo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig2Servo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig2Servo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig2Servo1.ListItems = New String() {""}
        Me.cboConfig2Servo1.Location = New System.Drawing.Point(258, 86)
        Me.cboConfig2Servo1.MaxDropDownItems = 25
        Me.cboConfig2Servo1.Name = "cboConfig2Servo1"
        Me.cboConfig2Servo1.SelectedIndex = -1
        Me.cboConfig2Servo1.SelectedItem = Nothing
        Me.cboConfig2Servo1.SelectedValue = Nothing
        Me.cboConfig2Servo1.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig2Servo1.TabIndex = 661
        Me.cboConfig2Servo1.ToolTip = ""
        '
        'cboConfig1Servo1
        '
        Me.cboConfig1Servo1.AutoEllipses = True
        Me.cboConfig1Servo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig1Servo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig1Servo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig1Servo1.ListItems = New String() {""}
        Me.cboConfig1Servo1.Location = New System.Drawing.Point(258, 60)
        Me.cboConfig1Servo1.MaxDropDownItems = 25
        Me.cboConfig1Servo1.Name = "cboConfig1Servo1"
        Me.cboConfig1Servo1.SelectedIndex = -1
        Me.cboConfig1Servo1.SelectedItem = Nothing
        Me.cboConfig1Servo1.SelectedValue = Nothing
        Me.cboConfig1Servo1.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig1Servo1.TabIndex = 660
        Me.cboConfig1Servo1.ToolTip = ""
        '
        'cboConfig0Servo1
        '
        Me.cboConfig0Servo1.AutoEllipses = True
        Me.cboConfig0Servo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig0Servo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig0Servo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig0Servo1.ListItems = New String() {""}
        Me.cboConfig0Servo1.Location = New System.Drawing.Point(258, 35)
        Me.cboConfig0Servo1.MaxDropDownItems = 25
        Me.cboConfig0Servo1.Name = "cboConfig0Servo1"
        Me.cboConfig0Servo1.SelectedIndex = -1
        Me.cboConfig0Servo1.SelectedItem = Nothing
        Me.cboConfig0Servo1.SelectedValue = Nothing
        Me.cboConfig0Servo1.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig0Servo1.TabIndex = 659
        Me.cboConfig0Servo1.ToolTip = ""
        '
        'cboConfig7Servo2
        '
        Me.cboConfig7Servo2.AutoEllipses = True
        Me.cboConfig7Servo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig7Servo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig7Servo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig7Servo2.ListItems = New String() {""}
        Me.cboConfig7Servo2.Location = New System.Drawing.Point(381, 216)
        Me.cboConfig7Servo2.MaxDropDownItems = 25
        Me.cboConfig7Servo2.Name = "cboConfig7Servo2"
        Me.cboConfig7Servo2.SelectedIndex = -1
        Me.cboConfig7Servo2.SelectedItem = Nothing
        Me.cboConfig7Servo2.SelectedValue = Nothing
        Me.cboConfig7Servo2.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig7Servo2.TabIndex = 674
        Me.cboConfig7Servo2.ToolTip = ""
        '
        'cboConfig6Servo2
        '
        Me.cboConfig6Servo2.AutoEllipses = True
        Me.cboConfig6Servo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig6Servo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig6Servo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig6Servo2.ListItems = New String() {""}
        Me.cboConfig6Servo2.Location = New System.Drawing.Point(381, 191)
        Me.cboConfig6Servo2.MaxDropDownItems = 25
        Me.cboConfig6Servo2.Name = "cboConfig6Servo2"
        Me.cboConfig6Servo2.SelectedIndex = -1
        Me.cboConfig6Servo2.SelectedItem = Nothing
        Me.cboConfig6Servo2.SelectedValue = Nothing
        Me.cboConfig6Servo2.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig6Servo2.TabIndex = 673
        Me.cboConfig6Servo2.ToolTip = ""
        '
        'cboConfig5Servo2
        '
        Me.cboConfig5Servo2.AutoEllipses = True
        Me.cboConfig5Servo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig5Servo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig5Servo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig5Servo2.ListItems = New String() {""}
        Me.cboConfig5Servo2.Location = New System.Drawing.Point(381, 166)
        Me.cboConfig5Servo2.MaxDropDownItems = 25
        Me.cboConfig5Servo2.Name = "cboConfig5Servo2"
        Me.cboConfig5Servo2.SelectedIndex = -1
        Me.cboConfig5Servo2.SelectedItem = Nothing
        Me.cboConfig5Servo2.SelectedValue = Nothing
        Me.cboConfig5Servo2.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig5Servo2.TabIndex = 672
        Me.cboConfig5Servo2.ToolTip = ""
        '
        'cboConfig4Servo2
        '
        Me.cboConfig4Servo2.AutoEllipses = True
        Me.cboConfig4Servo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig4Servo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig4Servo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig4Servo2.ListItems = New String() {""}
        Me.cboConfig4Servo2.Location = New System.Drawing.Point(381, 139)
        Me.cboConfig4Servo2.MaxDropDownItems = 25
        Me.cboConfig4Servo2.Name = "cboConfig4Servo2"
        Me.cboConfig4Servo2.SelectedIndex = -1
        Me.cboConfig4Servo2.SelectedItem = Nothing
        Me.cboConfig4Servo2.SelectedValue = Nothing
        Me.cboConfig4Servo2.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig4Servo2.TabIndex = 671
        Me.cboConfig4Servo2.ToolTip = ""
        '
        'cboConfig3Servo2
        '
        Me.cboConfig3Servo2.AutoEllipses = True
        Me.cboConfig3Servo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig3Servo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig3Servo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig3Servo2.ListItems = New String() {""}
        Me.cboConfig3Servo2.Location = New System.Drawing.Point(381, 112)
        Me.cboConfig3Servo2.MaxDropDownItems = 25
        Me.cboConfig3Servo2.Name = "cboConfig3Servo2"
        Me.cboConfig3Servo2.SelectedIndex = -1
        Me.cboConfig3Servo2.SelectedItem = Nothing
        Me.cboConfig3Servo2.SelectedValue = Nothing
        Me.cboConfig3Servo2.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig3Servo2.TabIndex = 670
        Me.cboConfig3Servo2.ToolTip = ""
        '
        'cboConfig2Servo2
        '
        Me.cboConfig2Servo2.AutoEllipses = True
        Me.cboConfig2Servo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig2Servo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig2Servo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig2Servo2.ListItems = New String() {""}
        Me.cboConfig2Servo2.Location = New System.Drawing.Point(381, 86)
        Me.cboConfig2Servo2.MaxDropDownItems = 25
        Me.cboConfig2Servo2.Name = "cboConfig2Servo2"
        Me.cboConfig2Servo2.SelectedIndex = -1
        Me.cboConfig2Servo2.SelectedItem = Nothing
        Me.cboConfig2Servo2.SelectedValue = Nothing
        Me.cboConfig2Servo2.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig2Servo2.TabIndex = 669
        Me.cboConfig2Servo2.ToolTip = ""
        '
        'cboConfig1Servo2
        '
        Me.cboConfig1Servo2.AutoEllipses = True
        Me.cboConfig1Servo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig1Servo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig1Servo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig1Servo2.ListItems = New String() {""}
        Me.cboConfig1Servo2.Location = New System.Drawing.Point(381, 60)
        Me.cboConfig1Servo2.MaxDropDownItems = 25
        Me.cboConfig1Servo2.Name = "cboConfig1Servo2"
        Me.cboConfig1Servo2.SelectedIndex = -1
        Me.cboConfig1Servo2.SelectedItem = Nothing
        Me.cboConfig1Servo2.SelectedValue = Nothing
        Me.cboConfig1Servo2.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig1Servo2.TabIndex = 668
        Me.cboConfig1Servo2.ToolTip = ""
        '
        'cboConfig0Servo2
        '
        Me.cboConfig0Servo2.AutoEllipses = True
        Me.cboConfig0Servo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig0Servo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig0Servo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig0Servo2.ListItems = New String() {""}
        Me.cboConfig0Servo2.Location = New System.Drawing.Point(381, 35)
        Me.cboConfig0Servo2.MaxDropDownItems = 25
        Me.cboConfig0Servo2.Name = "cboConfig0Servo2"
        Me.cboConfig0Servo2.SelectedIndex = -1
        Me.cboConfig0Servo2.SelectedItem = Nothing
        Me.cboConfig0Servo2.SelectedValue = Nothing
        Me.cboConfig0Servo2.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig0Servo2.TabIndex = 667
        Me.cboConfig0Servo2.ToolTip = ""
        '
        'cboConfig7Servo3
        '
        Me.cboConfig7Servo3.AutoEllipses = True
        Me.cboConfig7Servo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig7Servo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig7Servo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig7Servo3.ListItems = New String() {""}
        Me.cboConfig7Servo3.Location = New System.Drawing.Point(504, 216)
        Me.cboConfig7Servo3.MaxDropDownItems = 25
        Me.cboConfig7Servo3.Name = "cboConfig7Servo3"
        Me.cboConfig7Servo3.SelectedIndex = -1
        Me.cboConfig7Servo3.SelectedItem = Nothing
        Me.cboConfig7Servo3.SelectedValue = Nothing
        Me.cboConfig7Servo3.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig7Servo3.TabIndex = 682
        Me.cboConfig7Servo3.ToolTip = ""
        '
        'cboConfig6Servo3
        '
        Me.cboConfig6Servo3.AutoEllipses = True
        Me.cboConfig6Servo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig6Servo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig6Servo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig6Servo3.ListItems = New String() {""}
        Me.cboConfig6Servo3.Location = New System.Drawing.Point(504, 191)
        Me.cboConfig6Servo3.MaxDropDownItems = 25
        Me.cboConfig6Servo3.Name = "cboConfig6Servo3"
        Me.cboConfig6Servo3.SelectedIndex = -1
        Me.cboConfig6Servo3.SelectedItem = Nothing
        Me.cboConfig6Servo3.SelectedValue = Nothing
        Me.cboConfig6Servo3.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig6Servo3.TabIndex = 681
        Me.cboConfig6Servo3.ToolTip = ""
        '
        'cboConfig5Servo3
        '
        Me.cboConfig5Servo3.AutoEllipses = True
        Me.cboConfig5Servo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig5Servo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig5Servo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig5Servo3.ListItems = New String() {""}
        Me.cboConfig5Servo3.Location = New System.Drawing.Point(504, 166)
        Me.cboConfig5Servo3.MaxDropDownItems = 25
        Me.cboConfig5Servo3.Name = "cboConfig5Servo3"
        Me.cboConfig5Servo3.SelectedIndex = -1
        Me.cboConfig5Servo3.SelectedItem = Nothing
        Me.cboConfig5Servo3.SelectedValue = Nothing
        Me.cboConfig5Servo3.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig5Servo3.TabIndex = 680
        Me.cboConfig5Servo3.ToolTip = ""
        '
        'cboConfig4Servo3
        '
        Me.cboConfig4Servo3.AutoEllipses = True
        Me.cboConfig4Servo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig4Servo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig4Servo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig4Servo3.ListItems = New String() {""}
        Me.cboConfig4Servo3.Location = New System.Drawing.Point(504, 139)
        Me.cboConfig4Servo3.MaxDropDownItems = 25
        Me.cboConfig4Servo3.Name = "cboConfig4Servo3"
        Me.cboConfig4Servo3.SelectedIndex = -1
        Me.cboConfig4Servo3.SelectedItem = Nothing
        Me.cboConfig4Servo3.SelectedValue = Nothing
        Me.cboConfig4Servo3.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig4Servo3.TabIndex = 679
        Me.cboConfig4Servo3.ToolTip = ""
        '
        'cboConfig3Servo3
        '
        Me.cboConfig3Servo3.AutoEllipses = True
        Me.cboConfig3Servo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig3Servo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig3Servo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig3Servo3.ListItems = New String() {""}
        Me.cboConfig3Servo3.Location = New System.Drawing.Point(504, 112)
        Me.cboConfig3Servo3.MaxDropDownItems = 25
        Me.cboConfig3Servo3.Name = "cboConfig3Servo3"
        Me.cboConfig3Servo3.SelectedIndex = -1
        Me.cboConfig3Servo3.SelectedItem = Nothing
        Me.cboConfig3Servo3.SelectedValue = Nothing
        Me.cboConfig3Servo3.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig3Servo3.TabIndex = 678
        Me.cboConfig3Servo3.ToolTip = ""
        '
        'cboConfig2Servo3
        '
        Me.cboConfig2Servo3.AutoEllipses = True
        Me.cboConfig2Servo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig2Servo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig2Servo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig2Servo3.ListItems = New String() {""}
        Me.cboConfig2Servo3.Location = New System.Drawing.Point(504, 86)
        Me.cboConfig2Servo3.MaxDropDownItems = 25
        Me.cboConfig2Servo3.Name = "cboConfig2Servo3"
        Me.cboConfig2Servo3.SelectedIndex = -1
        Me.cboConfig2Servo3.SelectedItem = Nothing
        Me.cboConfig2Servo3.SelectedValue = Nothing
        Me.cboConfig2Servo3.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig2Servo3.TabIndex = 677
        Me.cboConfig2Servo3.ToolTip = ""
        '
        'cboConfig1Servo3
        '
        Me.cboConfig1Servo3.AutoEllipses = True
        Me.cboConfig1Servo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig1Servo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig1Servo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig1Servo3.ListItems = New String() {""}
        Me.cboConfig1Servo3.Location = New System.Drawing.Point(504, 60)
        Me.cboConfig1Servo3.MaxDropDownItems = 25
        Me.cboConfig1Servo3.Name = "cboConfig1Servo3"
        Me.cboConfig1Servo3.SelectedIndex = -1
        Me.cboConfig1Servo3.SelectedItem = Nothing
        Me.cboConfig1Servo3.SelectedValue = Nothing
        Me.cboConfig1Servo3.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig1Servo3.TabIndex = 676
        Me.cboConfig1Servo3.ToolTip = ""
        '
        'cboConfig0Servo3
        '
        Me.cboConfig0Servo3.AutoEllipses = True
        Me.cboConfig0Servo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig0Servo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig0Servo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig0Servo3.ListItems = New String() {""}
        Me.cboConfig0Servo3.Location = New System.Drawing.Point(504, 35)
        Me.cboConfig0Servo3.MaxDropDownItems = 25
        Me.cboConfig0Servo3.Name = "cboConfig0Servo3"
        Me.cboConfig0Servo3.SelectedIndex = -1
        Me.cboConfig0Servo3.SelectedItem = Nothing
        Me.cboConfig0Servo3.SelectedValue = Nothing
        Me.cboConfig0Servo3.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig0Servo3.TabIndex = 675
        Me.cboConfig0Servo3.ToolTip = ""
        '
        'cboConfig7Servo4
        '
        Me.cboConfig7Servo4.AutoEllipses = True
        Me.cboConfig7Servo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig7Servo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig7Servo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig7Servo4.ListItems = New String() {""}
        Me.cboConfig7Servo4.Location = New System.Drawing.Point(627, 215)
        Me.cboConfig7Servo4.MaxDropDownItems = 25
        Me.cboConfig7Servo4.Name = "cboConfig7Servo4"
        Me.cboConfig7Servo4.SelectedIndex = -1
        Me.cboConfig7Servo4.SelectedItem = Nothing
        Me.cboConfig7Servo4.SelectedValue = Nothing
        Me.cboConfig7Servo4.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig7Servo4.TabIndex = 690
        Me.cboConfig7Servo4.ToolTip = ""
        '
        'cboConfig6Servo4
        '
        Me.cboConfig6Servo4.AutoEllipses = True
        Me.cboConfig6Servo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig6Servo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig6Servo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig6Servo4.ListItems = New String() {""}
        Me.cboConfig6Servo4.Location = New System.Drawing.Point(627, 190)
        Me.cboConfig6Servo4.MaxDropDownItems = 25
        Me.cboConfig6Servo4.Name = "cboConfig6Servo4"
        Me.cboConfig6Servo4.SelectedIndex = -1
        Me.cboConfig6Servo4.SelectedItem = Nothing
        Me.cboConfig6Servo4.SelectedValue = Nothing
        Me.cboConfig6Servo4.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig6Servo4.TabIndex = 689
        Me.cboConfig6Servo4.ToolTip = ""
        '
        'cboConfig5Servo4
        '
        Me.cboConfig5Servo4.AutoEllipses = True
        Me.cboConfig5Servo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig5Servo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig5Servo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig5Servo4.ListItems = New String() {""}
        Me.cboConfig5Servo4.Location = New System.Drawing.Point(627, 165)
        Me.cboConfig5Servo4.MaxDropDownItems = 25
        Me.cboConfig5Servo4.Name = "cboConfig5Servo4"
        Me.cboConfig5Servo4.SelectedIndex = -1
        Me.cboConfig5Servo4.SelectedItem = Nothing
        Me.cboConfig5Servo4.SelectedValue = Nothing
        Me.cboConfig5Servo4.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig5Servo4.TabIndex = 688
        Me.cboConfig5Servo4.ToolTip = ""
        '
        'cboConfig4Servo4
        '
        Me.cboConfig4Servo4.AutoEllipses = True
        Me.cboConfig4Servo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig4Servo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig4Servo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig4Servo4.ListItems = New String() {""}
        Me.cboConfig4Servo4.Location = New System.Drawing.Point(627, 138)
        Me.cboConfig4Servo4.MaxDropDownItems = 25
        Me.cboConfig4Servo4.Name = "cboConfig4Servo4"
        Me.cboConfig4Servo4.SelectedIndex = -1
        Me.cboConfig4Servo4.SelectedItem = Nothing
        Me.cboConfig4Servo4.SelectedValue = Nothing
        Me.cboConfig4Servo4.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig4Servo4.TabIndex = 687
        Me.cboConfig4Servo4.ToolTip = ""
        '
        'cboConfig3Servo4
        '
        Me.cboConfig3Servo4.AutoEllipses = True
        Me.cboConfig3Servo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig3Servo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig3Servo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig3Servo4.ListItems = New String() {""}
        Me.cboConfig3Servo4.Location = New System.Drawing.Point(627, 111)
        Me.cboConfig3Servo4.MaxDropDownItems = 25
        Me.cboConfig3Servo4.Name = "cboConfig3Servo4"
        Me.cboConfig3Servo4.SelectedIndex = -1
        Me.cboConfig3Servo4.SelectedItem = Nothing
        Me.cboConfig3Servo4.SelectedValue = Nothing
        Me.cboConfig3Servo4.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig3Servo4.TabIndex = 686
        Me.cboConfig3Servo4.ToolTip = ""
        '
        'cboConfig2Servo4
        '
        Me.cboConfig2Servo4.AutoEllipses = True
        Me.cboConfig2Servo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig2Servo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig2Servo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig2Servo4.ListItems = New String() {""}
        Me.cboConfig2Servo4.Location = New System.Drawing.Point(627, 85)
        Me.cboConfig2Servo4.MaxDropDownItems = 25
        Me.cboConfig2Servo4.Name = "cboConfig2Servo4"
        Me.cboConfig2Servo4.SelectedIndex = -1
        Me.cboConfig2Servo4.SelectedItem = Nothing
        Me.cboConfig2Servo4.SelectedValue = Nothing
        Me.cboConfig2Servo4.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig2Servo4.TabIndex = 685
        Me.cboConfig2Servo4.ToolTip = ""
        '
        'cboConfig1Servo4
        '
        Me.cboConfig1Servo4.AutoEllipses = True
        Me.cboConfig1Servo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig1Servo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig1Servo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig1Servo4.ListItems = New String() {""}
        Me.cboConfig1Servo4.Location = New System.Drawing.Point(627, 59)
        Me.cboConfig1Servo4.MaxDropDownItems = 25
        Me.cboConfig1Servo4.Name = "cboConfig1Servo4"
        Me.cboConfig1Servo4.SelectedIndex = -1
        Me.cboConfig1Servo4.SelectedItem = Nothing
        Me.cboConfig1Servo4.SelectedValue = Nothing
        Me.cboConfig1Servo4.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig1Servo4.TabIndex = 684
        Me.cboConfig1Servo4.ToolTip = ""
        '
        'cboConfig0Servo4
        '
        Me.cboConfig0Servo4.AutoEllipses = True
        Me.cboConfig0Servo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig0Servo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig0Servo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig0Servo4.ListItems = New String() {""}
        Me.cboConfig0Servo4.Location = New System.Drawing.Point(627, 34)
        Me.cboConfig0Servo4.MaxDropDownItems = 25
        Me.cboConfig0Servo4.Name = "cboConfig0Servo4"
        Me.cboConfig0Servo4.SelectedIndex = -1
        Me.cboConfig0Servo4.SelectedItem = Nothing
        Me.cboConfig0Servo4.SelectedValue = Nothing
        Me.cboConfig0Servo4.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig0Servo4.TabIndex = 683
        Me.cboConfig0Servo4.ToolTip = ""
        '
        'cboConfig7Servo5
        '
        Me.cboConfig7Servo5.AutoEllipses = True
        Me.cboConfig7Servo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig7Servo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig7Servo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig7Servo5.ListItems = New String() {""}
        Me.cboConfig7Servo5.Location = New System.Drawing.Point(750, 216)
        Me.cboConfig7Servo5.MaxDropDownItems = 25
        Me.cboConfig7Servo5.Name = "cboConfig7Servo5"
        Me.cboConfig7Servo5.SelectedIndex = -1
        Me.cboConfig7Servo5.SelectedItem = Nothing
        Me.cboConfig7Servo5.SelectedValue = Nothing
        Me.cboConfig7Servo5.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig7Servo5.TabIndex = 698
        Me.cboConfig7Servo5.ToolTip = ""
        '
        'cboConfig6Servo5
        '
        Me.cboConfig6Servo5.AutoEllipses = True
        Me.cboConfig6Servo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig6Servo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig6Servo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig6Servo5.ListItems = New String() {""}
        Me.cboConfig6Servo5.Location = New System.Drawing.Point(750, 191)
        Me.cboConfig6Servo5.MaxDropDownItems = 25
        Me.cboConfig6Servo5.Name = "cboConfig6Servo5"
        Me.cboConfig6Servo5.SelectedIndex = -1
        Me.cboConfig6Servo5.SelectedItem = Nothing
        Me.cboConfig6Servo5.SelectedValue = Nothing
        Me.cboConfig6Servo5.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig6Servo5.TabIndex = 697
        Me.cboConfig6Servo5.ToolTip = ""
        '
        'cboConfig5Servo5
        '
        Me.cboConfig5Servo5.AutoEllipses = True
        Me.cboConfig5Servo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig5Servo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig5Servo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig5Servo5.ListItems = New String() {""}
        Me.cboConfig5Servo5.Location = New System.Drawing.Point(750, 166)
        Me.cboConfig5Servo5.MaxDropDownItems = 25
        Me.cboConfig5Servo5.Name = "cboConfig5Servo5"
        Me.cboConfig5Servo5.SelectedIndex = -1
        Me.cboConfig5Servo5.SelectedItem = Nothing
        Me.cboConfig5Servo5.SelectedValue = Nothing
        Me.cboConfig5Servo5.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig5Servo5.TabIndex = 696
        Me.cboConfig5Servo5.ToolTip = ""
        '
        'cboConfig4Servo5
        '
        Me.cboConfig4Servo5.AutoEllipses = True
        Me.cboConfig4Servo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig4Servo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig4Servo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig4Servo5.ListItems = New String() {""}
        Me.cboConfig4Servo5.Location = New System.Drawing.Point(750, 139)
        Me.cboConfig4Servo5.MaxDropDownItems = 25
        Me.cboConfig4Servo5.Name = "cboConfig4Servo5"
        Me.cboConfig4Servo5.SelectedIndex = -1
        Me.cboConfig4Servo5.SelectedItem = Nothing
        Me.cboConfig4Servo5.SelectedValue = Nothing
        Me.cboConfig4Servo5.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig4Servo5.TabIndex = 695
        Me.cboConfig4Servo5.ToolTip = ""
        '
        'cboConfig3Servo5
        '
        Me.cboConfig3Servo5.AutoEllipses = True
        Me.cboConfig3Servo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig3Servo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig3Servo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig3Servo5.ListItems = New String() {""}
        Me.cboConfig3Servo5.Location = New System.Drawing.Point(750, 112)
        Me.cboConfig3Servo5.MaxDropDownItems = 25
        Me.cboConfig3Servo5.Name = "cboConfig3Servo5"
        Me.cboConfig3Servo5.SelectedIndex = -1
        Me.cboConfig3Servo5.SelectedItem = Nothing
        Me.cboConfig3Servo5.SelectedValue = Nothing
        Me.cboConfig3Servo5.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig3Servo5.TabIndex = 694
        Me.cboConfig3Servo5.ToolTip = ""
        '
        'cboConfig2Servo5
        '
        Me.cboConfig2Servo5.AutoEllipses = True
        Me.cboConfig2Servo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig2Servo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig2Servo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig2Servo5.ListItems = New String() {""}
        Me.cboConfig2Servo5.Location = New System.Drawing.Point(750, 86)
        Me.cboConfig2Servo5.MaxDropDownItems = 25
        Me.cboConfig2Servo5.Name = "cboConfig2Servo5"
        Me.cboConfig2Servo5.SelectedIndex = -1
        Me.cboConfig2Servo5.SelectedItem = Nothing
        Me.cboConfig2Servo5.SelectedValue = Nothing
        Me.cboConfig2Servo5.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig2Servo5.TabIndex = 693
        Me.cboConfig2Servo5.ToolTip = ""
        '
        'cboConfig1Servo5
        '
        Me.cboConfig1Servo5.AutoEllipses = True
        Me.cboConfig1Servo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig1Servo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig1Servo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig1Servo5.ListItems = New String() {""}
        Me.cboConfig1Servo5.Location = New System.Drawing.Point(750, 60)
        Me.cboConfig1Servo5.MaxDropDownItems = 25
        Me.cboConfig1Servo5.Name = "cboConfig1Servo5"
        Me.cboConfig1Servo5.SelectedIndex = -1
        Me.cboConfig1Servo5.SelectedItem = Nothing
        Me.cboConfig1Servo5.SelectedValue = Nothing
        Me.cboConfig1Servo5.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig1Servo5.TabIndex = 692
        Me.cboConfig1Servo5.ToolTip = ""
        '
        'cboConfig0Servo5
        '
        Me.cboConfig0Servo5.AutoEllipses = True
        Me.cboConfig0Servo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig0Servo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig0Servo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig0Servo5.ListItems = New String() {""}
        Me.cboConfig0Servo5.Location = New System.Drawing.Point(750, 35)
        Me.cboConfig0Servo5.MaxDropDownItems = 25
        Me.cboConfig0Servo5.Name = "cboConfig0Servo5"
        Me.cboConfig0Servo5.SelectedIndex = -1
        Me.cboConfig0Servo5.SelectedItem = Nothing
        Me.cboConfig0Servo5.SelectedValue = Nothing
        Me.cboConfig0Servo5.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig0Servo5.TabIndex = 691
        Me.cboConfig0Servo5.ToolTip = ""
        '
        'cboConfig7Servo6
        '
        Me.cboConfig7Servo6.AutoEllipses = True
        Me.cboConfig7Servo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig7Servo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig7Servo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig7Servo6.ListItems = New String() {""}
        Me.cboConfig7Servo6.Location = New System.Drawing.Point(873, 216)
        Me.cboConfig7Servo6.MaxDropDownItems = 25
        Me.cboConfig7Servo6.Name = "cboConfig7Servo6"
        Me.cboConfig7Servo6.SelectedIndex = -1
        Me.cboConfig7Servo6.SelectedItem = Nothing
        Me.cboConfig7Servo6.SelectedValue = Nothing
        Me.cboConfig7Servo6.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig7Servo6.TabIndex = 706
        Me.cboConfig7Servo6.ToolTip = ""
        '
        'cboConfig6Servo6
        '
        Me.cboConfig6Servo6.AutoEllipses = True
        Me.cboConfig6Servo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig6Servo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig6Servo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig6Servo6.ListItems = New String() {""}
        Me.cboConfig6Servo6.Location = New System.Drawing.Point(873, 191)
        Me.cboConfig6Servo6.MaxDropDownItems = 25
        Me.cboConfig6Servo6.Name = "cboConfig6Servo6"
        Me.cboConfig6Servo6.SelectedIndex = -1
        Me.cboConfig6Servo6.SelectedItem = Nothing
        Me.cboConfig6Servo6.SelectedValue = Nothing
        Me.cboConfig6Servo6.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig6Servo6.TabIndex = 705
        Me.cboConfig6Servo6.ToolTip = ""
        '
        'cboConfig5Servo6
        '
        Me.cboConfig5Servo6.AutoEllipses = True
        Me.cboConfig5Servo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig5Servo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig5Servo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig5Servo6.ListItems = New String() {""}
        Me.cboConfig5Servo6.Location = New System.Drawing.Point(873, 166)
        Me.cboConfig5Servo6.MaxDropDownItems = 25
        Me.cboConfig5Servo6.Name = "cboConfig5Servo6"
        Me.cboConfig5Servo6.SelectedIndex = -1
        Me.cboConfig5Servo6.SelectedItem = Nothing
        Me.cboConfig5Servo6.SelectedValue = Nothing
        Me.cboConfig5Servo6.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig5Servo6.TabIndex = 704
        Me.cboConfig5Servo6.ToolTip = ""
        '
        'cboConfig4Servo6
        '
        Me.cboConfig4Servo6.AutoEllipses = True
        Me.cboConfig4Servo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig4Servo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig4Servo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig4Servo6.ListItems = New String() {""}
        Me.cboConfig4Servo6.Location = New System.Drawing.Point(873, 139)
        Me.cboConfig4Servo6.MaxDropDownItems = 25
        Me.cboConfig4Servo6.Name = "cboConfig4Servo6"
        Me.cboConfig4Servo6.SelectedIndex = -1
        Me.cboConfig4Servo6.SelectedItem = Nothing
        Me.cboConfig4Servo6.SelectedValue = Nothing
        Me.cboConfig4Servo6.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig4Servo6.TabIndex = 703
        Me.cboConfig4Servo6.ToolTip = ""
        '
        'cboConfig3Servo6
        '
        Me.cboConfig3Servo6.AutoEllipses = True
        Me.cboConfig3Servo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig3Servo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig3Servo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig3Servo6.ListItems = New String() {""}
        Me.cboConfig3Servo6.Location = New System.Drawing.Point(873, 112)
        Me.cboConfig3Servo6.MaxDropDownItems = 25
        Me.cboConfig3Servo6.Name = "cboConfig3Servo6"
        Me.cboConfig3Servo6.SelectedIndex = -1
        Me.cboConfig3Servo6.SelectedItem = Nothing
        Me.cboConfig3Servo6.SelectedValue = Nothing
        Me.cboConfig3Servo6.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig3Servo6.TabIndex = 702
        Me.cboConfig3Servo6.ToolTip = ""
        '
        'cboConfig2Servo6
        '
        Me.cboConfig2Servo6.AutoEllipses = True
        Me.cboConfig2Servo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig2Servo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig2Servo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig2Servo6.ListItems = New String() {""}
        Me.cboConfig2Servo6.Location = New System.Drawing.Point(873, 86)
        Me.cboConfig2Servo6.MaxDropDownItems = 25
        Me.cboConfig2Servo6.Name = "cboConfig2Servo6"
        Me.cboConfig2Servo6.SelectedIndex = -1
        Me.cboConfig2Servo6.SelectedItem = Nothing
        Me.cboConfig2Servo6.SelectedValue = Nothing
        Me.cboConfig2Servo6.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig2Servo6.TabIndex = 701
        Me.cboConfig2Servo6.ToolTip = ""
        '
        'cboConfig1Servo6
        '
        Me.cboConfig1Servo6.AutoEllipses = True
        Me.cboConfig1Servo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig1Servo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig1Servo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig1Servo6.ListItems = New String() {""}
        Me.cboConfig1Servo6.Location = New System.Drawing.Point(873, 60)
        Me.cboConfig1Servo6.MaxDropDownItems = 25
        Me.cboConfig1Servo6.Name = "cboConfig1Servo6"
        Me.cboConfig1Servo6.SelectedIndex = -1
        Me.cboConfig1Servo6.SelectedItem = Nothing
        Me.cboConfig1Servo6.SelectedValue = Nothing
        Me.cboConfig1Servo6.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig1Servo6.TabIndex = 700
        Me.cboConfig1Servo6.ToolTip = ""
        '
        'cboConfig0Servo6
        '
        Me.cboConfig0Servo6.AutoEllipses = True
        Me.cboConfig0Servo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig0Servo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig0Servo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig0Servo6.ListItems = New String() {""}
        Me.cboConfig0Servo6.Location = New System.Drawing.Point(873, 35)
        Me.cboConfig0Servo6.MaxDropDownItems = 25
        Me.cboConfig0Servo6.Name = "cboConfig0Servo6"
        Me.cboConfig0Servo6.SelectedIndex = -1
        Me.cboConfig0Servo6.SelectedItem = Nothing
        Me.cboConfig0Servo6.SelectedValue = Nothing
        Me.cboConfig0Servo6.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig0Servo6.TabIndex = 699
        Me.cboConfig0Servo6.ToolTip = ""
        '
        'cboConfig7Servo7
        '
        Me.cboConfig7Servo7.AutoEllipses = True
        Me.cboConfig7Servo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig7Servo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig7Servo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig7Servo7.ListItems = New String() {""}
        Me.cboConfig7Servo7.Location = New System.Drawing.Point(996, 216)
        Me.cboConfig7Servo7.MaxDropDownItems = 25
        Me.cboConfig7Servo7.Name = "cboConfig7Servo7"
        Me.cboConfig7Servo7.SelectedIndex = -1
        Me.cboConfig7Servo7.SelectedItem = Nothing
        Me.cboConfig7Servo7.SelectedValue = Nothing
        Me.cboConfig7Servo7.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig7Servo7.TabIndex = 714
        Me.cboConfig7Servo7.ToolTip = ""
        '
        'cboConfig6Servo7
        '
        Me.cboConfig6Servo7.AutoEllipses = True
        Me.cboConfig6Servo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig6Servo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig6Servo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig6Servo7.ListItems = New String() {""}
        Me.cboConfig6Servo7.Location = New System.Drawing.Point(996, 191)
        Me.cboConfig6Servo7.MaxDropDownItems = 25
        Me.cboConfig6Servo7.Name = "cboConfig6Servo7"
        Me.cboConfig6Servo7.SelectedIndex = -1
        Me.cboConfig6Servo7.SelectedItem = Nothing
        Me.cboConfig6Servo7.SelectedValue = Nothing
        Me.cboConfig6Servo7.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig6Servo7.TabIndex = 713
        Me.cboConfig6Servo7.ToolTip = ""
        '
        'cboConfig5Servo7
        '
        Me.cboConfig5Servo7.AutoEllipses = True
        Me.cboConfig5Servo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig5Servo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig5Servo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig5Servo7.ListItems = New String() {""}
        Me.cboConfig5Servo7.Location = New System.Drawing.Point(996, 166)
        Me.cboConfig5Servo7.MaxDropDownItems = 25
        Me.cboConfig5Servo7.Name = "cboConfig5Servo7"
        Me.cboConfig5Servo7.SelectedIndex = -1
        Me.cboConfig5Servo7.SelectedItem = Nothing
        Me.cboConfig5Servo7.SelectedValue = Nothing
        Me.cboConfig5Servo7.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig5Servo7.TabIndex = 712
        Me.cboConfig5Servo7.ToolTip = ""
        '
        'cboConfig4Servo7
        '
        Me.cboConfig4Servo7.AutoEllipses = True
        Me.cboConfig4Servo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig4Servo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig4Servo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig4Servo7.ListItems = New String() {""}
        Me.cboConfig4Servo7.Location = New System.Drawing.Point(996, 139)
        Me.cboConfig4Servo7.MaxDropDownItems = 25
        Me.cboConfig4Servo7.Name = "cboConfig4Servo7"
        Me.cboConfig4Servo7.SelectedIndex = -1
        Me.cboConfig4Servo7.SelectedItem = Nothing
        Me.cboConfig4Servo7.SelectedValue = Nothing
        Me.cboConfig4Servo7.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig4Servo7.TabIndex = 711
        Me.cboConfig4Servo7.ToolTip = ""
        '
        'cboConfig3Servo7
        '
        Me.cboConfig3Servo7.AutoEllipses = True
        Me.cboConfig3Servo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig3Servo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig3Servo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig3Servo7.ListItems = New String() {""}
        Me.cboConfig3Servo7.Location = New System.Drawing.Point(996, 112)
        Me.cboConfig3Servo7.MaxDropDownItems = 25
        Me.cboConfig3Servo7.Name = "cboConfig3Servo7"
        Me.cboConfig3Servo7.SelectedIndex = -1
        Me.cboConfig3Servo7.SelectedItem = Nothing
        Me.cboConfig3Servo7.SelectedValue = Nothing
        Me.cboConfig3Servo7.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig3Servo7.TabIndex = 710
        Me.cboConfig3Servo7.ToolTip = ""
        '
        'cboConfig2Servo7
        '
        Me.cboConfig2Servo7.AutoEllipses = True
        Me.cboConfig2Servo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig2Servo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig2Servo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig2Servo7.ListItems = New String() {""}
        Me.cboConfig2Servo7.Location = New System.Drawing.Point(996, 86)
        Me.cboConfig2Servo7.MaxDropDownItems = 25
        Me.cboConfig2Servo7.Name = "cboConfig2Servo7"
        Me.cboConfig2Servo7.SelectedIndex = -1
        Me.cboConfig2Servo7.SelectedItem = Nothing
        Me.cboConfig2Servo7.SelectedValue = Nothing
        Me.cboConfig2Servo7.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig2Servo7.TabIndex = 709
        Me.cboConfig2Servo7.ToolTip = ""
        '
        'cboConfig1Servo7
        '
        Me.cboConfig1Servo7.AutoEllipses = True
        Me.cboConfig1Servo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig1Servo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig1Servo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig1Servo7.ListItems = New String() {""}
        Me.cboConfig1Servo7.Location = New System.Drawing.Point(996, 60)
        Me.cboConfig1Servo7.MaxDropDownItems = 25
        Me.cboConfig1Servo7.Name = "cboConfig1Servo7"
        Me.cboConfig1Servo7.SelectedIndex = -1
        Me.cboConfig1Servo7.SelectedItem = Nothing
        Me.cboConfig1Servo7.SelectedValue = Nothing
        Me.cboConfig1Servo7.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig1Servo7.TabIndex = 708
        Me.cboConfig1Servo7.ToolTip = ""
        '
        'cboConfig0Servo7
        '
        Me.cboConfig0Servo7.AutoEllipses = True
        Me.cboConfig0Servo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboConfig0Servo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboConfig0Servo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboConfig0Servo7.ListItems = New String() {""}
        Me.cboConfig0Servo7.Location = New System.Drawing.Point(996, 35)
        Me.cboConfig0Servo7.MaxDropDownItems = 25
        Me.cboConfig0Servo7.Name = "cboConfig0Servo7"
        Me.cboConfig0Servo7.SelectedIndex = -1
        Me.cboConfig0Servo7.SelectedItem = Nothing
        Me.cboConfig0Servo7.SelectedValue = Nothing
        Me.cboConfig0Servo7.Size = New System.Drawing.Size(117, 21)
        Me.cboConfig0Servo7.TabIndex = 707
        Me.cboConfig0Servo7.ToolTip = ""
        '
        'frmServoConfigurations
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1117, 290)
        Me.ControlBox = False
        Me.Controls.Add(Me.cboConfig7Servo7)
        Me.Controls.Add(Me.cboConfig6Servo7)
        Me.Controls.Add(Me.cboConfig5Servo7)
        Me.Controls.Add(Me.cboConfig4Servo7)
        Me.Controls.Add(Me.cboConfig3Servo7)
        Me.Controls.Add(Me.cboConfig2Servo7)
        Me.Controls.Add(Me.cboConfig1Servo7)
        Me.Controls.Add(Me.cboConfig0Servo7)
        Me.Controls.Add(Me.cboConfig7Servo6)
        Me.Controls.Add(Me.cboConfig6Servo6)
        Me.Controls.Add(Me.cboConfig5Servo6)
        Me.Controls.Add(Me.cboConfig4Servo6)
        Me.Controls.Add(Me.cboConfig3Servo6)
        Me.Controls.Add(Me.cboConfig2Servo6)
        Me.Controls.Add(Me.cboConfig1Servo6)
        Me.Controls.Add(Me.cboConfig0Servo6)
        Me.Controls.Add(Me.cboConfig7Servo5)
        Me.Controls.Add(Me.cboConfig6Servo5)
        Me.Controls.Add(Me.cboConfig5Servo5)
        Me.Controls.Add(Me.cboConfig4Servo5)
        Me.Controls.Add(Me.cboConfig3Servo5)
        Me.Controls.Add(Me.cboConfig2Servo5)
        Me.Controls.Add(Me.cboConfig1Servo5)
        Me.Controls.Add(Me.cboConfig0Servo5)
        Me.Controls.Add(Me.cboConfig7Servo4)
        Me.Controls.Add(Me.cboConfig6Servo4)
        Me.Controls.Add(Me.cboConfig5Servo4)
        Me.Controls.Add(Me.cboConfig4Servo4)
        Me.Controls.Add(Me.cboConfig3Servo4)
        Me.Controls.Add(Me.cboConfig2Servo4)
        Me.Controls.Add(Me.cboConfig1Servo4)
        Me.Controls.Add(Me.cboConfig0Servo4)
        Me.Controls.Add(Me.cboConfig7Servo3)
        Me.Controls.Add(Me.cboConfig6Servo3)
        Me.Controls.Add(Me.cboConfig5Servo3)
        Me.Controls.Add(Me.cboConfig4Servo3)
        Me.Controls.Add(Me.cboConfig3Servo3)
        Me.Controls.Add(Me.cboConfig2Servo3)
        Me.Controls.Add(Me.cboConfig1Servo3)
        Me.Controls.Add(Me.cboConfig0Servo3)
        Me.Controls.Add(Me.cboConfig7Servo2)
        Me.Controls.Add(Me.cboConfig6Servo2)
        Me.Controls.Add(Me.cboConfig5Servo2)
        Me.Controls.Add(Me.cboConfig4Servo2)
        Me.Controls.Add(Me.cboConfig3Servo2)
        Me.Controls.Add(Me.cboConfig2Servo2)
        Me.Controls.Add(Me.cboConfig1Servo2)
        Me.Controls.Add(Me.cboConfig0Servo2)
        Me.Controls.Add(Me.cboConfig7Servo1)
        Me.Controls.Add(Me.cboConfig6Servo1)
        Me.Controls.Add(Me.cboConfig5Servo1)
        Me.Controls.Add(Me.cboConfig4Servo1)
        Me.Controls.Add(Me.cboConfig3Servo1)
        Me.Controls.Add(Me.cboConfig2Servo1)
        Me.Controls.Add(Me.cboConfig1Servo1)
        Me.Controls.Add(Me.cboConfig0Servo1)
        Me.Controls.Add(Me.cboConfig7Servo0)
        Me.Controls.Add(Me.cboConfig6Servo0)
        Me.Controls.Add(Me.cboConfig5Servo0)
        Me.Controls.Add(Me.cboConfig4Servo0)
        Me.Controls.Add(Me.cboConfig3Servo0)
        Me.Controls.Add(Me.cboConfig2Servo0)
        Me.Controls.Add(Me.cboConfig1Servo0)
        Me.Controls.Add(Me.cboConfig0Servo0)
        Me.Controls.Add(Me.txtServo7)
        Me.Controls.Add(Me.txtServo6)
        Me.Controls.Add(Me.txtServo5)
        Me.Controls.Add(Me.txtServo4)
        Me.Controls.Add(Me.txtServo3)
        Me.Controls.Add(Me.txtServo2)
        Me.Controls.Add(Me.txtServo1)
        Me.Controls.Add(Me.txtServo0)
        Me.Controls.Add(Me.txtServoConfig7)
        Me.Controls.Add(Me.txtServoConfig6)
        Me.Controls.Add(Me.txtServoConfig5)
        Me.Controls.Add(Me.txtServoConfig4)
        Me.Controls.Add(Me.txtServoConfig3)
        Me.Controls.Add(Me.txtServoConfig2)
        Me.Controls.Add(Me.txtServoConfig1)
        Me.Controls.Add(Me.txtServoConfig0)
        Me.Controls.Add(Me.DragonLabel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmServoConfigurations"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Servo Configurations"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
