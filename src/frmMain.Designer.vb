<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cboServoConfigurations = New DragonControls.dragonCB
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolsServoConfiguration = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMainMenu = New System.Windows.Forms.MenuStrip
        Me.grpServoConfigurations = New DragonControls.dragonGRP
        Me.lblServo0 = New System.Windows.Forms.Label
        Me.lblServo1 = New System.Windows.Forms.Label
        Me.lblServo2 = New System.Windows.Forms.Label
        Me.lblServo3 = New System.Windows.Forms.Label
        Me.lblServo4 = New System.Windows.Forms.Label
        Me.lblServo5 = New System.Windows.Forms.Label
        Me.lblServo6 = New System.Windows.Forms.Label
        Me.lblServo7 = New System.Windows.Forms.Label
        Me.cboServo0 = New DragonControls.dragonCB
        Me.cboServo1 = New DragonControls.dragonCB
        Me.cboServo2 = New DragonControls.dragonCB
        Me.cboServo3 = New DragonControls.dragonCB
        Me.cboServo4 = New DragonControls.dragonCB
        Me.cboServo5 = New DragonControls.dragonCB
        Me.cboServo6 = New DragonControls.dragonCB
        Me.cboServo7 = New DragonControls.dragonCB
        Me.grpServos = New DragonControls.dragonGRP
        Me.txtServo7 = New System.Windows.Forms.TextBox
        Me.txtServo5 = New System.Windows.Forms.TextBox
        Me.txtServo4 = New System.Windows.Forms.TextBox
        Me.txtServo3 = New System.Windows.Forms.TextBox
        Me.txtServo2 = New System.Windows.Forms.TextBox
        Me.txtServo1 = New System.Windows.Forms.TextBox
        Me.hsbServo7 = New DragonControls.dragonHSB
        Me.hsbServo5 = New DragonControls.dragonHSB
        Me.hsbServo4 = New DragonControls.dragonHSB
        Me.hsbServo3 = New DragonControls.dragonHSB
        Me.hsbServo2 = New DragonControls.dragonHSB
        Me.hsbServo1 = New DragonControls.dragonHSB
        Me.txtServo0 = New System.Windows.Forms.TextBox
        Me.hsbServo0 = New DragonControls.dragonHSB
        Me.txtServo6 = New System.Windows.Forms.TextBox
        Me.hsbServo6 = New DragonControls.dragonHSB
        Me.mnuMainMenu.SuspendLayout()
        Me.grpServoConfigurations.SuspendLayout()
        Me.grpServos.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboServoConfigurations
        '
        Me.cboServoConfigurations.AutoEllipses = True
        Me.cboServoConfigurations.BackColor = System.Drawing.SystemColors.Control
        Me.cboServoConfigurations.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServoConfigurations.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServoConfigurations.ListItems = New String() {""}
        Me.cboServoConfigurations.Location = New System.Drawing.Point(12, 24)
        Me.cboServoConfigurations.MaxDropDownItems = 25
        Me.cboServoConfigurations.Name = "cboServoConfigurations"
        Me.cboServoConfigurations.SelectedIndex = -1
        Me.cboServoConfigurations.SelectedItem = Nothing
        Me.cboServoConfigurations.SelectedValue = Nothing
        Me.cboServoConfigurations.Size = New System.Drawing.Size(398, 21)
        Me.cboServoConfigurations.TabIndex = 9
        Me.cboServoConfigurations.ToolTip = ""
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolsServoConfiguration})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(44, 20)
        Me.mnuTools.Text = "Tools"
        '
        'mnuToolsServoConfiguration
        '
        Me.mnuToolsServoConfiguration.Name = "mnuToolsServoConfiguration"
        Me.mnuToolsServoConfiguration.Size = New System.Drawing.Size(193, 22)
        Me.mnuToolsServoConfiguration.Text = "Servo Configuration..."
        '
        'mnuMainMenu
        '
        Me.mnuMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTools})
        Me.mnuMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuMainMenu.Name = "mnuMainMenu"
        Me.mnuMainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.mnuMainMenu.Size = New System.Drawing.Size(418, 24)
        Me.mnuMainMenu.TabIndex = 5
        Me.mnuMainMenu.Text = "MenuStrip1"
        '
        'grpServoConfigurations
        '
        Me.grpServoConfigurations.AllowColorChange = False
        Me.grpServoConfigurations.CaptionColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.grpServoConfigurations.CaptionHeight = 16
        Me.grpServoConfigurations.Controls.Add(Me.cboServoConfigurations)
        Me.grpServoConfigurations.Detachable = False
        Me.grpServoConfigurations.Location = New System.Drawing.Point(0, 27)
        Me.grpServoConfigurations.MoveParentWithHeaderDrag = False
        Me.grpServoConfigurations.Name = "grpServoConfigurations"
        Me.grpServoConfigurations.ShowCaption = True
        Me.grpServoConfigurations.ShowCloseButton = False
        Me.grpServoConfigurations.Size = New System.Drawing.Size(417, 55)
        Me.grpServoConfigurations.TabIndex = 4
        Me.grpServoConfigurations.Text = "Servo Configurations"
        Me.grpServoConfigurations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblServo0
        '
        Me.lblServo0.Location = New System.Drawing.Point(12, 23)
        Me.lblServo0.Name = "lblServo0"
        Me.lblServo0.Size = New System.Drawing.Size(199, 17)
        Me.lblServo0.TabIndex = 0
        Me.lblServo0.Text = "Servo 0:"
        Me.lblServo0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServo1
        '
        Me.lblServo1.Location = New System.Drawing.Point(12, 51)
        Me.lblServo1.Name = "lblServo1"
        Me.lblServo1.Size = New System.Drawing.Size(199, 17)
        Me.lblServo1.TabIndex = 1
        Me.lblServo1.Text = "Servo 1:"
        Me.lblServo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServo2
        '
        Me.lblServo2.Location = New System.Drawing.Point(12, 79)
        Me.lblServo2.Name = "lblServo2"
        Me.lblServo2.Size = New System.Drawing.Size(199, 17)
        Me.lblServo2.TabIndex = 2
        Me.lblServo2.Text = "Servo 2:"
        Me.lblServo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServo3
        '
        Me.lblServo3.Location = New System.Drawing.Point(12, 107)
        Me.lblServo3.Name = "lblServo3"
        Me.lblServo3.Size = New System.Drawing.Size(199, 17)
        Me.lblServo3.TabIndex = 3
        Me.lblServo3.Text = "Servo 3:"
        Me.lblServo3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServo4
        '
        Me.lblServo4.Location = New System.Drawing.Point(12, 135)
        Me.lblServo4.Name = "lblServo4"
        Me.lblServo4.Size = New System.Drawing.Size(199, 17)
        Me.lblServo4.TabIndex = 4
        Me.lblServo4.Text = "Servo 4:"
        Me.lblServo4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServo5
        '
        Me.lblServo5.Location = New System.Drawing.Point(12, 163)
        Me.lblServo5.Name = "lblServo5"
        Me.lblServo5.Size = New System.Drawing.Size(199, 17)
        Me.lblServo5.TabIndex = 5
        Me.lblServo5.Text = "Servo 5:"
        Me.lblServo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServo6
        '
        Me.lblServo6.Location = New System.Drawing.Point(12, 191)
        Me.lblServo6.Name = "lblServo6"
        Me.lblServo6.Size = New System.Drawing.Size(199, 17)
        Me.lblServo6.TabIndex = 6
        Me.lblServo6.Text = "Servo 6:"
        Me.lblServo6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServo7
        '
        Me.lblServo7.Location = New System.Drawing.Point(12, 219)
        Me.lblServo7.Name = "lblServo7"
        Me.lblServo7.Size = New System.Drawing.Size(199, 17)
        Me.lblServo7.TabIndex = 7
        Me.lblServo7.Text = "Servo 7:"
        Me.lblServo7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboServo0
        '
        Me.cboServo0.AutoEllipses = True
        Me.cboServo0.BackColor = System.Drawing.SystemColors.Control
        Me.cboServo0.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServo0.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServo0.ListItems = New String() {""}
        Me.cboServo0.Location = New System.Drawing.Point(227, 19)
        Me.cboServo0.MaxDropDownItems = 25
        Me.cboServo0.Name = "cboServo0"
        Me.cboServo0.SelectedIndex = -1
        Me.cboServo0.SelectedItem = Nothing
        Me.cboServo0.SelectedValue = Nothing
        Me.cboServo0.Size = New System.Drawing.Size(183, 21)
        Me.cboServo0.TabIndex = 8
        Me.cboServo0.ToolTip = ""
        '
        'cboServo1
        '
        Me.cboServo1.AutoEllipses = True
        Me.cboServo1.BackColor = System.Drawing.SystemColors.Control
        Me.cboServo1.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServo1.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServo1.ListItems = New String() {""}
        Me.cboServo1.Location = New System.Drawing.Point(227, 47)
        Me.cboServo1.MaxDropDownItems = 25
        Me.cboServo1.Name = "cboServo1"
        Me.cboServo1.SelectedIndex = -1
        Me.cboServo1.SelectedItem = Nothing
        Me.cboServo1.SelectedValue = Nothing
        Me.cboServo1.Size = New System.Drawing.Size(183, 21)
        Me.cboServo1.TabIndex = 9
        Me.cboServo1.ToolTip = ""
        '
        'cboServo2
        '
        Me.cboServo2.AutoEllipses = True
        Me.cboServo2.BackColor = System.Drawing.SystemColors.Control
        Me.cboServo2.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServo2.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServo2.ListItems = New String() {""}
        Me.cboServo2.Location = New System.Drawing.Point(227, 75)
        Me.cboServo2.MaxDropDownItems = 25
        Me.cboServo2.Name = "cboServo2"
        Me.cboServo2.SelectedIndex = -1
        Me.cboServo2.SelectedItem = Nothing
        Me.cboServo2.SelectedValue = Nothing
        Me.cboServo2.Size = New System.Drawing.Size(183, 21)
        Me.cboServo2.TabIndex = 10
        Me.cboServo2.ToolTip = ""
        '
        'cboServo3
        '
        Me.cboServo3.AutoEllipses = True
        Me.cboServo3.BackColor = System.Drawing.SystemColors.Control
        Me.cboServo3.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServo3.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServo3.ListItems = New String() {""}
        Me.cboServo3.Location = New System.Drawing.Point(227, 103)
        Me.cboServo3.MaxDropDownItems = 25
        Me.cboServo3.Name = "cboServo3"
        Me.cboServo3.SelectedIndex = -1
        Me.cboServo3.SelectedItem = Nothing
        Me.cboServo3.SelectedValue = Nothing
        Me.cboServo3.Size = New System.Drawing.Size(183, 21)
        Me.cboServo3.TabIndex = 11
        Me.cboServo3.ToolTip = ""
        '
        'cboServo4
        '
        Me.cboServo4.AutoEllipses = True
        Me.cboServo4.BackColor = System.Drawing.SystemColors.Control
        Me.cboServo4.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServo4.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServo4.ListItems = New String() {""}
        Me.cboServo4.Location = New System.Drawing.Point(227, 131)
        Me.cboServo4.MaxDropDownItems = 25
        Me.cboServo4.Name = "cboServo4"
        Me.cboServo4.SelectedIndex = -1
        Me.cboServo4.SelectedItem = Nothing
        Me.cboServo4.SelectedValue = Nothing
        Me.cboServo4.Size = New System.Drawing.Size(183, 21)
        Me.cboServo4.TabIndex = 12
        Me.cboServo4.ToolTip = ""
        '
        'cboServo5
        '
        Me.cboServo5.AutoEllipses = True
        Me.cboServo5.BackColor = System.Drawing.SystemColors.Control
        Me.cboServo5.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServo5.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServo5.ListItems = New String() {""}
        Me.cboServo5.Location = New System.Drawing.Point(227, 159)
        Me.cboServo5.MaxDropDownItems = 25
        Me.cboServo5.Name = "cboServo5"
        Me.cboServo5.SelectedIndex = -1
        Me.cboServo5.SelectedItem = Nothing
        Me.cboServo5.SelectedValue = Nothing
        Me.cboServo5.Size = New System.Drawing.Size(183, 21)
        Me.cboServo5.TabIndex = 13
        Me.cboServo5.ToolTip = ""
        '
        'cboServo6
        '
        Me.cboServo6.AutoEllipses = True
        Me.cboServo6.BackColor = System.Drawing.SystemColors.Control
        Me.cboServo6.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServo6.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServo6.ListItems = New String() {""}
        Me.cboServo6.Location = New System.Drawing.Point(227, 187)
        Me.cboServo6.MaxDropDownItems = 25
        Me.cboServo6.Name = "cboServo6"
        Me.cboServo6.SelectedIndex = -1
        Me.cboServo6.SelectedItem = Nothing
        Me.cboServo6.SelectedValue = Nothing
        Me.cboServo6.Size = New System.Drawing.Size(183, 21)
        Me.cboServo6.TabIndex = 14
        Me.cboServo6.ToolTip = ""
        '
        'cboServo7
        '
        Me.cboServo7.AutoEllipses = True
        Me.cboServo7.BackColor = System.Drawing.SystemColors.Control
        Me.cboServo7.ColorBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cboServo7.ColorBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboServo7.ListItems = New String() {""}
        Me.cboServo7.Location = New System.Drawing.Point(227, 215)
        Me.cboServo7.MaxDropDownItems = 25
        Me.cboServo7.Name = "cboServo7"
        Me.cboServo7.SelectedIndex = -1
        Me.cboServo7.SelectedItem = Nothing
        Me.cboServo7.SelectedValue = Nothing
        Me.cboServo7.Size = New System.Drawing.Size(183, 21)
        Me.cboServo7.TabIndex = 15
        Me.cboServo7.ToolTip = ""
        '
        'grpServos
        '
        Me.grpServos.AllowColorChange = False
        Me.grpServos.CaptionColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.grpServos.CaptionHeight = 16
        Me.grpServos.Controls.Add(Me.txtServo7)
        Me.grpServos.Controls.Add(Me.txtServo5)
        Me.grpServos.Controls.Add(Me.txtServo4)
        Me.grpServos.Controls.Add(Me.txtServo3)
        Me.grpServos.Controls.Add(Me.txtServo2)
        Me.grpServos.Controls.Add(Me.txtServo1)
        Me.grpServos.Controls.Add(Me.hsbServo7)
        Me.grpServos.Controls.Add(Me.hsbServo5)
        Me.grpServos.Controls.Add(Me.hsbServo4)
        Me.grpServos.Controls.Add(Me.hsbServo3)
        Me.grpServos.Controls.Add(Me.hsbServo2)
        Me.grpServos.Controls.Add(Me.hsbServo1)
        Me.grpServos.Controls.Add(Me.txtServo0)
        Me.grpServos.Controls.Add(Me.hsbServo0)
        Me.grpServos.Controls.Add(Me.txtServo6)
        Me.grpServos.Controls.Add(Me.hsbServo6)
        Me.grpServos.Controls.Add(Me.cboServo6)
        Me.grpServos.Controls.Add(Me.cboServo5)
        Me.grpServos.Controls.Add(Me.cboServo4)
        Me.grpServos.Controls.Add(Me.cboServo3)
        Me.grpServos.Controls.Add(Me.cboServo2)
        Me.grpServos.Controls.Add(Me.cboServo1)
        Me.grpServos.Controls.Add(Me.cboServo0)
        Me.grpServos.Controls.Add(Me.lblServo7)
        Me.grpServos.Controls.Add(Me.lblServo6)
        Me.grpServos.Controls.Add(Me.lblServo5)
        Me.grpServos.Controls.Add(Me.lblServo4)
        Me.grpServos.Controls.Add(Me.lblServo3)
        Me.grpServos.Controls.Add(Me.lblServo2)
        Me.grpServos.Controls.Add(Me.lblServo1)
        Me.grpServos.Controls.Add(Me.lblServo0)
        Me.grpServos.Controls.Add(Me.cboServo7)
        Me.grpServos.Detachable = False
        Me.grpServos.Location = New System.Drawing.Point(0, 86)
        Me.grpServos.MoveParentWithHeaderDrag = False
        Me.grpServos.Name = "grpServos"
        Me.grpServos.ShowCaption = True
        Me.grpServos.ShowCloseButton = False
        Me.grpServos.Size = New System.Drawing.Size(417, 247)
        Me.grpServos.TabIndex = 3
        Me.grpServos.Text = "Servos"
        Me.grpServos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtServo7
        '
        Me.txtServo7.Location = New System.Drawing.Point(358, 215)
        Me.txtServo7.Name = "txtServo7"
        Me.txtServo7.ReadOnly = True
        Me.txtServo7.Size = New System.Drawing.Size(51, 20)
        Me.txtServo7.TabIndex = 31
        '
        'txtServo5
        '
        Me.txtServo5.Location = New System.Drawing.Point(358, 159)
        Me.txtServo5.Name = "txtServo5"
        Me.txtServo5.ReadOnly = True
        Me.txtServo5.Size = New System.Drawing.Size(51, 20)
        Me.txtServo5.TabIndex = 30
        '
        'txtServo4
        '
        Me.txtServo4.Location = New System.Drawing.Point(358, 131)
        Me.txtServo4.Name = "txtServo4"
        Me.txtServo4.ReadOnly = True
        Me.txtServo4.Size = New System.Drawing.Size(51, 20)
        Me.txtServo4.TabIndex = 29
        '
        'txtServo3
        '
        Me.txtServo3.Location = New System.Drawing.Point(358, 103)
        Me.txtServo3.Name = "txtServo3"
        Me.txtServo3.ReadOnly = True
        Me.txtServo3.Size = New System.Drawing.Size(51, 20)
        Me.txtServo3.TabIndex = 28
        '
        'txtServo2
        '
        Me.txtServo2.Location = New System.Drawing.Point(358, 75)
        Me.txtServo2.Name = "txtServo2"
        Me.txtServo2.ReadOnly = True
        Me.txtServo2.Size = New System.Drawing.Size(51, 20)
        Me.txtServo2.TabIndex = 27
        '
        'txtServo1
        '
        Me.txtServo1.Location = New System.Drawing.Point(358, 47)
        Me.txtServo1.Name = "txtServo1"
        Me.txtServo1.ReadOnly = True
        Me.txtServo1.Size = New System.Drawing.Size(51, 20)
        Me.txtServo1.TabIndex = 26
        '
        'hsbServo7
        '
        Me.hsbServo7.CursorPosition = 0
        Me.hsbServo7.CursorValue = 0
        Me.hsbServo7.HasFocus = False
        Me.hsbServo7.LargeChange = 10
        Me.hsbServo7.Location = New System.Drawing.Point(227, 215)
        Me.hsbServo7.Maximum = 250
        Me.hsbServo7.Minimum = 0
        Me.hsbServo7.Name = "hsbServo7"
        Me.hsbServo7.Size = New System.Drawing.Size(126, 20)
        Me.hsbServo7.SmallChange = 1
        Me.hsbServo7.TabIndex = 25
        Me.hsbServo7.ToolTip = ""
        Me.hsbServo7.Value = 1
        '
        'hsbServo5
        '
        Me.hsbServo5.CursorPosition = 0
        Me.hsbServo5.CursorValue = 0
        Me.hsbServo5.HasFocus = False
        Me.hsbServo5.LargeChange = 10
        Me.hsbServo5.Location = New System.Drawing.Point(227, 159)
        Me.hsbServo5.Maximum = 250
        Me.hsbServo5.Minimum = 0
        Me.hsbServo5.Name = "hsbServo5"
        Me.hsbServo5.Size = New System.Drawing.Size(126, 20)
        Me.hsbServo5.SmallChange = 1
        Me.hsbServo5.TabIndex = 24
        Me.hsbServo5.ToolTip = ""
        Me.hsbServo5.Value = 1
        '
        'hsbServo4
        '
        Me.hsbServo4.CursorPosition = 0
        Me.hsbServo4.CursorValue = 0
        Me.hsbServo4.HasFocus = False
        Me.hsbServo4.LargeChange = 10
        Me.hsbServo4.Location = New System.Drawing.Point(227, 131)
        Me.hsbServo4.Maximum = 250
        Me.hsbServo4.Minimum = 0
        Me.hsbServo4.Name = "hsbServo4"
        Me.hsbServo4.Size = New System.Drawing.Size(126, 20)
        Me.hsbServo4.SmallChange = 1
        Me.hsbServo4.TabIndex = 23
        Me.hsbServo4.ToolTip = ""
        Me.hsbServo4.Value = 0
        '
        'hsbServo3
        '
        Me.hsbServo3.CursorPosition = 0
        Me.hsbServo3.CursorValue = 0
        Me.hsbServo3.HasFocus = False
        Me.hsbServo3.LargeChange = 10
        Me.hsbServo3.Location = New System.Drawing.Point(227, 103)
        Me.hsbServo3.Maximum = 250
        Me.hsbServo3.Minimum = 0
        Me.hsbServo3.Name = "hsbServo3"
        Me.hsbServo3.Size = New System.Drawing.Size(126, 20)
        Me.hsbServo3.SmallChange = 1
        Me.hsbServo3.TabIndex = 22
        Me.hsbServo3.ToolTip = ""
        Me.hsbServo3.Value = 0
        '
        'hsbServo2
        '
        Me.hsbServo2.CursorPosition = 0
        Me.hsbServo2.CursorValue = 0
        Me.hsbServo2.HasFocus = False
        Me.hsbServo2.LargeChange = 10
        Me.hsbServo2.Location = New System.Drawing.Point(227, 75)
        Me.hsbServo2.Maximum = 250
        Me.hsbServo2.Minimum = 0
        Me.hsbServo2.Name = "hsbServo2"
        Me.hsbServo2.Size = New System.Drawing.Size(126, 20)
        Me.hsbServo2.SmallChange = 1
        Me.hsbServo2.TabIndex = 21
        Me.hsbServo2.ToolTip = ""
        Me.hsbServo2.Value = 0
        '
        'hsbServo1
        '
        Me.hsbServo1.CursorPosition = 0
        Me.hsbServo1.CursorValue = 0
        Me.hsbServo1.HasFocus = False
        Me.hsbServo1.LargeChange = 10
        Me.hsbServo1.Location = New System.Drawing.Point(227, 47)
        Me.hsbServo1.Maximum = 250
        Me.hsbServo1.Minimum = 0
        Me.hsbServo1.Name = "hsbServo1"
        Me.hsbServo1.Size = New System.Drawing.Size(126, 20)
        Me.hsbServo1.SmallChange = 1
        Me.hsbServo1.TabIndex = 20
        Me.hsbServo1.ToolTip = ""
        Me.hsbServo1.Value = 0
        '
        'txtServo0
        '
        Me.txtServo0.Location = New System.Drawing.Point(358, 19)
        Me.txtServo0.Name = "txtServo0"
        Me.txtServo0.ReadOnly = True
        Me.txtServo0.Size = New System.Drawing.Size(51, 20)
        Me.txtServo0.TabIndex = 19
        '
        'hsbServo0
        '
        Me.hsbServo0.CursorPosition = 0
        Me.hsbServo0.CursorValue = 0
        Me.hsbServo0.HasFocus = False
        Me.hsbServo0.LargeChange = 10
        Me.hsbServo0.Location = New System.Drawing.Point(227, 19)
        Me.hsbServo0.Maximum = 250
        Me.hsbServo0.Minimum = 0
        Me.hsbServo0.Name = "hsbServo0"
        Me.hsbServo0.Size = New System.Drawing.Size(126, 20)
        Me.hsbServo0.SmallChange = 1
        Me.hsbServo0.TabIndex = 18
        Me.hsbServo0.ToolTip = ""
        Me.hsbServo0.Value = 0
        '
        'txtServo6
        '
        Me.txtServo6.Location = New System.Drawing.Point(358, 187)
        Me.txtServo6.Name = "txtServo6"
        Me.txtServo6.ReadOnly = True
        Me.txtServo6.Size = New System.Drawing.Size(51, 20)
        Me.txtServo6.TabIndex = 17
        '
        'hsbServo6
        '
        Me.hsbServo6.CursorPosition = 0
        Me.hsbServo6.CursorValue = 0
        Me.hsbServo6.HasFocus = False
        Me.hsbServo6.LargeChange = 10
        Me.hsbServo6.Location = New System.Drawing.Point(227, 187)
        Me.hsbServo6.Maximum = 250
        Me.hsbServo6.Minimum = 0
        Me.hsbServo6.Name = "hsbServo6"
        Me.hsbServo6.Size = New System.Drawing.Size(126, 20)
        Me.hsbServo6.SmallChange = 1
        Me.hsbServo6.TabIndex = 16
        Me.hsbServo6.ToolTip = ""
        Me.hsbServo6.Value = 1
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 335)
        Me.Controls.Add(Me.grpServos)
        Me.Controls.Add(Me.mnuMainMenu)
        Me.Controls.Add(Me.grpServoConfigurations)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "Garvodor DRAVIRIO Controller"
        Me.mnuMainMenu.ResumeLayout(False)
        Me.mnuMainMenu.PerformLayout()
        Me.grpServoConfigurations.ResumeLayout(False)
        Me.grpServos.ResumeLayout(False)
        Me.grpServos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboServoConfigurations As DragonControls.dragonCB
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsServoConfiguration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents grpServoConfigurations As DragonControls.dragonGRP
    Friend WithEvents lblServo0 As System.Windows.Forms.Label
    Friend WithEvents lblServo1 As System.Windows.Forms.Label
    Friend WithEvents lblServo2 As System.Windows.Forms.Label
    Friend WithEvents lblServo3 As System.Windows.Forms.Label
    Friend WithEvents lblServo4 As System.Windows.Forms.Label
    Friend WithEvents lblServo5 As System.Windows.Forms.Label
    Friend WithEvents lblServo6 As System.Windows.Forms.Label
    Friend WithEvents lblServo7 As System.Windows.Forms.Label
    Friend WithEvents cboServo0 As DragonControls.dragonCB
    Friend WithEvents cboServo1 As DragonControls.dragonCB
    Friend WithEvents cboServo2 As DragonControls.dragonCB
    Friend WithEvents cboServo3 As DragonControls.dragonCB
    Friend WithEvents cboServo4 As DragonControls.dragonCB
    Friend WithEvents cboServo5 As DragonControls.dragonCB
    Friend WithEvents cboServo6 As DragonControls.dragonCB
    Friend WithEvents cboServo7 As DragonControls.dragonCB
    Friend WithEvents grpServos As DragonControls.dragonGRP
    Friend WithEvents txtServo6 As System.Windows.Forms.TextBox
    Friend WithEvents hsbServo6 As DragonControls.dragonHSB
    Friend WithEvents txtServo0 As System.Windows.Forms.TextBox
    Friend WithEvents hsbServo0 As DragonControls.dragonHSB
    Friend WithEvents hsbServo4 As DragonControls.dragonHSB
    Friend WithEvents hsbServo3 As DragonControls.dragonHSB
    Friend WithEvents hsbServo2 As DragonControls.dragonHSB
    Friend WithEvents hsbServo1 As DragonControls.dragonHSB
    Friend WithEvents hsbServo7 As DragonControls.dragonHSB
    Friend WithEvents hsbServo5 As DragonControls.dragonHSB
    Friend WithEvents txtServo7 As System.Windows.Forms.TextBox
    Friend WithEvents txtServo5 As System.Windows.Forms.TextBox
    Friend WithEvents txtServo4 As System.Windows.Forms.TextBox
    Friend WithEvents txtServo3 As System.Windows.Forms.TextBox
    Friend WithEvents txtServo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtServo1 As System.Windows.Forms.TextBox

End Class
