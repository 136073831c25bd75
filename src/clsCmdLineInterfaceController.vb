Option Strict On

Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Class clsCmdLineInterfaceController

    ''' <summary>
    ''' Shared by the listener and by SendCommandLineArguments, which connects to this port on the
    ''' local host, so both ends must use this value.
    ''' </summary>
    Private Const m_iCmdLineInterfacePort As Integer = 1250

    ''' <summary>
    ''' Declared WithEvents so its LineReceived event reaches ReceiveCommandLineArguments through
    ''' the Handles clause.
    ''' </summary>
    Private Shared WithEvents m_oCmdLineInterfaceListener As TCPIPListener
    Private Shared m_ServoConfiguration As String
    ''' <summary>
    ''' Holds arguments joined with Chr(1) by QueueCommandLineArguments; an empty string means
    ''' nothing is waiting to be processed.
    ''' </summary>
    Private Shared m_sQueuedCommandLineArguments As String = ""
    Private Shared m_Servo As Integer = 0
    Private Shared m_ServoPosition As Integer = 0
    Private Shared m_ServoMotorPosition As Double = 0.0
    ''' <summary>
    ''' Set for the duration of each ProcessCommandLineArguments call and cleared in its Finally
    ''' block, even when a command throws.
    ''' </summary>
    Private Shared m_Running As Boolean = False

    ''' <summary>
    ''' GetCommandType converts a matched name's index straight into this enum, so the members must
    ''' keep their default values 0, 1, 2 and so on, in this order.
    ''' </summary>
    Private Enum CommandType
        Parameter
        NoOp
        Ignore
        Help
        NoWait
        Silent
        MessageToOperator
        ServoPosition
        ServoConfiguration
        ServoMotor
    End Enum

    ''' <summary>
    ''' Matched by position against CommandType, so each abbreviation must sit at the same index as
    ''' its full name; for example, "sp" at index 7 yields CommandType.ServoPosition.
    ''' </summary>
    Private Enum CommandTypeAbbr
        Parameter
        NoOp
        x
        h
        nw
        s
        mto
        sp
        sc
        sm
    End Enum

    Public Sub New()
    End Sub

    Public Shared Sub ListenForCommandLineArguments()
        m_oCmdLineInterfaceListener = New TCPIPListener(m_iCmdLineInterfacePort, TCPIPClient.ClientType.QuateVia)
        m_oCmdLineInterfaceListener.StartListening()
    End Sub

    Public Shared Sub StopListeningForCommandLineArguments()

        ' Stopping before the listener was ever created does nothing.
        If m_oCmdLineInterfaceListener Is Nothing Then
            Exit Sub
        Else
            m_oCmdLineInterfaceListener.StopListening()
        End If

    End Sub

    Public Shared Sub ReceiveCommandLineArguments(ByVal Sender As TCPIPClient, ByVal Data As String) Handles m_oCmdLineInterfaceListener.LineReceived
        ' Commandline handling is done in another thread so that another command
        '  line request is not held up waiting for, say, a MsgBox response or something like that
        Dim lambda As New ProcessCommandLineArgumentsDelegate(AddressOf ProcessCommandLineArguments)
        ' Lines sent close together, such as the options and "-x" with -nw, can arrive in one read.
        For Each line As String In Split(Data.Substring(0, Data.Length - 2), ControlChars.CrLf)
            ' Data is expected to end in CrLf, which is removed before splitting so no empty
            ' trailing line is produced; each line is one Chr(1)-joined argument list, and the
            ' sender goes along so the worker can answer DONE.
            lambda.BeginInvoke(Split(line, Chr(1)), "UI:commandLine", Sender, Nothing, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Looks for a help switch ("-help" or "-h") first; if one is found, the help page is opened
    ''' and False is returned without queuing anything.
    ''' </summary>
    Public Shared Function QueueCommandLineArguments(ByVal args() As String) As Boolean
        Dim GetHelp As Boolean = False
        For Each Arg As String In args
            If GetCommandType(Arg) = CommandType.Help Then
                GetHelp = True
                Exit For
            End If
        Next

        If GetHelp Then
            Process.Start(".\commandLineHelp.html")
            Return False
        End If

        ' An empty array clears any arguments queued earlier.
        If args.Count > 0 Then
            m_sQueuedCommandLineArguments = Join(args, Chr(1))
        Else
            m_sQueuedCommandLineArguments = ""
        End If

        Return True
    End Function

    Public Shared Sub ProcessQueueCommandLineArguments()
        If m_sQueuedCommandLineArguments.Length = 0 Then Exit Sub

        Dim lambda As New ProcessCommandLineArgumentsDelegate(AddressOf ProcessCommandLineArguments)
        ' Runs on a worker thread with no Sender, so no DONE reply is sent for queued arguments.
        lambda.BeginInvoke(Split(m_sQueuedCommandLineArguments, Chr(1)), "UI:commandLine", Nothing, Nothing, Nothing)

        ' Cleared after dispatch so a second call does not run the same arguments again; Split has
        ' already built the array the worker uses.
        m_sQueuedCommandLineArguments = ""
    End Sub

    Public Shared Property Servo As Integer
        Get
            Return m_Servo
        End Get
        Set(ByVal value As Integer)
            m_Servo = value
        End Set
    End Property

    Public Shared Property ServoPosition As Integer
        Get
            Return m_ServoPosition
        End Get
        Set(ByVal value As Integer)
            m_ServoPosition = value
        End Set
    End Property

    Public Shared Property ServoConfiguration As String
        Get
            Return m_ServoConfiguration
        End Get
        Set(ByVal value As String)
            m_ServoConfiguration = value
        End Set
    End Property

    Public Shared Property ServoMotorPosition As Double
        Get
            Return m_ServoMotorPosition
        End Get
        Set(ByVal value As Double)
            m_ServoMotorPosition = value
        End Set
    End Property

    Public Shared ReadOnly Property Running As Boolean
        Get
            Return m_Running
        End Get
    End Property

    Public Delegate Sub ProcessCommandLineArgumentsDelegate(ByVal args() As String, ByVal script As String, ByRef Sender As TCPIPClient)
    ''' <summary>
    ''' Walks the arguments left to right; a command pulls its values from the following Parameter
    ''' entries through GetParameter, which advances iIndex, so only values that no command consumed
    ''' reach the Parameter case.
    ''' </summary>
    Public Shared Sub ProcessCommandLineArguments(ByVal args() As String, ByVal script As String, Optional ByRef Sender As TCPIPClient = Nothing)
        Dim cmdInterfaceScript As String

        Dim bShowErrors As Boolean = True
        Dim iIndex As Integer

        ' An empty array returns before m_Running is set and without a DONE reply.
        If args.Count = 0 Then Exit Sub

        ' Silent anywhere in the list, even after a faulty entry, suppresses every error box for
        ' this call, because this scan runs before processing.
        For Each Arg As String In args
            If GetCommandType(Arg) = CommandType.Silent Then
                bShowErrors = False
                Exit For
            End If
        Next

        cmdInterfaceScript = args(0)
        If cmdInterfaceScript.EndsWith(ControlChars.CrLf) Then
            cmdInterfaceScript = cmdInterfaceScript.Substring(0, cmdInterfaceScript.Length - 2)
        End If

        m_Running = True

        Try
        For iIndex = 0 To args.Count - 1

            Dim argString As String = args(iIndex)

            ' An entry ending in CrLf is trimmed before classification so the ending does not stop
            ' a name from matching.
            If argString.EndsWith(ControlChars.CrLf) Then
                argString = argString.Substring(0, argString.Length - 2)
            End If

            Select Case GetCommandType(argString)

                Case CommandType.Parameter
                    ' Already been processed
                    If bShowErrors Then
                        MsgBox("Unexpected parameter, """ & argString & """, found when a command was expected.", MsgBoxStyle.Exclamation, "External Command Handler")
                    End If
                ' Empty entries, such as those left by adjacent Chr(1) separators, fall here.
                Case CommandType.Ignore
                    ' Do nothing
                Case CommandType.NoOp
                    If bShowErrors Then
                        MsgBox("Unexpected command, """ & argString & """, is not recognized.", MsgBoxStyle.Exclamation, "External Command Handler")
                    End If
                ' Help, NoWait and Silent take effect in QueueCommandLineArguments,
                ' SendCommandLineArguments and the scan above, so nothing is done for them here.
                Case CommandType.Help
                Case CommandType.NoWait
                Case CommandType.Silent


                Case CommandType.MessageToOperator
                    Dim text As String = GetParameter(args, iIndex)

                    ' The message box blocks only this worker thread; a missing text parameter
                    ' shows an empty message.
                    MsgBox(text, MsgBoxStyle.OkCancel, "Hit OK or CANCEL to continue")

                Case CommandType.ServoPosition
                    Dim servoNumber As Integer
                    Dim position As Integer
                    ' For "-sp 2 -15", GetParameter returns "2" and then "-15", because a dash
                    ' followed by a number counts as a Parameter, so servo 2 is sent position -15;
                    ' a missing value gives "" and CInt throws.
                    servoNumber = CInt(GetParameter(args, iIndex))
                    position = CInt(GetParameter(args, iIndex))
                    ' Invoke runs updateServo on the form's UI thread and waits for it, so the
                    ' DONE reply follows the update.
                    clsFrmComm.FrmMain.Invoke(New Action(Of Integer, Integer)(AddressOf clsFrmComm.FrmMain.updateServo), servoNumber, position)

                Case CommandType.ServoConfiguration
                    Dim configuration As String
                    ' Values such as "-coarse", "-medium" or "-fine" are classified as Parameter,
                    ' so "-sc -fine" passes "-fine" here.
                    configuration = GetParameter(args, iIndex)
                    clsFrmComm.FrmMain.Invoke(New Action(Of String)(AddressOf clsFrmComm.FrmMain.updateServoConfiguration), configuration)

                Case CommandType.ServoMotor
                    Dim servoNumber As Integer
                    Dim motorPosition As Double
                    servoNumber = CInt(GetParameter(args, iIndex))
                    ' For "-sm 3 12.5", servo 3 is sent motor position 12.5.
                    motorPosition = CDbl(GetParameter(args, iIndex))
                    clsFrmComm.FrmMain.Invoke(New Action(Of Integer, Double)(AddressOf clsFrmComm.FrmMain.updateServoMotorPosition), servoNumber, motorPosition)
            End Select

        Next
        Finally
            m_Running = False
        End Try
        ' A forwarded line is answered once it has been carried out.
        If Sender IsNot Nothing Then Sender.SendData("DONE" & ControlChars.CrLf)

    End Sub

    Private Shared Function GetParameter(ByRef args() As String, ByRef currentIndex As Integer) As String
        ' Only the next entry is examined, and only if it is a Parameter; otherwise "" is returned
        ' and currentIndex stays put, so the following command is still processed.
        If (currentIndex + 1 < args.Count) AndAlso (GetCommandType(args(currentIndex + 1)) = CommandType.Parameter) Then
            currentIndex = currentIndex + 1
            Return args(currentIndex)
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Classifies in this order: empty is Ignore; a dash plus a number, anything not starting with
    ''' "-", "/" or "\", and the named step sizes are Parameter; otherwise the text after the first
    ''' character is matched without case against full names, then abbreviations, and anything else
    ''' is NoOp.
    ''' </summary>
    Private Shared Function GetCommandType(ByVal Command As String) As CommandType
        Dim enumNames() As String
        If Command.Length = 0 Then
            Return CommandType.Ignore
        ElseIf Command.StartsWith("-") AndAlso IsNumeric(Command.Substring(1)) Then
            Return CommandType.Parameter
        ElseIf Not Command.StartsWith("-") AndAlso Not Command.StartsWith("/") AndAlso Not Command.StartsWith("\") Then
            Return CommandType.Parameter
        ElseIf Command.StartsWith("-") AndAlso (String.Compare(Command.Substring(1), "coarse", True) = 0 OrElse String.Compare(Command.Substring(1), "medium", True) = 0 OrElse String.Compare(Command.Substring(1), "fine", True) = 0) Then
            Return CommandType.Parameter
        End If

        enumNames = System.Enum.GetNames(GetType(CommandType))
        For i As Integer = 0 To enumNames.Count - 1
            ' Because the first character is dropped, "/nw" and "\nw" match as well as "-nw"; a
            ' lone "-" compares an empty string and ends up as NoOp.
            If String.Compare(Command.Substring(1), enumNames(i), True) = 0 Then
                Return CType(i, CommandType)
            End If
        Next

        enumNames = System.Enum.GetNames(GetType(CommandTypeAbbr))
        For i As Integer = 0 To enumNames.Count - 1
            If String.Compare(Command.Substring(1), enumNames(i), True) = 0 Then
                Return CType(i, CommandType)
            End If
        Next

        Return CommandType.NoOp
    End Function

    ''' <summary>
    ''' Sends the arguments as one Chr(1)-joined line to the listener on this host and waits for its
    ''' DONE reply unless NoWait is present.
    ''' </summary>
    Public Shared Sub SendCommandLineArguments(ByVal args() As String)
        Dim bNoWait As Boolean = False

        For Each Arg As String In args
            If GetCommandType(Arg) = CommandType.NoWait Then
                bNoWait = True
                Exit For
            End If
        Next

        Dim myClient As TcpClient
        Dim myReader As StreamReader
        Dim myWriter As StreamWriter
        Dim data As String

        Dim sComputerName As String = Dns.GetHostName()
        ' Connects to the first address resolved for the local host name.
        Dim sIPV4Address As String = Dns.GetHostEntry(sComputerName).AddressList(0).ToString

        myClient = New TcpClient(sIPV4Address, m_iCmdLineInterfacePort)
        myWriter = New StreamWriter(myClient.GetStream)

        myWriter.Write(Join(args, Chr(1)) & ControlChars.CrLf)
        myWriter.Flush()

        myReader = New StreamReader(myClient.GetStream)
        If bNoWait = False Then
            Do
                data = myReader.ReadLine()
            Loop Until data.StartsWith("DONE")
        End If

        ' "-x" classifies as Ignore, so the receiver does nothing with it but still replies DONE,
        ' and waiting for that reply keeps the connection open until the receiver has answered.
        myWriter.Write("-x" & ControlChars.CrLf)
        myWriter.Flush()

        Do
            data = myReader.ReadLine()
        Loop Until data.StartsWith("DONE")

        ' Shuts the socket down before releasing the client.
        myClient.Client.Disconnect(True)
        myClient.Close()
    End Sub
End Class
