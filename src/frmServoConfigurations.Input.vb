' Edits the eight configuration names and the 8 by 8 grid of servo positions held in
' frmMain.servoConfig, which this form reads and writes directly rather than through a copy of its
' own. OK copies each name textbox and each position combobox into that shared object and closes
' with DialogResult.OK. Cancel instead copies servoConfigBackup back over the shared object and
' closes with DialogResult.Cancel, so the backup must already hold the earlier settings when
' Cancel is pressed. The KeyDown handlers keep a plain space from being typed into any name
' textbox.
Partial Public Class frmServoConfigurations
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes all 72 values (8 names plus 64 positions) in one pass with no checks, so whatever the
    ''' dialog shows at that moment replaces the shared settings; servoConfigBackup is not touched
    ''' here.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' apply textbox container strings to actual string objects
        frmMain.servoConfig.configurationNames(0) = txtServoConfig0.Text
        frmMain.servoConfig.configurationNames(1) = txtServoConfig1.Text
        frmMain.servoConfig.configurationNames(2) = txtServoConfig2.Text
        frmMain.servoConfig.configurationNames(3) = txtServoConfig3.Text
        frmMain.servoConfig.configurationNames(4) = txtServoConfig4.Text
        frmMain.servoConfig.configurationNames(5) = txtServoConfig5.Text
        frmMain.servoConfig.configurationNames(6) = txtServoConfig6.Text
        frmMain.servoConfig.configurationNames(7) = txtServoConfig7.Text

        ' apply combobox positions to servo configurations
        frmMain.servoConfig.servoPositions(0, 0) = cboConfig0Servo0.SelectedIndex
        ' Indexes here are fixed at 0 to 7 in both dimensions. The Cancel loop is bounded by
        ' numServoConfigurations and numServos instead, so these assignments cover the
        ' same entries only while both counts are 8.
        frmMain.servoConfig.servoPositions(0, 1) = cboConfig0Servo1.SelectedIndex
        ' The first index is the configuration and the second the servo. The value stored is
        ' SelectedIndex, the item's position in its list rather than its text: choosing the third
        ' entry stores 2, and a combobox with nothing selected stores -1.
        frmMain.servoConfig.servoPositions(0, 2) = cboConfig0Servo2.SelectedIndex
        frmMain.servoConfig.servoPositions(0, 3) = cboConfig0Servo3.SelectedIndex
        frmMain.servoConfig.servoPositions(0, 4) = cboConfig0Servo4.SelectedIndex
        frmMain.servoConfig.servoPositions(0, 5) = cboConfig0Servo5.SelectedIndex
        frmMain.servoConfig.servoPositions(0, 6) = cboConfig0Servo6.SelectedIndex
        frmMain.servoConfig.servoPositions(0, 7) = cboConfig0Servo7.SelectedIndex

        ' Each later block changes only the first index, so control cboConfigNServoM always feeds
        ' servoPositions(N, M).
        frmMain.servoConfig.servoPositions(1, 0) = cboConfig1Servo0.SelectedIndex
        frmMain.servoConfig.servoPositions(1, 1) = cboConfig1Servo1.SelectedIndex
        frmMain.servoConfig.servoPositions(1, 2) = cboConfig1Servo2.SelectedIndex
        frmMain.servoConfig.servoPositions(1, 3) = cboConfig1Servo3.SelectedIndex
        frmMain.servoConfig.servoPositions(1, 4) = cboConfig1Servo4.SelectedIndex
        frmMain.servoConfig.servoPositions(1, 5) = cboConfig1Servo5.SelectedIndex
        frmMain.servoConfig.servoPositions(1, 6) = cboConfig1Servo6.SelectedIndex
        frmMain.servoConfig.servoPositions(1, 7) = cboConfig1Servo7.SelectedIndex

        frmMain.servoConfig.servoPositions(2, 0) = cboConfig2Servo0.SelectedIndex
        frmMain.servoConfig.servoPositions(2, 1) = cboConfig2Servo1.SelectedIndex
        frmMain.servoConfig.servoPositions(2, 2) = cboConfig2Servo2.SelectedIndex
        frmMain.servoConfig.servoPositions(2, 3) = cboConfig2Servo3.SelectedIndex
        frmMain.servoConfig.servoPositions(2, 4) = cboConfig2Servo4.SelectedIndex
        frmMain.servoConfig.servoPositions(2, 5) = cboConfig2Servo5.SelectedIndex
        frmMain.servoConfig.servoPositions(2, 6) = cboConfig2Servo6.SelectedIndex
        frmMain.servoConfig.servoPositions(2, 7) = cboConfig2Servo7.SelectedIndex

        frmMain.servoConfig.servoPositions(3, 0) = cboConfig3Servo0.SelectedIndex
        frmMain.servoConfig.servoPositions(3, 1) = cboConfig3Servo1.SelectedIndex
        frmMain.servoConfig.servoPositions(3, 2) = cboConfig3Servo2.SelectedIndex
        frmMain.servoConfig.servoPositions(3, 3) = cboConfig3Servo3.SelectedIndex
        frmMain.servoConfig.servoPositions(3, 4) = cboConfig3Servo4.SelectedIndex
        frmMain.servoConfig.servoPositions(3, 5) = cboConfig3Servo5.SelectedIndex
        frmMain.servoConfig.servoPositions(3, 6) = cboConfig3Servo6.SelectedIndex
        frmMain.servoConfig.servoPositions(3, 7) = cboConfig3Servo7.SelectedIndex

        frmMain.servoConfig.servoPositions(4, 0) = cboConfig4Servo0.SelectedIndex
        frmMain.servoConfig.servoPositions(4, 1) = cboConfig4Servo1.SelectedIndex
        frmMain.servoConfig.servoPositions(4, 2) = cboConfig4Servo2.SelectedIndex
        frmMain.servoConfig.servoPositions(4, 3) = cboConfig4Servo3.SelectedIndex
        frmMain.servoConfig.servoPositions(4, 4) = cboConfig4Servo4.SelectedIndex
        frmMain.servoConfig.servoPositions(4, 5) = cboConfig4Servo5.SelectedIndex
        frmMain.servoConfig.servoPositions(4, 6) = cboConfig4Servo6.SelectedIndex
        frmMain.servoConfig.servoPositions(4, 7) = cboConfig4Servo7.SelectedIndex

        frmMain.servoConfig.servoPositions(5, 0) = cboConfig5Servo0.SelectedIndex
        frmMain.servoConfig.servoPositions(5, 1) = cboConfig5Servo1.SelectedIndex
        frmMain.servoConfig.servoPositions(5, 2) = cboConfig5Servo2.SelectedIndex
        frmMain.servoConfig.servoPositions(5, 3) = cboConfig5Servo3.SelectedIndex
        frmMain.servoConfig.servoPositions(5, 4) = cboConfig5Servo4.SelectedIndex
        frmMain.servoConfig.servoPositions(5, 5) = cboConfig5Servo5.SelectedIndex
        frmMain.servoConfig.servoPositions(5, 6) = cboConfig5Servo6.SelectedIndex
        frmMain.servoConfig.servoPositions(5, 7) = cboConfig5Servo7.SelectedIndex

        frmMain.servoConfig.servoPositions(6, 0) = cboConfig6Servo0.SelectedIndex
        frmMain.servoConfig.servoPositions(6, 1) = cboConfig6Servo1.SelectedIndex
        frmMain.servoConfig.servoPositions(6, 2) = cboConfig6Servo2.SelectedIndex
        frmMain.servoConfig.servoPositions(6, 3) = cboConfig6Servo3.SelectedIndex
        frmMain.servoConfig.servoPositions(6, 4) = cboConfig6Servo4.SelectedIndex
        frmMain.servoConfig.servoPositions(6, 5) = cboConfig6Servo5.SelectedIndex
        frmMain.servoConfig.servoPositions(6, 6) = cboConfig6Servo6.SelectedIndex
        frmMain.servoConfig.servoPositions(6, 7) = cboConfig6Servo7.SelectedIndex

        frmMain.servoConfig.servoPositions(7, 0) = cboConfig7Servo0.SelectedIndex
        frmMain.servoConfig.servoPositions(7, 1) = cboConfig7Servo1.SelectedIndex
        frmMain.servoConfig.servoPositions(7, 2) = cboConfig7Servo2.SelectedIndex
        frmMain.servoConfig.servoPositions(7, 3) = cboConfig7Servo3.SelectedIndex
        frmMain.servoConfig.servoPositions(7, 4) = cboConfig7Servo4.SelectedIndex
        frmMain.servoConfig.servoPositions(7, 5) = cboConfig7Servo5.SelectedIndex
        frmMain.servoConfig.servoPositions(7, 6) = cboConfig7Servo6.SelectedIndex
        frmMain.servoConfig.servoPositions(7, 7) = cboConfig7Servo7.SelectedIndex

        ' Setting DialogResult lets a caller using ShowDialog tell OK from Cancel by its return
        ' value.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Undoes edits by copying the backup back rather than by discarding control values. The
    ''' controls themselves keep whatever the user entered.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' revert to backup settings
        For config As Integer = 0 To frmMain.numServoConfigurations - 1
            ' Names are restored once per configuration, outside the inner loop, so with
            ' numServoConfigurations and numServos both 8 this copies 8 names and 64 positions,
            ' the same 72 entries OK writes.
            frmMain.servoConfig.configurationNames(config) = servoConfigBackup.configurationNames(config)
            ' numServos and numServoConfigurations must not exceed the bounds of either array, or
            ' the copy throws IndexOutOfRangeException partway through and leaves a mix of old and
            ' new values.
            For servo As Integer = 0 To frmMain.numServos - 1
                frmMain.servoConfig.servoPositions(config, servo) = servoConfigBackup.servoPositions(config, servo)
            Next
        Next

        ' After this, frmMain.servoConfig holds the backup values again for every entry the loop
        ' covered.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' KeyData includes modifier bits, so only a bare Space matches: Shift+Space gives Keys.Space
    ''' Or Keys.Shift and is let through. SuppressKeyPress also stops the KeyPress event, which
    ''' keeps the character out of the textbox.
    ''' </summary>
    Private Sub txtServoConfig0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServoConfig0.KeyDown
        ' catch the space bar
        If e.KeyData = Keys.Space Then e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Same filter as for txtServoConfig0. Each name textbox is wired to its own handler, so a new
    ''' name textbox needs a handler of its own for the rule to apply to it.
    ''' </summary>
    Private Sub txtServoConfig1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServoConfig1.KeyDown
        ' catch the space bar
        If e.KeyData = Keys.Space Then e.SuppressKeyPress = True
    End Sub

    Private Sub txtServoConfig2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServoConfig2.KeyDown
        ' catch the space bar
        If e.KeyData = Keys.Space Then e.SuppressKeyPress = True
    End Sub

    Private Sub txtServoConfig3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServoConfig3.KeyDown
        ' catch the space bar
        If e.KeyData = Keys.Space Then e.SuppressKeyPress = True
    End Sub

    Private Sub txtServoConfig4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServoConfig4.KeyDown
        ' catch the space bar
        If e.KeyData = Keys.Space Then e.SuppressKeyPress = True
    End Sub

    Private Sub txtServoConfig5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServoConfig5.KeyDown
        ' catch the space bar
        If e.KeyData = Keys.Space Then e.SuppressKeyPress = True
    End Sub

    Private Sub txtServoConfig6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServoConfig6.KeyDown
        ' catch the space bar
        If e.KeyData = Keys.Space Then e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' This is the last of the eight per-textbox handlers. Together they cover txtServoConfig0
    ''' through txtServoConfig7, the same eight textboxes OK reads.
    ''' </summary>
    Private Sub txtServoConfig7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServoConfig7.KeyDown
        ' catch the space bar
        If e.KeyData = Keys.Space Then e.SuppressKeyPress = True
    End Sub

End Class
