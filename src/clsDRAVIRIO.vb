' Drives a servo controller through the USB device base class by sending short ASCII commands such
' as "Sg 3". Every command sent here is followed by reading the reply after a fixed wait. Each
' public Get or Set method builds a command string and hands it to SendDRAVIRIO, which writes it
' as a zero-terminated byte array and then calls ReadDRAVIRIO. ReadDRAVIRIO drains the receive
' queue, picks a parse by the command's first two characters, stores servo and position names in
' the two caches, and then purges both device buffers. The name getters return from those caches
' after this round trip.
Imports System.Threading
Public Class clsDRAVIRIO
    Inherits FTDIUSBDevice
    ''' <summary>
    ''' These are the two-letter command codes. The get and set forms of "Ac", "Sr", "Si" and "Lr"
    ''' share one code and differ only in whether a value follows.
    ''' </summary>
    Structure Cmd
        Private Header As Integer
        Const GetInterlockState As String = "Ir"
        Const GetFirmwareVersion As String = "V?"
        '--- Servo Commands ---
        Const GetServoDutyChangeRate As String = "Ac"
        Const GetServoDutyCycle As String = "Sr"
        Const GetServoPositionDutyCycle As String = "Si"
        Const GetServoName As String = "Sg"
        Const GetServoPositionName As String = "Ge"
        Const SetControlOutputs As String = "In"
        Const SetInterlockLogicRules As String = "Lr"
        Const GetInterlockLogicRules As String = "Lr"
        Const SetServoDutyChangeRate As String = "Ac"
        Const SetServoDutyCycle As String = "Sr"
        Const SetServoPositionDutyCycle As String = "Si"
        Const SetServoName As String = "Sn"
        Const SetServoPositionName As String = "Se"
        Const SetServoPosition As String = "Sb"
    End Structure

    Private clsFrmMain As frmMain
    ''' <summary>
    ''' These hold per-read state. The response is rebuilt only by a read that received bytes;
    ''' otherwise it keeps the previous reply.
    ''' </summary>
    Private intBytesInRxQueue As Integer = 0
    Private intBytesReceived As Integer = 0
    Private response As String = String.Empty

    ''' <summary>
    ''' Servo names indexed by servo number 0 to 7, filled by ReadDRAVIRIO from "Sg" replies. Entries
    ''' stay empty until a reply is parsed.
    ''' </summary>
    Private servoNames() As String = {String.Empty, String.Empty, String.Empty, String.Empty, _
                                      String.Empty, String.Empty, String.Empty, String.Empty}

    ''' <summary>
    ''' Position names indexed [servo, position], each 0 to 7, filled by ReadDRAVIRIO from "Ge" replies.
    ''' </summary>
    Private servoPositionNames(,) As String = {{String.Empty, String.Empty, String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty}, _
                                               {String.Empty, String.Empty, String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty}, _
                                               {String.Empty, String.Empty, String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty}, _
                                               {String.Empty, String.Empty, String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty}, _
                                               {String.Empty, String.Empty, String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty}, _
                                               {String.Empty, String.Empty, String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty}, _
                                               {String.Empty, String.Empty, String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty}, _
                                               {String.Empty, String.Empty, String.Empty, String.Empty, _
                                                String.Empty, String.Empty, String.Empty, String.Empty}}

    ''' <summary>
    ''' Returns data with decimalPlaces decimal places. Any value outside 0 to 3 gives four places, e.g.
    ''' FormatLength(3, 1.5) is "1.500" and FormatLength(9, 1.5) is "1.5000". The decimal separator
    ''' follows the current culture. If Format throws, the message is shown and Nothing is returned.
    ''' </summary>
    Private Function FormatLength(ByVal decimalPlaces As Integer, _
                                  ByVal data As Double) As String

        Try
            Dim str As String = String.Empty
            Select Case decimalPlaces
                Case 0
                    str = Format(data, "0")
                Case 1
                    str = Format(data, "0.0")
                Case 2
                    str = Format(data, "0.00")
                Case 3
                    str = Format(data, "0.000")

                Case 4
                    str = Format(data, "0.0000")
                Case Else
                    str = Format(data, "0.0000")
            End Select
            Return str
        Catch ex As Exception
            MsgBox("FormatLength:" & ex.Message & ControlChars.NewLine & _
                   ex.StackTrace)
        End Try
    End Function

    ''' <summary>
    ''' The "V?" reply is read and purged, but it matches no parse case, so nothing is stored.
    ''' </summary>
    Public Sub GetFirmwareVersion()
        Try
            Dim msg As String
            msg = "V?"

            Call SendDRAVIRIO(msg, True, "GET")
        Catch ex As Exception
            MsgBox("GetFirmwareVersion:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    Public Sub New(ByVal frm As frmMain)
        Try
            clsFrmMain = frm

        Catch ex As Exception
            MsgBox(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' For example, servo 2 sends "Ac 2". The reply goes through the "Ac" parse, which reads its
    ''' first five characters as a number; a shorter reply throws inside ReadDRAVIRIO, which shows
    ''' the message and skips the purges.
    ''' </summary>
    Public Sub GetServoDutyChangeRate(ByVal servo As Integer)
        Try
            Dim msg As String
            msg = "Ac " & servo

            Call SendDRAVIRIO(msg, True, "GET")
        Catch ex As Exception
            MsgBox("GetServoDutyChangeRate:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' "Sr" has no parse case, so the reply is only read and purged.
    ''' </summary>
    Public Sub GetServoDutyCycle(ByVal servo As Integer)
        Try
            Dim msg As String
            msg = "Sr " & servo

            Call SendDRAVIRIO(msg, True, "GET")
        Catch ex As Exception
            MsgBox("GetServoDutyCycle:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' SendDRAVIRIO reads and parses the reply before returning, so the cache read just after holds
    ''' this reply's name. If no bytes arrived, the earlier cached value is returned. A servo
    ''' outside 0 to 7 throws and returns "None".
    ''' </summary>
    Public Function GetServoName(ByVal servo As Integer) As String
        Try
            Dim msg As String
            msg = "Sg " & servo

            SendDRAVIRIO(msg, True, "GET", servo)
            Return servoNames(servo)
        Catch ex As Exception
            MsgBox("GetServoName:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
            Return "None"
        End Try
    End Function

    ''' <summary>
    ''' The "Si" parse records the index of every '.' and reads five characters starting one before
    ''' each. It needs exactly eight points, each with a character before it and three after, for
    ''' example "1.500"; any other reply throws inside ReadDRAVIRIO.
    ''' </summary>
    Public Sub GetServoPositionDutyCycle(ByVal servo As Integer)
        Try
            Dim msg As String
            msg = "Si " & servo

            Call SendDRAVIRIO(msg, True, "GET")
        Catch ex As Exception
            MsgBox("GetServoPositionDutyCycle:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' For example, servo 1 and position 4 send "Ge 1 4", and the parsed name is stored at [1, 4].
    ''' Indexes outside 0 to 7 throw only once the cache is touched, after the command has been
    ''' sent, and the function then returns "None".
    ''' </summary>
    Public Function GetServoPositionName(ByVal servo As Integer, ByVal position As Integer) As String
        Try
            Dim msg As String
            msg = "Ge " & servo & " " & position
            SendDRAVIRIO(msg, True, "GET", servo, position)
            Return servoPositionNames(servo, position)
        Catch ex As Exception
            MsgBox("GetServoPositionName:" & ex.Message & ControlChars.NewLine & _
                   ex.StackTrace)
            Return "None"
        End Try
    End Function

    ''' <summary>
    ''' Only what the queue holds at the moment of the call is read. Bytes of the reply that arrive
    ''' later are not parsed.
    ''' </summary>
    Public Sub ReadDRAVIRIO(ByVal command As String, ByVal gsMode As String, Optional ByVal index1 As Integer = 0, _
                        Optional ByVal index2 As Integer = 0)
        Try
            intBytesInRxQueue = Get_USB_Device_Queue_Status()
            intBytesReceived = Read_Data_Bytes(intBytesInRxQueue)
            If intBytesReceived > 0 Then
                response = String.Empty
                For i As Integer = 0 To intBytesReceived - 1
                    ' Chr maps each byte to the character with the same code; codes above 127
                    ' follow the current ANSI code page.
                    response &= Chr(FT_In_Buffer(i))
                Next
                ' The parse is chosen by the command sent, not by the reply. A code without a
                ' case, such as "Sr", "Sn" or "V?", leads straight to the purges.
                Select Case command.Substring(0, 2)
                    Case "Ac"
                        Dim dutyChangeRate As Double
                        dutyChangeRate = CDbl(response.Substring(0, 5))
                    Case "Si"
                        Dim decimal_pos(7) As Integer
                        Dim tempNumber As Double = 0.0
                        Dim count As Integer = -1
                        For k As Integer = 0 To response.Length - 1
                            If response.Substring(k, 1) = "." Then
                                count += 1
                                decimal_pos(count) = k
                            End If
                        Next
                        Dim j As Integer = 0
                        For j = 0 To 7
                            tempNumber = CDbl(response.Substring(decimal_pos(j) - 1, 5))
                        Next
                    Case "Sg"
                        ' The reply is trimmed and its last three characters dropped. For example,
                        ' a trimmed "ABCDEFG" becomes "ABCD", and a trimmed reply of three
                        ' characters or fewer stores an empty name.
                        Dim temp As String = response.Trim()
                        If (temp.Length > 3) Then
                            temp = temp.Substring(0, temp.Length - 3)
                        Else
                            temp = String.Empty
                        End If
                        servoNames(index1) = temp
                    Case "Ge"
                        Dim temp As String = response.Trim()
                        If (temp.Length > 3) Then
                            temp = temp.Substring(0, temp.Length - 3)
                        Else
                            temp = String.Empty
                        End If
                        ' The same trimming rule applies, and the result is stored at [servo,
                        ' position] as passed down by GetServoPositionName.
                        servoPositionNames(index1, index2) = temp
                End Select
            End If
            ' Both device buffers are cleared after every read, including reads that received
            ' nothing, so that bytes from this exchange are cleared before the next command. The
            ' purges are skipped when a parse throws.
            Call Purge_USB_Device_In()
            Call Purge_USB_Device_Out()
        Catch ex As Exception
            MsgBox("ReadDRAVIRIO:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' This is rebuilt by each SendDRAVIRIO call and holds the bytes of the last command sent.
    ''' </summary>
    Public CommandBuffer() As Byte

    Public Sub SendDRAVIRIO(ByVal command As String, ByVal isReadCommand As Boolean, ByVal gsMode As String, _
                        Optional ByVal index1 As Integer = 0, Optional ByVal index2 As Integer = 0)
        Try
            ' ReDim takes the command length as the upper bound, which gives one element more than
            ' there are characters. For example, "Sg 3" (4 characters) gives 5 bytes: 'S', 'g', '
            ' ', '3' and a final 0.
            ReDim CommandBuffer(command.Length)
            For i As Integer = 0 To CommandBuffer.Length - 2
                ' A character whose Asc code is above 255, such as one in a name, makes CByte
                ' throw; the catch reports it before anything is written.
                CommandBuffer(i) = CByte(Asc(command.Substring(i, 1)))
            Next
            CommandBuffer(CommandBuffer.Length - 1) = 0
            FT_Out_Buffer = CommandBuffer
            ' The write count is the whole array, so the zero terminator is sent too.
            Call Write_Data_Bytes(CommandBuffer.Length)

            If isReadCommand Then
                ' Fixed 100 ms wait for the reply. Bytes still in transit afterwards are removed
                ' by the purge in ReadDRAVIRIO.
                Thread.Sleep(100)
                Call ReadDRAVIRIO(command, gsMode, index1, index2)
            End If
        Catch ex As Exception
            MsgBox("SendDRAVIRIOCommand:(" & command.Substring(0, 2) & ")" & ex.Message & ControlChars.NewLine & _
                   ex.StackTrace)
        End Try
    End Sub

    Public Sub SetServoDutyChangeRate(ByVal servo As Integer, ByVal dutyChangeRate As Double)
        Try
            Dim msg As String
            ' e.g. servo 2 and rate 0.5 give "Ac 2 0.500". The reply then passes through the "Ac"
            ' parse in ReadDRAVIRIO.
            msg = "Ac " & servo & " " & FormatLength(3, dutyChangeRate)

            Call SendDRAVIRIO(msg, True, "SET")
        Catch ex As Exception
            MsgBox("SetServoDutyChangeRate:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' For example, servo 0 and 75 give "Sr 0 75.000". The reply is read and purged without being
    ''' parsed.
    ''' </summary>
    Public Sub SetServoDutyCycle(ByVal servo As Integer, ByVal dutyCycle As Double)
        Try
            Dim msg As String
            msg = "Sr " & servo & " " & FormatLength(3, dutyCycle)

            Call SendDRAVIRIO(msg, True, "SET")
        Catch ex As Exception
            MsgBox("SetServoDutyCycle:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The name follows the servo number after one space and is sent unchanged, spaces included.
    ''' The servoNames cache is not updated here; it changes only on a later GetServoName.
    ''' </summary>
    Public Sub SetServoName(ByVal servo As Integer, ByVal name As String)
        Try
            Dim msg As String
            msg = "Sn " & servo & " " & name

            Call SendDRAVIRIO(msg, True, "SET")
        Catch ex As Exception
            MsgBox("SetServoName:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' For example, servo 1 and position 3 give "Sb 1 3". No parse case matches "Sb", so the reply
    ''' is only purged.
    ''' </summary>
    Public Sub SetServoPosition(ByVal servo As Integer, ByVal position As Integer)
        Try
            Dim msg As String
            msg = "Sb " & servo & " " & position

            Call SendDRAVIRIO(msg, True, "SET")
        Catch ex As Exception
            MsgBox("SetServoPosition:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The default -1 sends only servo and position, which is the get form of "Si", so an explicit
    ''' duty cycle of -1.0 cannot be sent. Either way the reply passes through the "Si" parse.
    ''' </summary>
    Public Sub SetServoPositionDutyCycle(ByVal servo As Integer, ByVal position As Integer, _
                                         Optional ByVal dutyCycle As Double = -1.0)
        Try
            Dim msg As String = String.Empty
            If dutyCycle = -1 Then
                msg = "Si " & servo & " " & position
            Else
                msg = "Si " & servo & " " & position & " " & FormatLength(3, dutyCycle)
            End If

            Call SendDRAVIRIO(msg, True, "SET")
        Catch ex As Exception
            MsgBox("SetServoPositionDutyCycle:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' As with SetServoName, the name is sent after a space, and servoPositionNames changes only on
    ''' a later GetServoPositionName.
    ''' </summary>
    Public Sub SetServoPositionName(ByVal servo As Integer, ByVal position As Integer, ByVal name As String)
        Try
            Dim msg As String = "Se " & servo & " " & position & " " & name

            Call SendDRAVIRIO(msg, True, "SET")
        Catch ex As Exception
            MsgBox("SetServoPositionName:" & ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
    End Sub
End Class
