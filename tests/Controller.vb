Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Attaches the controller stand-in (stubs/ftd2xx) with a given memory and reads back what the program
''' sent it; opens the main window as modMain does, in a fresh working folder.
''' </summary>
Public Module Controller
    Public ReadOnly Example As String() = {"Sn 0 Filter", "Se 0 0 Open", "Se 0 1 Closed", "Se 0 2 Half",
                                           "Sn 1 Shutter", "Se 1 0 Blocked", "Se 1 1 Passing", "Sn 2 Lamp"}
    ''' <summary>Where the program keeps its configurations, relative to the working folder.</summary>
    Public Const ConfigurationsFile As String = "C:\ProgramData\Garvodor Fluorescence Microscopy\Prairie View\DRAVIRIO Controller\Servo Configurations.xml"
    ''' <summary>A stored configuration: Filter at Half, Shutter at Passing.</summary>
    Public Const Bright As String = "label=""Bright"" servo0=""2"" servo1=""1"" servo2=""-1"" servo3=""-1"" servo4=""-1"" servo5=""-1"" servo6=""-1"" servo7=""-1"""
    Private logFile As String

    Public Sub Attach(ByVal ParamArray state As String())
        Dim folder As String = Path.Combine(Path.GetTempPath(), "dravirio-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        File.WriteAllLines(Path.Combine(folder, "state"), state)
        logFile = Path.Combine(folder, "log")
        Environment.SetEnvironmentVariable("DRAVIRIO_STATE", Path.Combine(folder, "state"))
        Environment.SetEnvironmentVariable("DRAVIRIO_LOG", logFile)
        NewProcess()
    End Sub

    Public Sub Detach()
        Attach()
        Environment.SetEnvironmentVariable("DRAVIRIO_STATE", Nothing)
    End Sub

    ''' <summary>Each start of the program begins with these.</summary>
    Public Sub NewProcess()
        QuateVia.frmMain.servoNames = {"Servo 0", "Servo 1", "Servo 2", "Servo 3", "Servo 4", "Servo 5", "Servo 6", "Servo 7"}
        QuateVia.frmMain.servoPositionNames = New String(7, 7) {}
        QuateVia.frmMain.servoPositionNumber = New Integer(7) {}
    End Sub

    ''' <summary>The commands the program sent since the last call.</summary>
    Public Function Sent() As List(Of String)
        If Not File.Exists(logFile) Then Return New List(Of String)
        Dim lines As New List(Of String)(File.ReadAllLines(logFile))
        File.Delete(logFile)
        Return lines
    End Function

    Public Sub WriteConfigurations(ByVal ParamArray rows As String())
        File.WriteAllText(ConfigurationsFile, "<DRAVIRIOController><ServoConfigurations>" &
                          String.Concat(rows.Select(Function(row) "<ServoConfig " & row & " />")) &
                          "</ServoConfigurations></DRAVIRIOController>")
    End Sub

    Public Function OpenMainWindow() As QuateVia.frmMain
        Dim frm As New QuateVia.frmMain
        frm.Show()
        Return frm
    End Function

    ''' <summary>Opens the main window, lets use work it, then closes it.</summary>
    Public Sub WithMainWindow(ByVal use As Action(Of QuateVia.frmMain))
        Dim frm As QuateVia.frmMain = OpenMainWindow()
        Try
            use(frm)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the window's messages flowing, as the program's message loop does, until done or for up
    ''' to ms milliseconds; the program's options are carried out on the window's thread.
    ''' </summary>
    Public Function PumpUntil(ByVal done As Func(Of Boolean), ByVal ms As Integer) As Boolean
        Dim clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do Until done()
            If clock.ElapsedMilliseconds > ms Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Opens the configurations dialog from the main window's menu and lets use work it.</summary>
    Public Sub EditConfigurations(ByVal frm As QuateVia.frmMain, ByVal use As Action(Of QuateVia.frmServoConfigurations))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of QuateVia.frmServoConfigurations)().FirstOrDefault()
                                   If dialog IsNot Nothing AndAlso dialog.Visible Then
                                       timer.Stop()
                                       use(dialog)
                                   End If
                               End Sub
        timer.Start()
        Try
            frm.mnuToolsServoConfiguration.PerformClick()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs action while closing every message box that opens, and returns their texts.
    ''' </summary>
    Public Function MessagesWhile(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If box.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                           box.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function
End Module
