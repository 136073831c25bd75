Imports System.Reflection
Imports QuateVia

''' <summary>
''' Tests frmMain against the Example memory, or against no controller at all. The tests cover the
''' startup layout, a failed connection, and choosing a position or dragging a slider. Each test
''' attaches a fresh state, opens the window, and checks its controls and the commands logged.
''' </summary>
Public Class ServoTests
    <Fact>
    Public Sub Start_ShowsListsSlidersAndUnnamedServos()
        Controller.Attach(Controller.Example)
        Controller.WithMainWindow(
            Sub(frm)
                Assert.Equal("Servo 0: Filter", frm.lblServo0.Text)
                Assert.Equal("Servo 2: Lamp", frm.lblServo2.Text)
                Assert.Equal({"Open", "Closed", "Half"}, frm.cboServo0.Items.Cast(Of String)())
                Assert.Equal(0, frm.cboServo0.SelectedIndex)
                Assert.True(frm.cboServo0.Visible)
                Assert.False(frm.hsbServo0.Visible)
                ' A named servo without position names gets its slider at the minimum.
                Assert.False(frm.cboServo2.Visible)
                Assert.True(frm.hsbServo2.Visible)
                Assert.Equal("0.000", frm.txtServo2.Text)
                ' An unnamed servo keeps the list layout, disabled.
                Assert.True(frm.cboServo3.Visible)
                Assert.False(frm.cboServo3.Enabled)
                Assert.False(frm.hsbServo3.Visible)
                ' At startup, servos with position names move to position 0 with Sb, and named
                ' slider servos get duty 0 with Sr. Unnamed servo 3 gets no command.
                Dim sent As List(Of String) = Controller.Sent()
                Assert.Contains("Sb 0 0", sent)
                Assert.Contains("Sb 1 0", sent)
                Assert.Contains("Sr 2 0.000", sent)
                Assert.DoesNotContain("Sb 3 0", sent)
            End Sub)
    End Sub

    <Fact>
    Public Sub Start_WithoutController_SaysTheConnectionFailed()
        ' Detach attaches an empty folder and then clears DRAVIRIO_STATE, so the open fails.
        ' MessagesWhile closes the error box, which lets OpenMainWindow return.
        Controller.Detach()
        Dim frm As frmMain = Nothing
        Dim messages As List(Of String) = Controller.MessagesWhile(Sub() frm = Controller.OpenMainWindow())
        Assert.Equal("Connection with DRAVIRIO controller has failed!", messages.First())
        Assert.Equal("Servo 0:", frm.lblServo0.Text)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub PickingAPosition_MovesTheServo()
        Controller.Attach(Controller.Example)
        Controller.WithMainWindow(
            Sub(frm)
                ' Sent is called here to discard the startup commands, so the next check sees only
                ' what the selection sends.
                Controller.Sent()
                frm.cboServo1.SelectedIndex = 1
                Assert.Equal({"Sb 1 1"}, Controller.Sent())
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingASlider_ShowsTheDutyCycleAndSendsItOnRelease()
        Controller.Attach(Controller.Example)
        Controller.WithMainWindow(
            Sub(frm)
                Controller.Sent()
                ' OnScroll is protected, so it is called through reflection to raise Scroll as a
                ' drag would. ThumbTrack at 125 only shows 0.125; EndScroll then sends it.
                Dim onScroll As MethodInfo = GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance)
                onScroll.Invoke(frm.hsbServo2, {New ScrollEventArgs(ScrollEventType.ThumbTrack, 125)})
                Assert.Equal("0.125", frm.txtServo2.Text)
                Assert.Empty(Controller.Sent())
                onScroll.Invoke(frm.hsbServo2, {New ScrollEventArgs(ScrollEventType.EndScroll, 125)})
                Assert.Equal({"Sr 2 0.125"}, Controller.Sent())
            End Sub)
    End Sub
End Class
