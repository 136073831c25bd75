Imports QuateVia

Public Class ConfigurationTests
    ''' <summary>
    ''' Lists the names in the main window's configuration drop-down, "None" included.
    ''' </summary>
    Private Function Names(ByVal frm As frmMain) As String()
        Return frm.cboServoConfigurations.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub EditWithOK_SavesTheFileThatTheNextStartReads()
        Controller.Attach(Controller.Example)
        Dim frm As frmMain = Controller.OpenMainWindow()
        Controller.EditConfigurations(frm, Sub(dialog)
                                               Dim space As New KeyEventArgs(Keys.Space)
                                               ' OnKeyDown is protected, so it is invoked by
                                               ' reflection to pass the key through the text box's
                                               ' own handling.
                                               dialog.txtServoConfig0.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog.txtServoConfig0, {space})
                                               ' A space may not be typed into a configuration
                                               ' name.
                                               Assert.True(space.SuppressKeyPress)
                                               Assert.Equal("Filter", dialog.txtServo0.Text)
                                               ' Each servo's drop-down holds the position names of
                                               ' that servo, here Filter's three.
                                               Assert.Equal({"Open", "Closed", "Half"}, dialog.cboConfig0Servo0.Items.Cast(Of String)())
                                               dialog.txtServoConfig0.Text = "Bright"
                                               ' Index 2 is "Half", stored as position 2 for servo
                                               ' 0 in configuration 0.
                                               dialog.cboConfig0Servo0.SelectedIndex = 2
                                               dialog.txtServoConfig1.Text = "Dark"
                                               dialog.cboConfig1Servo1.SelectedIndex = 1
                                               ' OK saves the configurations and refreshes the main
                                               ' window's list.
                                               dialog.OK_Button.PerformClick()
                                           End Sub)
        Assert.Equal({"None", "Bright", "Dark"}, Names(frm))
        frm.Close()

        ' A new process reads the file afresh, so what follows shows what was saved rather than
        ' what was held in memory.
        Controller.NewProcess()
        frm = Controller.OpenMainWindow()
        Try
            Assert.Equal({"None", "Bright", "Dark"}, Names(frm))
            ' servoPositions is indexed by configuration, then servo: Bright keeps Half (2) for
            ' servo 0, and Dark keeps index 1 for servo 1.
            Assert.Equal(2, frmMain.servoConfig.servoPositions(0, 0))
            Assert.Equal(1, frmMain.servoConfig.servoPositions(1, 1))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EditWithCancel_PutsBackWhatWasThere()
        Controller.Attach(Controller.Example)
        Controller.WriteConfigurations(Controller.Bright)
        Controller.WithMainWindow(
            Sub(frm)
                Controller.EditConfigurations(frm, Sub(dialog)
                                                       ' The file from Bright already holds position 2 for
                                                       ' servo 0.
                                                       Assert.Equal(2, dialog.cboConfig0Servo0.SelectedIndex)
                                                       dialog.txtServoConfig0.Text = "Dim"
                                                       dialog.cboConfig0Servo0.SelectedIndex = 0
                                                       ' Cancel must undo both the new name and the new
                                                       ' position, in memory and on disk.
                                                       dialog.Cancel_Button.PerformClick()
                                                   End Sub)
                Assert.Equal({"None", "Bright"}, Names(frm))
                Assert.Equal(2, frmMain.servoConfig.servoPositions(0, 0))
                ' The file still holds Bright's label and servo 0's position.
                Assert.Contains("label=""Bright"" servo0=""2""", File.ReadAllText(Controller.ConfigurationsFile))
            End Sub)
    End Sub

    <Fact>
    Public Sub EditWithOK_BlankingThePickedConfiguration_PicksNone()
        Controller.Attach(Controller.Example)
        Controller.WriteConfigurations(Controller.Bright)
        Controller.WithMainWindow(
            Sub(frm)
                ' Bright is picked before it is removed.
                frm.cboServoConfigurations.SelectedIndex = 1
                Controller.EditConfigurations(frm, Sub(dialog)
                                                       ' A blank name removes the configuration once OK is
                                                       ' clicked.
                                                       dialog.txtServoConfig0.Text = ""
                                                       dialog.OK_Button.PerformClick()
                                                   End Sub)
                Assert.Equal({"None"}, Names(frm))
                ' With the picked configuration gone, the selection falls back to None at index 0.
                Assert.Equal(0, frm.cboServoConfigurations.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditWithCancel_OnAFirstStart_LeavesOnlyNone()
        Controller.Attach(Controller.Example)
        Controller.WithMainWindow(
            Sub(frm)
                ' Cancelling with no configurations file must not add a blank configuration.
                Controller.EditConfigurations(frm, Sub(dialog) dialog.Cancel_Button.PerformClick())
                Assert.Equal({"None"}, Names(frm))
                Assert.Equal(0, frm.cboServoConfigurations.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub Edit_SkipsAStoredPositionPastTheList()
        Controller.Attach(Controller.Example)
        ' Filter has three positions, so 3 is one past its last.
        Controller.WriteConfigurations(Controller.Bright.Replace("servo0=""2""", "servo0=""3"""))
        Controller.WithMainWindow(
            Sub(frm)
                Controller.EditConfigurations(frm, Sub(dialog)
                                                       ' Position 3 has no entry, so servo 0's drop-down
                                                       ' falls back to index 0, while servo 1 and the name
                                                       ' load as stored.
                                                       Assert.Equal(0, dialog.cboConfig0Servo0.SelectedIndex)
                                                       Assert.Equal(1, dialog.cboConfig0Servo1.SelectedIndex)
                                                       Assert.Equal("Bright", dialog.txtServoConfig0.Text)
                                                       dialog.Cancel_Button.PerformClick()
                                                   End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub PickingAConfiguration_MovesEachServoToItsPosition()
        Controller.Attach(Controller.Example)
        Controller.WriteConfigurations(Controller.Bright)
        Controller.WithMainWindow(
            Sub(frm)
                Controller.Sent()
                ' Picking Bright sends one command for each servo, with that servo's stored
                ' position.
                frm.cboServoConfigurations.SelectedIndex = 1
                Assert.Equal({"Sb 0 2", "Sb 1 1"}, Controller.Sent())
                ' Going back to None moves nothing.
                frm.cboServoConfigurations.SelectedIndex = 0
                Assert.Empty(Controller.Sent())
            End Sub)
    End Sub
End Class
