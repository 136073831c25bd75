Imports System.Net.Sockets
Imports System.Threading
Imports QuateVia

Public Class CommandLineTests
    ''' <summary>Waits up to five seconds for the controller to be sent the commands.</summary>
    Private Sub AssertSentSoon(ByVal ParamArray commands As String())
        ' Sent is read on every poll and kept here, because the tests treat each call to
        ' Controller.Sent as giving only what was sent since the previous call.
        Dim sent As New List(Of String)
        ' The result of PumpUntil is not checked; a timeout after 5000 ms falls through to the
        ' Subset check, which then fails with the lists shown.
        Controller.PumpUntil(Function()
                                 sent.AddRange(Controller.Sent())
                                 Return commands.All(AddressOf sent.Contains)
                             End Function, 5000)
        ' Subset passes when every expected command is in what was sent, so extra or repeated
        ' commands do not fail it.
        Assert.Subset(New HashSet(Of String)(sent), New HashSet(Of String)(commands))
    End Sub

    Private Sub Process(ByVal ParamArray args As String())
        clsCmdLineInterfaceController.ProcessCommandLineArguments(args, "UI:commandLine")
    End Sub

    <Fact>
    Public Sub QueuedOptions_AreCarriedOutOnceTheWindowHasLoaded()
        Controller.Attach(Controller.Example)
        ' Queuing must report True; the window is not open yet, so nothing is sent until it loads.
        Assert.True(clsCmdLineInterfaceController.QueueCommandLineArguments({"-sp", "0", "1"}))
        Controller.WithMainWindow(
            Sub(frm)
                AssertSentSoon("Sb 0 1")
            End Sub)
    End Sub

    <Fact>
    Public Sub ForwardedOptions_AreCarriedOutAndAnswered_AndCloseStopsListening()
        Controller.Attach(Controller.Example)
        ' Listening starts before the main window opens, and the window's Close is what ends it
        ' (checked after the Finally).
        clsCmdLineInterfaceController.ListenForCommandLineArguments()
        Dim frm As frmMain = Controller.OpenMainWindow()
        Try
            ' Drops what the window sent while opening, so the later checks see only the forwarded
            ' batches.
            Controller.Sent()
            Dim movedOffTheWindowsThread As Boolean = False
            ' Once any ValueChanged fires where InvokeRequired is True, OrElse keeps the flag True
            ' for the rest of the test.
            AddHandler frm.hsbServo2.ValueChanged, Sub() movedOffTheWindowsThread = movedOffTheWindowsThread OrElse frm.InvokeRequired
            ' Two batches are forwarded one after another: the first holds two options, and the
            ' second starts with -nw before its -sp.
            For Each args As String() In {New String() {"-sp", "1", "1", "-sm", "2", "0.125"}, New String() {"-nw", "-sp", "0", "2"}}
                ' SendCommandLineArguments waits for the reply, so it runs on its own thread while
                ' this thread pumps the window's messages.
                Dim forward As New Thread(Sub() clsCmdLineInterfaceController.SendCommandLineArguments(args))
                forward.IsBackground = True
                forward.Start()
                ' The forwarding thread has finished only once its reply arrived; ten seconds is
                ' allowed for each batch.
                Assert.True(Controller.PumpUntil(Function() Not forward.IsAlive, 10000), "the forwarding copy got no DONE")
            Next
            ' -sp 1 1 becomes "Sb 1 1", -sm 2 0.125 becomes "Sr 2 0.125", and -sp 0 2 becomes "Sb
            ' 0 2".
            AssertSentSoon("Sb 1 1", "Sr 2 0.125", "Sb 0 2")
            ' The window's controls are changed on its own thread; Mono's X11 driver freezes otherwise.
            Assert.False(movedOffTheWindowsThread)
            ' The servo 2 text box shows the duty cycle forwarded for it.
            Assert.Equal("0.125", frm.txtServo2.Text)
            ' The connections have closed; the running copy does not keep reading them.
            Dim cpu As TimeSpan = Diagnostics.Process.GetCurrentProcess().TotalProcessorTime
            Thread.Sleep(1500)
            ' Less than 0.75 s of processor time in 1.5 s means no thread is busy polling the
            ' closed connections.
            Assert.True((Diagnostics.Process.GetCurrentProcess().TotalProcessorTime - cpu).TotalSeconds < 0.75)
            ' A connection the other end closes is closed here too.
            Using peer As New TcpClient("127.0.0.1", 1250)
                ' Closing only the sending side signals end of stream while this end can still
                ' read.
                peer.Client.Shutdown(SocketShutdown.Send)
                ' With a timeout, a listener that never closes makes Read throw instead of hanging
                ' the test.
                peer.ReceiveTimeout = 5000
                ' Read returning 0 bytes means the running copy closed its side.
                Assert.Equal(0, peer.GetStream().Read(New Byte(0) {}, 0, 1))
            End Using
        Finally
            ' Closing the window must show no messages, and doing it in Finally closes the window
            ' even when an assertion fails.
            Assert.Empty(Controller.MessagesWhile(AddressOf frm.Close))
        End Try
        ' Once the window has closed, nothing accepts connections on port 1250.
        Assert.Throws(Of SocketException)(Sub() Call New TcpClient("127.0.0.1", 1250).Close())
    End Sub

    <Fact>
    Public Sub Listening_OnAPortAnotherProgramHolds_SaysSo()
        ' Another listener holds port 1250 on every address, so ListenForCommandLineArguments
        ' cannot bind it.
        Dim other As New TcpListener(Net.IPAddress.Any, 1250)
        other.Start()
        Try
            Dim messages As List(Of String) = Controller.MessagesWhile(
                Sub()
                    clsCmdLineInterfaceController.ListenForCommandLineArguments()
                    ' The condition is never met, so this pumps messages for the full 2000 ms,
                    ' giving the listener time to report.
                    Controller.PumpUntil(Function() False, 2000)
                End Sub)
            ' No window was opened to stop the listener, so it is stopped here.
            clsCmdLineInterfaceController.StopListeningForCommandLineArguments()
            ' The clash is reported exactly once.
            Assert.Single(messages)
        Finally
            other.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Options_LongFormsNumbersAndUnexpectedWords()
        Controller.Attach(Controller.Example)
        Controller.WithMainWindow(
            Sub(frm)
                Controller.Sent()
                ' -ServoPosition is the long form of -sp and gives the same "Sb 0 2".
                Process("-ServoPosition", "0", "2")
                ' -1 is a number, so a parameter; the duty cycle is held at the minimum.
                Process("-s", "-ServoMotor", "2", "-1")
                Assert.Equal({"Sb 0 2", "Sr 2 0.000"}, Controller.Sent())
                Dim messages As List(Of String) = Controller.MessagesWhile(Sub()
                                                                               Process("-coarse", "-bogus", "-mto", "Check the lamp")
                                                                               Process("-s", "-bogus")
                                                                           End Sub)
                ' The two batches together give exactly these three messages, in this order.
                Assert.Equal({"Unexpected parameter, ""-coarse"", found when a command was expected.",
                              "Unexpected command, ""-bogus"", is not recognized.",
                              "Check the lamp"}, messages)
                ' A batch has ended once carried out, even one that fails part way.
                Record.Exception(Sub() Process("-sp"))
                ' Running is False even though the lone -sp, lacking its parameters, may have
                ' thrown.
                Assert.False(clsCmdLineInterfaceController.Running)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConfigurationOption_WithoutAConfigurationsFile_LetsTheNextOptionsRun()
        Controller.Attach(Controller.Example)
        Controller.WithMainWindow(
            Sub(frm)
                Controller.Sent()
                ' With no configurations file, -sc Bright sends nothing, and -sp 0 1 still runs.
                Process("-sc", "Bright", "-sp", "0", "1")
                Assert.Equal({"Sb 0 1"}, Controller.Sent())
            End Sub)
    End Sub

    <Fact>
    Public Sub ConfigurationOption_AppliesTheNamedConfiguration()
        Controller.Attach(Controller.Example)
        ' Dark follows an unnamed configuration, so the list ends before it.
        Controller.WriteConfigurations(Controller.Bright, Controller.Bright.Replace("Bright", ""), Controller.Bright.Replace("Bright", "Dark"))
        Controller.WithMainWindow(
            Sub(frm)
                Controller.Sent()
                ' "bright" finds the configuration labelled "Bright", so names match without
                ' regard to case; each of its servos is moved.
                Process("-ServoConfiguration", "bright")
                Assert.Equal({"Sb 0 2", "Sb 1 1"}, Controller.Sent())
                ' Dark is never loaded, so -sc Dark sends nothing and only the -sp command is
                ' sent.
                Process("-sc", "Dark", "-sp", "0", "1")
                Assert.Equal({"Sb 0 1"}, Controller.Sent())
            End Sub)
    End Sub
End Class
