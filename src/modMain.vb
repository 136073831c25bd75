' Starts the application as a single instance. Main checks for another process with the same name
' and, if one exists, passes any arguments to clsCmdLineInterfaceController and exits. Otherwise
' it reads servo options, calls ListenForCommandLineArguments and runs frmMain. Unhandled
' UI-thread exceptions go to Main_ThreadException. When PVDebugMode is 1, WritePVStackTrace
' appends one frame of a stack-trace string to a file beside the executable, using a shared mutex,
' and ExtractStackTraceLine picks out that frame.
Option Strict On
Option Explicit On 

Imports System.Threading

Module modMain
    Dim clsSThread As System.Threading.Thread

    ''' <summary>
    ''' This starts at 1, but Main sets it to 0 before the form runs, so WritePVStackTrace writes
    ''' nothing until something sets it back to 1.
    ''' </summary>
    Private m_IntPVDebugMode As Integer = 1
    Dim writePVStackTraceMutex As New Mutex

    Public Function ExtractStackTraceLine(ByVal intStackTraceLine As Integer, ByVal strData As String) As String
        Try
            Dim rg As System.Text.RegularExpressions.Regex
            ' Each frame of a .NET stack trace begins with three spaces and "at ", so each match
            ' index marks the start of a frame.
            rg = New System.Text.RegularExpressions.Regex("   at ")
            Dim m As System.Text.RegularExpressions.MatchCollection
            m = rg.Matches(strData)

            If m.Count > 0 Then
                Dim intPosition(m.Count - 1) As Integer
                Dim x As Integer = -1
                For Each t As System.Text.RegularExpressions.Match In m
                    x = x + 1
                    intPosition(x) = t.Index
                Next

                Dim strStackTrace As String
                ' Takes the text from frame intStackTraceLine's "at " up to the two characters
                ' before the next frame's marker. For example, marks at 0 and 50 give Substring(3,
                ' 45), which covers indexes 3 to 47. Asking for the last frame or beyond throws,
                ' and the Catch turns that into an empty string.
                strStackTrace = strData.Substring(intPosition(intStackTraceLine) + 3, intPosition(intStackTraceLine + 1) - intPosition(intStackTraceLine) - 5)
                Return strStackTrace

            Else
                Return "StackTraceLine collection match not found"

            End If
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    Public Sub KillProcess(ByVal strProcess As String)
        Try
            Dim myProcesses() As Process
            Dim myProcess As Process

            myProcesses = System.Diagnostics.Process.GetProcessesByName(strProcess)

            ' CloseMainWindow only asks the window to close, so any process still running right
            ' after the request is killed.
            For Each myProcess In myProcesses
                myProcess.CloseMainWindow()
                If myProcess.HasExited = False Then
                    myProcess.Kill()
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    <STAThread()> _
    Public Sub Main(ByVal args() As String)
        AddHandler Application.ThreadException, AddressOf Main_ThreadException
        Try
            Dim blnCloseMainForm As Boolean = False
            Dim blnDebugger As Boolean = False
            Try
                Dim runprocessmodulename As String = Process.GetCurrentProcess.MainModule.ModuleName
                Dim runprocessname As String = IO.Path.GetFileNameWithoutExtension(runprocessmodulename)
                ' A name ending in ".vshost" marks a debugger host. The seven-character suffix is
                ' cut so that both name forms can be counted.
                If runprocessname.EndsWith(".vshost") = True Then
                    blnDebugger = True
                    runprocessname = runprocessname.Substring(0, runprocessname.Length - 7)
                End If

                ' More than one process under either name means this launch is a second instance.
                If Process.GetProcessesByName(runprocessname).Length + Process.GetProcessesByName(runprocessname & ".vshost").Length > 1 Then
                    ' Already open
                    blnCloseMainForm = True
                    If args.Count > 0 Then
                        clsCmdLineInterfaceController.SendCommandLineArguments(args)
                    Else
                        ' Under the debugger with no arguments, Exit Try skips the message, and
                        ' because blnDebugger is True the form still runs.
                        If blnDebugger = True Then Exit Try
                        MsgBox("Garvodor DRAVIRIO Controller is already running", MsgBoxStyle.Exclamation, "Processes Manager")
                    End If
                Else
                    If args.Count > 0 Then
                        For m = 0 To args.Count - 1
                            If args(m) = "-sp" Or args(m) = "-ServoPosition" Then
                                ' The test m + 2 < args.Count makes sure both values after the
                                ' flag exist. For example, "-sp 3 1200" sets Servo 3 and
                                ' ServoPosition 1200, and the two increments plus Next step past
                                ' the consumed values. A non-number throws into the empty Catch,
                                ' so later options go unread.
                                If m + 2 < args.Count Then
                                    clsCmdLineInterfaceController.Servo = CInt(args(m + 1))
                                    m = m + 1
                                    clsCmdLineInterfaceController.ServoPosition = CInt(args(m + 1))
                                    m = m + 1
                                End If
                            ElseIf args(m) = "-sc" Or args(m) = "-ServoConfiguration" Then
                                If m + 1 < args.Count Then
                                    clsCmdLineInterfaceController.ServoConfiguration = args(m + 1)
                                    m = m + 1
                                End If
                            ElseIf args(m) = "-sm" Or args(m) = "-ServoMotor" Then
                                If m + 2 < args.Count Then
                                    clsCmdLineInterfaceController.Servo = CInt(args(m + 1))
                                    m = m + 1
                                    clsCmdLineInterfaceController.ServoMotorPosition = CDbl(args(m + 1))
                                    m = m + 1
                                End If
                            End If
                        Next
                        If clsCmdLineInterfaceController.QueueCommandLineArguments(args) = True Then
                            clsCmdLineInterfaceController.ListenForCommandLineArguments()
                        Else
                            blnCloseMainForm = True
                        End If
                    Else
                        clsCmdLineInterfaceController.ListenForCommandLineArguments()
                    End If

                End If

            Catch ' if any problems, ignore for now - don't disrupt the loading process.
            End Try
            ' Outside the debugger, a second instance or a False result from
            ' QueueCommandLineArguments ends the launch before any form is created.
            If blnCloseMainForm = True And blnDebugger = False Then
                Application.Exit()
                Exit Sub
            End If
            PVDebugMode = 0
            Application.EnableVisualStyles()
            Application.Run(New QuateVia.frmMain)
        Catch ex As Exception
            MsgBox("An error occurred in the main module load process" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.Exclamation, "Module Manager")
            KillProcess("Prairie DRAVIRIO Controller")
        End Try
    End Sub
    Public Sub WritePVStackTrace(ByVal strData As String)
        Try
            'see if we are running in debug mode
            If PVDebugMode = 1 Then
                ' The mutex stops concurrent callers from interleaving their appends to the same
                ' file.
                writePVStackTraceMutex.WaitOne()
                ' Taking frame 3 needs at least five frame markers, because indexes 3 and 4 are
                ' read. With fewer markers, an empty line is written.
                Dim strStackTraceLine As String = ExtractStackTraceLine(3, strData)
                Dim objSWriter As IO.TextWriter
                objSWriter = IO.File.AppendText(Application.StartupPath & "\diagPrairieViewStackTrace.txt")
                objSWriter.WriteLine(strStackTraceLine)
                objSWriter.Flush()
                objSWriter.Close()
                writePVStackTraceMutex.ReleaseMutex()
            End If
        Catch ex As Exception
            ' Only the lines after WaitOne can throw, so the mutex is held here.
            writePVStackTraceMutex.ReleaseMutex()
            MsgBox(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    Public Sub Main_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        MsgBox("Westfield ISI Controller has encountered a serious error.  Please make note of the following details and contact a Westfield Instruments representative for support." & vbNewLine & vbNewLine & e.Exception.Message & vbNewLine & e.Exception.StackTrace, MsgBoxStyle.Critical, "Critical Error")
    End Sub
    Public Property PVDebugMode() As Integer
        Get
            Return m_IntPVDebugMode
        End Get
        Set(ByVal value As Integer)
            m_IntPVDebugMode = value
        End Set
    End Property
End Module
