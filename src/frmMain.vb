' Runs the main window for a USB servo controller with eight servos, each driven either by a list
' of named positions or by a duty-cycle scroll bar. Load opens, resets and purges the device,
' reads servo and position names from it, and picks the control each servo shows. It then loads
' saved configurations from an XML file and only after that sets blnReady, which the public update
' methods check before acting. Combo selections go to SetServoPosition, scroll-bar drags go to
' SetServoDutyCycle, and choosing a saved configuration sets every servo's combo in turn.
' Configurations are rewritten to the file after the configuration dialog closes, and closing the
' form stops command-line listening and closes the device.
Option Explicit On

Imports System.IO
Imports System.Xml
Imports System.Text

''' <summary>
''' Most servo data sits in Shared fields, so the program has one copy however many frmMain
''' instances exist; the controller object belongs to each instance and is built with this form.
''' </summary>
Public Class frmMain

#Region " Class Level Declarations "

    ''' <summary>
    ''' Sizes the shared arrays and the attribute loop when writing configurations, but the
    ''' per-servo code in load and in the handlers names servos 0 to 7 directly, so that code does
    ''' not follow this value.
    ''' </summary>
    Public Shared numServos As Integer = 8
    ''' <summary>
    ''' Sizes the second dimension of servoPositionNames; load asks the controller for position
    ''' indexes 0 to 7 directly.
    ''' </summary>
    Public Shared numServoPositions As Integer = 8
    ''' <summary>
    ''' Default names. Load replaces an entry only when the controller returns a non-empty name, and
    ''' later compares each entry with its default to decide whether the servo gets a combo box or a
    ''' scroll bar. A controller name equal to the default, such as "Servo 3", counts as no name.
    ''' </summary>
    Public Shared servoNames() As String = {"Servo 0", "Servo 1", "Servo 2", "Servo 3", "Servo 4", "Servo 5", "Servo 6", "Servo 7"}
    ''' <summary>
    ''' Indexed (servo, position). Load fills entries only up to the first empty position name for
    ''' each servo; later entries stay Nothing.
    ''' </summary>
    Public Shared servoPositionNames(numServos - 1, numServoPositions - 1) As String
    ''' <summary>
    ''' Count of named positions found for each servo at load, equal to that servo's combo item
    ''' count. Load adds to these counts rather than resetting them first.
    ''' </summary>
    Public Shared servoPositionNumber() As Integer = {0, 0, 0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Set to True only as the last step before queued command-line arguments are processed.
    ''' updateServo, updateServoMotorPosition and updateServoConfiguration do nothing while it is
    ''' False, and that includes every run where a device step in load failed.
    ''' </summary>
    Private blnReady As Boolean = False
    Private buttonGradientColor1 As Color = Color.White
    Private buttonGradientColor2 As Color = Color.LightGray
    ''' <summary>
    ''' Created by the field initializers before load runs, and given this form. Every device call
    ''' in this file goes through it, and each result is checked through its FT_Status.
    ''' </summary>
    Dim clsDRAVIRIOController As New clsDRAVIRIO(Me)
    Dim clsCmdLine As New clsCmdLineInterfaceController
    ''' <summary>
    ''' Upper duty-cycle limit in controller units: 249 / 1000 = 0.249, so the scroll bars get
    ''' Maximum 249. This initializer can use servoDutyCycleScale, declared below, because that is a
    ''' constant.
    ''' </summary>
    Private servoDutyCycleMax As Double = 249.0 / servoDutyCycleScale
    Private servoDutyCycleMin As Double = 0.0
    ''' <summary>
    ''' Scroll-bar values are integers in thousandths of the duty cycle. A value of 125 means 0.125,
    ''' is shown as "0.125" and is sent to SetServoDutyCycle as 0.125.
    ''' </summary>
    Private Const servoDutyCycleScale As Double = 1000
    ''' <summary>
    ''' Number of configuration rows; the configuration combo holds "None" plus at most this many
    ''' names.
    ''' </summary>
    Public Shared numServoConfigurations As Integer = 8
    Public Shared servoConfig As servoConfigurations
    ''' <summary>
    ''' Row k of servoPositions holds one combo index per servo for the configuration named
    ''' configurationNames(k). Both arrays are Nothing until load sizes them with ReDim, so nothing
    ''' may read them before that.
    ''' </summary>
    Public Structure servoConfigurations
        Dim configurationNames() As String
        Dim servoPositions(,) As Integer
    End Structure
    ''' <summary>
    ''' Load creates this folder when it is missing, so the later XML write has a directory to write
    ''' into.
    ''' </summary>
    Private servoConfigFilePath As String = "C:\ProgramData\Garvodor Fluorescence Microscopy\Prairie View\DRAVIRIO Controller"
    ''' <summary>
    ''' Read once at load if present, and overwritten in full after every run of the configuration
    ''' dialog.
    ''' </summary>
    Private servoConfigFile As String = servoConfigFilePath & "\Servo Configurations.xml"

#End Region 'Class Level Declarations


#Region " Form Methods "

    ''' <summary>
    ''' The device close is attempted whether or not load got the device open. A failed close or any
    ''' exception is only reported, and the form still closes.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Shared call on the class, not on the clsCmdLine instance; it runs before the device
            ' is closed.
            clsCmdLineInterfaceController.StopListeningForCommandLineArguments()
            ' Disconnect the DRAVIRIO controller
            clsDRAVIRIOController.Close_USB_Device()
            If clsDRAVIRIOController.FT_Status = FTDIchip.FT_STATUS.FT_OK Then
                ' controller disconnected
            Else
                MsgBox("Disconnecting from DRAVIRIO controller has failed!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the four device steps below is checked through FT_Status. A failure shows a message
    ''' and leaves load at once, so names, lists and saved configurations are not loaded and
    ''' blnReady stays False. Any exception is shown with its stack trace and likewise leaves
    ''' blnReady False.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Pass instance of this form to other classes that need it
            clsFrmComm.FrmMain = Me

            ' Reused by each list-building loop below. It turns False at the first empty name, so
            ' any names after a gap are skipped.
            Dim blnCompleteList As Boolean = True

            ' Connect the DRAVIRIO controller
            clsDRAVIRIOController.Open_USB_Device_By_Description("DRAVIRIO_0")
            If clsDRAVIRIOController.FT_Status = FTDIchip.FT_STATUS.FT_OK Then
                ' controller connected
            Else
                MsgBox("Connection with DRAVIRIO controller has failed!")
                Exit Sub
            End If
            ' Reset the DRAVIRIO controller
            clsDRAVIRIOController.Reset_USB_Device()
            If clsDRAVIRIOController.FT_Status = FTDIchip.FT_STATUS.FT_OK Then
                ' controller reset OK
            Else
                MsgBox("Reset of DRAVIRIO controller has failed!")
                Exit Sub
            End If
            ' Purge the input buffer
            clsDRAVIRIOController.Purge_USB_Device_In()
            If clsDRAVIRIOController.FT_Status = FTDIchip.FT_STATUS.FT_OK Then
                ' input buffer purged
            Else
                MsgBox("Input purge of DRAVIRIO controller has failed!")
                Exit Sub
            End If
            ' Purge the output buffer
            clsDRAVIRIOController.Purge_USB_Device_Out()
            If clsDRAVIRIOController.FT_Status = FTDIchip.FT_STATUS.FT_OK Then
                ' output buffer purged
            Else
                MsgBox("Output purge DRAVIRIO controller has failed!")
                Exit Sub
            End If
            If System.IO.Directory.Exists(servoConfigFilePath) = False Then
                System.IO.Directory.CreateDirectory(servoConfigFilePath)
            End If
            ' ReDim allocates fresh arrays here, so any configurations already in memory are
            ' dropped. Rows the file does not fill keep Nothing names and zero positions.
            ReDim servoConfig.configurationNames(numServoConfigurations - 1)
            ReDim servoConfig.servoPositions(numServoConfigurations - 1, numServos - 1)
            ' With no file yet, every configuration row stays empty and the configuration combo
            ' shows only "None".
            If System.IO.File.Exists(servoConfigFile) Then
                readServoConfigurations()
            End If

            ' Update label names
            Dim servoName As String
            ' Each label shows the controller's name after a fixed prefix, so an empty name leaves
            ' "Servo 0: ". Only a non-empty name replaces the default in servoNames, which the
            ' visibility checks further down rely on.
            servoName = clsDRAVIRIOController.GetServoName(0)
            lblServo0.Text = "Servo 0: " & servoName
            If servoName.Length > 0 Then
                servoNames(0) = servoName
            End If
            servoName = clsDRAVIRIOController.GetServoName(1)
            lblServo1.Text = "Servo 1: " & servoName
            If servoName.Length > 0 Then
                servoNames(1) = servoName
            End If
            servoName = clsDRAVIRIOController.GetServoName(2)
            lblServo2.Text = "Servo 2: " & servoName
            If servoName.Length > 0 Then
                servoNames(2) = servoName
            End If
            servoName = clsDRAVIRIOController.GetServoName(3)
            lblServo3.Text = "Servo 3: " & servoName
            If servoName.Length > 0 Then
                servoNames(3) = servoName
            End If
            servoName = clsDRAVIRIOController.GetServoName(4)
            lblServo4.Text = "Servo 4: " & servoName
            If servoName.Length > 0 Then
                servoNames(4) = servoName
            End If
            servoName = clsDRAVIRIOController.GetServoName(5)
            lblServo5.Text = "Servo 5: " & servoName
            If servoName.Length > 0 Then
                servoNames(5) = servoName
            End If
            servoName = clsDRAVIRIOController.GetServoName(6)
            lblServo6.Text = "Servo 6: " & servoName
            If servoName.Length > 0 Then
                servoNames(6) = servoName
            End If
            servoName = clsDRAVIRIOController.GetServoName(7)
            lblServo7.Text = "Servo 7: " & servoName
            If servoName.Length > 0 Then
                servoNames(7) = servoName
            End If

            ' Forces an immediate repaint so the new label text shows while the position-name
            ' queries below run.
            Refresh()


            ' Update location names for servo 0
            blnCompleteList = True
            ' Position names are taken in index order up to the first empty one. For names "A",
            ' "B", "", "D" the combo gets A and B, servoPositionNames(0, 0) and (0, 1) are set,
            ' and servoPositionNumber(0) grows by 2; "D" is never used. The controller is still
            ' queried for all eight indexes.
            cboServo0.Items.Clear()
            For i As Integer = 0 To 7
                Dim servoPositionName As String = clsDRAVIRIOController.GetServoPositionName(0, i)
                If blnCompleteList Then
                    If servoPositionName.Length > 0 Then
                        cboServo0.Items.Add(servoPositionName)
                        servoPositionNames(0, i) = servoPositionName
                        servoPositionNumber(0) += 1
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServo0.Refresh()
            ' A servo with no named positions gets a disabled label and combo here. The label is
            ' enabled again below if the servo has a controller name.
            If cboServo0.Items.Count = 0 Then
                lblServo0.Enabled = False
                cboServo0.Enabled = False
            End If

            ' Update location names for servo 1
            blnCompleteList = True
            cboServo1.Items.Clear()
            For i As Integer = 0 To 7
                Dim servoPositionName As String = clsDRAVIRIOController.GetServoPositionName(1, i)
                If blnCompleteList Then
                    If servoPositionName.Length > 0 Then
                        cboServo1.Items.Add(servoPositionName)
                        servoPositionNames(1, i) = servoPositionName
                        servoPositionNumber(1) += 1
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServo1.Refresh()
            If cboServo1.Items.Count = 0 Then
                lblServo1.Enabled = False
                cboServo1.Enabled = False
            End If


            ' Update location names for servo 2
            blnCompleteList = True
            cboServo2.Items.Clear()
            For i As Integer = 0 To 7
                Dim servoPositionName As String = clsDRAVIRIOController.GetServoPositionName(2, i)
                If blnCompleteList Then
                    If servoPositionName.Length > 0 Then
                        cboServo2.Items.Add(servoPositionName)
                        servoPositionNames(2, i) = servoPositionName
                        servoPositionNumber(2) += 1
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServo2.Refresh()
            If cboServo2.Items.Count = 0 Then
                lblServo2.Enabled = False
                cboServo2.Enabled = False
            End If

            ' Update location names for servo 3
            blnCompleteList = True
            cboServo3.Items.Clear()
            For i As Integer = 0 To 7
                Dim servoPositionName As String = clsDRAVIRIOController.GetServoPositionName(3, i)
                If blnCompleteList Then
                    If servoPositionName.Length > 0 Then
                        cboServo3.Items.Add(servoPositionName)
                        servoPositionNames(3, i) = servoPositionName
                        servoPositionNumber(3) += 1
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServo3.Refresh()
            If cboServo3.Items.Count = 0 Then
                lblServo3.Enabled = False
                cboServo3.Enabled = False
            End If

            ' Update location names for servo 4
            blnCompleteList = True
            cboServo4.Items.Clear()
            For i As Integer = 0 To 7
                Dim servoPositionName As String = clsDRAVIRIOController.GetServoPositionName(4, i)
                If blnCompleteList Then
                    If servoPositionName.Length > 0 Then
                        cboServo4.Items.Add(servoPositionName)
                        servoPositionNames(4, i) = servoPositionName
                        servoPositionNumber(4) += 1
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServo4.Refresh()
            If cboServo4.Items.Count = 0 Then
                lblServo4.Enabled = False
                cboServo4.Enabled = False
            End If

            ' Update location names for servo 5
            blnCompleteList = True
            cboServo5.Items.Clear()
            For i As Integer = 0 To 7
                Dim servoPositionName As String = clsDRAVIRIOController.GetServoPositionName(5, i)
                If blnCompleteList Then
                    If servoPositionName.Length > 0 Then
                        cboServo5.Items.Add(servoPositionName)
                        servoPositionNames(5, i) = servoPositionName
                        servoPositionNumber(5) += 1
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServo5.Refresh()
            If cboServo5.Items.Count = 0 Then
                lblServo5.Enabled = False
                cboServo5.Enabled = False
            End If

            ' Update location names for servo 6
            blnCompleteList = True
            cboServo6.Items.Clear()
            For i As Integer = 0 To 7
                Dim servoPositionName As String = clsDRAVIRIOController.GetServoPositionName(6, i)
                If blnCompleteList Then
                    If servoPositionName.Length > 0 Then
                        cboServo6.Items.Add(servoPositionName)
                        servoPositionNames(6, i) = servoPositionName
                        servoPositionNumber(6) += 1
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServo6.Refresh()
            If cboServo6.Items.Count = 0 Then
                lblServo6.Enabled = False
                cboServo6.Enabled = False
            End If

            ' Update location names for servo 7
            blnCompleteList = True
            cboServo7.Items.Clear()
            For i As Integer = 0 To 7
                Dim servoPositionName As String = clsDRAVIRIOController.GetServoPositionName(7, i)
                If blnCompleteList Then
                    If servoPositionName.Length > 0 Then
                        cboServo7.Items.Add(servoPositionName)
                        servoPositionNames(7, i) = servoPositionName
                        servoPositionNumber(7) += 1
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServo7.Refresh()
            If cboServo7.Items.Count = 0 Then
                lblServo7.Enabled = False
                cboServo7.Enabled = False
            End If

            ' Selecting index 0 raises SelectedIndexChanged, whose handler calls
            ' SetServoPosition(n, 0), so every servo with named positions is moved to its first
            ' position during load. The handlers do not check blnReady, so this happens before it
            ' is set.
            If cboServo0.Items.Count > 0 Then
                cboServo0.SelectedIndex = 0
            End If
            If cboServo1.Items.Count > 0 Then
                cboServo1.SelectedIndex = 0
            End If
            If cboServo2.Items.Count > 0 Then
                cboServo2.SelectedIndex = 0
            End If
            If cboServo3.Items.Count > 0 Then
                cboServo3.SelectedIndex = 0
            End If
            If cboServo4.Items.Count > 0 Then
                cboServo4.SelectedIndex = 0
            End If
            If cboServo5.Items.Count > 0 Then
                cboServo5.SelectedIndex = 0
            End If
            If cboServo6.Items.Count > 0 Then
                cboServo6.SelectedIndex = 0
            End If
            If cboServo7.Items.Count > 0 Then
                cboServo7.SelectedIndex = 0
            End If

            ' Index 0 is always "None" and configuration k appears at index k + 1, which the
            ' configuration handlers rely on when they subtract 1.
            cboServoConfigurations.Items.Clear()
            cboServoConfigurations.Items.Add("None")
            blnCompleteList = True
            ' Stops at the first Nothing or empty name, like the position lists, so a named row
            ' after a gap is not listed.
            For i As Integer = 0 To numServoConfigurations - 1
                If blnCompleteList Then
                    If servoConfig.configurationNames(i) IsNot Nothing Then
                        If servoConfig.configurationNames(i).Length > 0 Then
                            cboServoConfigurations.Items.Add(servoConfig.configurationNames(i))
                        Else
                            blnCompleteList = False
                        End If
                    Else
                        blnCompleteList = False
                    End If
                End If
            Next i
            cboServoConfigurations.Refresh()
            ' Selecting "None" raises the handler, which changes nothing for index 0, so load
            ' never applies a saved configuration.
            cboServoConfigurations.SelectedIndex = 0

            ' Min 0 × 1000 = 0 and max 0.249 × 1000 = 249; the Double results go into the Integer
            ' properties by implicit conversion.
            hsbServo0.Minimum = servoDutyCycleMin * servoDutyCycleScale
            hsbServo0.Maximum = servoDutyCycleMax * servoDutyCycleScale
            hsbServo1.Minimum = servoDutyCycleMin * servoDutyCycleScale
            hsbServo1.Maximum = servoDutyCycleMax * servoDutyCycleScale
            hsbServo2.Minimum = servoDutyCycleMin * servoDutyCycleScale
            hsbServo2.Maximum = servoDutyCycleMax * servoDutyCycleScale
            hsbServo3.Minimum = servoDutyCycleMin * servoDutyCycleScale
            hsbServo3.Maximum = servoDutyCycleMax * servoDutyCycleScale
            hsbServo4.Minimum = servoDutyCycleMin * servoDutyCycleScale
            hsbServo4.Maximum = servoDutyCycleMax * servoDutyCycleScale
            hsbServo5.Minimum = servoDutyCycleMin * servoDutyCycleScale
            hsbServo5.Maximum = servoDutyCycleMax * servoDutyCycleScale
            hsbServo6.Minimum = servoDutyCycleMin * servoDutyCycleScale
            hsbServo6.Maximum = servoDutyCycleMax * servoDutyCycleScale
            hsbServo7.Minimum = servoDutyCycleMin * servoDutyCycleScale
            hsbServo7.Maximum = servoDutyCycleMax * servoDutyCycleScale

            ' Each servo has three outcomes. A servo named by the controller that has positions
            ' shows only its combo. A named servo without positions shows only the scroll bar and
            ' text box, gets its label re-enabled and is driven to the minimum duty cycle. A servo
            ' without a controller name shows only the combo, which is disabled when empty, so
            ' that servo has no active control.
            If servoNames(0) <> "Servo 0" Then
                If cboServo0.Items.Count > 0 Then
                    hsbServo0.Visible = False
                    txtServo0.Visible = False
                Else
                    cboServo0.Visible = False
                    lblServo0.Enabled = True
                    ' With servoDutyCycleMin at 0, the scroll bar value, the duty cycle sent and
                    ' the text "0.000" all agree.
                    hsbServo0.Value = servoDutyCycleMin
                    clsDRAVIRIOController.SetServoDutyCycle(0, servoDutyCycleMin / servoDutyCycleScale)
                    txtServo0.Text = Format(servoDutyCycleMin / servoDutyCycleScale, "0.000")
                End If
            Else
                hsbServo0.Visible = False
                txtServo0.Visible = False
            End If

            If servoNames(1) <> "Servo 1" Then
                If cboServo1.Items.Count > 0 Then
                    hsbServo1.Visible = False
                    txtServo1.Visible = False
                Else
                    cboServo1.Visible = False
                    lblServo1.Enabled = True
                    hsbServo1.Value = servoDutyCycleMin
                    clsDRAVIRIOController.SetServoDutyCycle(1, servoDutyCycleMin / servoDutyCycleScale)
                    txtServo1.Text = Format(servoDutyCycleMin / servoDutyCycleScale, "0.000")
                End If
            Else
                hsbServo1.Visible = False
                txtServo1.Visible = False
            End If

            If servoNames(2) <> "Servo 2" Then
                If cboServo2.Items.Count > 0 Then
                    hsbServo2.Visible = False
                    txtServo2.Visible = False
                Else
                    cboServo2.Visible = False
                    lblServo2.Enabled = True
                    hsbServo2.Value = servoDutyCycleMin
                    clsDRAVIRIOController.SetServoDutyCycle(2, servoDutyCycleMin / servoDutyCycleScale)
                    txtServo2.Text = Format(servoDutyCycleMin / servoDutyCycleScale, "0.000")
                End If
            Else
                hsbServo2.Visible = False
                txtServo2.Visible = False
            End If

            If servoNames(3) <> "Servo 3" Then
                If cboServo3.Items.Count > 0 Then
                    hsbServo3.Visible = False
                    txtServo3.Visible = False
                Else
                    cboServo3.Visible = False
                    lblServo3.Enabled = True
                    hsbServo3.Value = servoDutyCycleMin
                    clsDRAVIRIOController.SetServoDutyCycle(3, servoDutyCycleMin / servoDutyCycleScale)
                    txtServo3.Text = Format(servoDutyCycleMin / servoDutyCycleScale, "0.000")
                End If
            Else
                hsbServo3.Visible = False
                txtServo3.Visible = False
            End If

            If servoNames(4) <> "Servo 4" Then
                If cboServo4.Items.Count > 0 Then
                    hsbServo4.Visible = False
                    txtServo4.Visible = False
                Else
                    cboServo4.Visible = False
                    lblServo4.Enabled = True
                    hsbServo4.Value = servoDutyCycleMin
                    clsDRAVIRIOController.SetServoDutyCycle(4, servoDutyCycleMin / servoDutyCycleScale)
                    txtServo4.Text = Format(servoDutyCycleMin / servoDutyCycleScale, "0.000")
                End If
            Else
                hsbServo4.Visible = False
                txtServo4.Visible = False
            End If

            If servoNames(5) <> "Servo 5" Then
                If cboServo5.Items.Count > 0 Then
                    hsbServo5.Visible = False
                    txtServo5.Visible = False
                Else
                    cboServo5.Visible = False
                    lblServo5.Enabled = True
                    hsbServo5.Value = servoDutyCycleMin
                    clsDRAVIRIOController.SetServoDutyCycle(5, servoDutyCycleMin / servoDutyCycleScale)
                    txtServo5.Text = Format(servoDutyCycleMin / servoDutyCycleScale, "0.000")
                End If
            Else
                hsbServo5.Visible = False
                txtServo5.Visible = False
            End If

            If servoNames(6) <> "Servo 6" Then
                If cboServo6.Items.Count > 0 Then
                    hsbServo6.Visible = False
                    txtServo6.Visible = False
                Else
                    cboServo6.Visible = False
                    lblServo6.Enabled = True
                    hsbServo6.Value = servoDutyCycleMin
                    clsDRAVIRIOController.SetServoDutyCycle(6, servoDutyCycleMin / servoDutyCycleScale)
                    txtServo6.Text = Format(servoDutyCycleMin / servoDutyCycleScale, "0.000")
                End If
            Else
                hsbServo6.Visible = False
                txtServo6.Visible = False
            End If

            If servoNames(7) <> "Servo 7" Then
                If cboServo7.Items.Count > 0 Then
                    hsbServo7.Visible = False
                    txtServo7.Visible = False
                Else
                    cboServo7.Visible = False
                    lblServo7.Enabled = True
                    hsbServo7.Value = servoDutyCycleMin
                    clsDRAVIRIOController.SetServoDutyCycle(7, servoDutyCycleMin / servoDutyCycleScale)
                    txtServo7.Text = Format(servoDutyCycleMin / servoDutyCycleScale, "0.000")
                End If
            Else
                hsbServo7.Visible = False
                txtServo7.Visible = False
            End If

            Refresh()

            ' Set before the queued arguments are processed, because the update methods that act
            ' on servos return at once while this is False.
            blnReady = True
            AvertControlFocus()

            clsCmdLineInterfaceController.ProcessQueueCommandLineArguments()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

#End Region 'Form Methods


#Region " Control Methods "

    ''' <summary>
    ''' Selects the configuration whose name matches config, ignoring case; combo index i holds
    ''' configuration i - 1, and names after the list's end are not matched. If several names match,
    ''' the last one wins. Calls before load completes are ignored.
    ''' </summary>
    Public Sub updateServoConfiguration(ByVal config As String)
        If blnReady Then
            ' With three named configurations the combo holds four items, so only i = 1 to 3 are
            ' compared, and configurationNames(i - 1) is read only for rows that are in the list.
            For i As Integer = 1 To numServoConfigurations
                ' config must not be Nothing, because config.ToUpper would throw. Setting
                ' SelectedIndex raises cboServoConfigurations_SelectedIndexChanged, which moves
                ' the servos.
                If i < cboServoConfigurations.Items.Count AndAlso config.ToUpper = UCase(servoConfig.configurationNames(i - 1)) Then
                    cboServoConfigurations.SelectedIndex = i
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Selects a named position by its combo index. The call does nothing before blnReady, for a
    ''' servo outside 0 to 7, or for a position not less than the item count: with three items,
    ''' position 3 is ignored and 1 selects the second name. Setting SelectedIndex raises the
    ''' combo's handler, which sends SetServoPosition, so this moves the servo.
    ''' </summary>
    Public Sub updateServo(ByVal servo As Integer, ByVal position As Integer)
        If blnReady Then
            ' update combo box location
            Select Case servo
                Case 0
                    If position < cboServo0.Items.Count Then
                        cboServo0.SelectedIndex = position
                    End If
                Case 1
                    If position < cboServo1.Items.Count Then
                        cboServo1.SelectedIndex = position
                    End If
                Case 2
                    If position < cboServo2.Items.Count Then
                        cboServo2.SelectedIndex = position
                    End If
                Case 3
                    If position < cboServo3.Items.Count Then
                        cboServo3.SelectedIndex = position
                    End If
                Case 4
                    If position < cboServo4.Items.Count Then
                        cboServo4.SelectedIndex = position
                    End If
                Case 5
                    If position < cboServo5.Items.Count Then
                        cboServo5.SelectedIndex = position
                    End If
                Case 6
                    If position < cboServo6.Items.Count Then
                        cboServo6.SelectedIndex = position
                    End If
                Case 7
                    If position < cboServo7.Items.Count Then
                        cboServo7.SelectedIndex = position
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' position is in duty-cycle units and is clamped to 0 .. 0.249 before scaling, so 0.1 becomes
    ''' 100, 0.3 becomes 249 and -0.5 becomes 0. The scroll bar, text box and controller are all
    ''' set, whether or not that servo's scroll bar is visible. A servo outside 0 to 7 changes
    ''' nothing.
    ''' </summary>
    Public Sub updateServoMotorPosition(ByVal servo As Integer, ByVal position As Double)
        Dim newPosition As Double = 0
        If blnReady Then
            ' update trackbar and text box position; update controller with new position
            If position < servoDutyCycleMin Then
                newPosition = servoDutyCycleMin * servoDutyCycleScale
            ElseIf position > servoDutyCycleMax Then
                newPosition = servoDutyCycleMax * servoDutyCycleScale
            Else
                ' Assigning this Double to the Integer Value property rounds it, so 0.1234 gives a
                ' scroll bar value of 123, while the text box and controller receive 123.4 / 1000
                ' = 0.1234 unrounded.
                newPosition = position * servoDutyCycleScale
            End If
            Select Case servo
                Case 0
                    hsbServo0.Value = newPosition
                    ' The text uses default number formatting rather than "0.000", so 0.1 shows as
                    ' "0.1".
                    txtServo0.Text = newPosition / servoDutyCycleScale
                    clsDRAVIRIOController.SetServoDutyCycle(0, newPosition / servoDutyCycleScale)
                Case 1
                    hsbServo1.Value = newPosition
                    txtServo1.Text = newPosition / servoDutyCycleScale
                    clsDRAVIRIOController.SetServoDutyCycle(1, newPosition / servoDutyCycleScale)
                Case 2
                    hsbServo2.Value = newPosition
                    txtServo2.Text = newPosition / servoDutyCycleScale
                    clsDRAVIRIOController.SetServoDutyCycle(2, newPosition / servoDutyCycleScale)
                Case 3
                    hsbServo3.Value = newPosition
                    txtServo3.Text = newPosition / servoDutyCycleScale
                    clsDRAVIRIOController.SetServoDutyCycle(3, newPosition / servoDutyCycleScale)
                Case 4
                    hsbServo4.Value = newPosition
                    txtServo4.Text = newPosition / servoDutyCycleScale
                    clsDRAVIRIOController.SetServoDutyCycle(4, newPosition / servoDutyCycleScale)
                Case 5
                    hsbServo5.Value = newPosition
                    txtServo5.Text = newPosition / servoDutyCycleScale
                    clsDRAVIRIOController.SetServoDutyCycle(5, newPosition / servoDutyCycleScale)
                Case 6
                    hsbServo6.Value = newPosition
                    txtServo6.Text = newPosition / servoDutyCycleScale
                    clsDRAVIRIOController.SetServoDutyCycle(6, newPosition / servoDutyCycleScale)
                Case 7
                    hsbServo7.Value = newPosition
                    txtServo7.Text = newPosition / servoDutyCycleScale
                    clsDRAVIRIOController.SetServoDutyCycle(7, newPosition / servoDutyCycleScale)

            End Select
        End If
    End Sub

#Region " Combo Boxes "

    ''' <summary>
    ''' Raised by user choices and by every programmatic SelectedIndex change in this file, so each
    ''' change reaches the controller. It does not check blnReady.
    ''' </summary>
    Private Sub cboServo0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServo0.SelectedIndexChanged
        clsDRAVIRIOController.SetServoPosition(0, cboServo0.SelectedIndex)
        AvertControlFocus()
    End Sub
    Private Sub cboServo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServo1.SelectedIndexChanged
        clsDRAVIRIOController.SetServoPosition(1, cboServo1.SelectedIndex)
        AvertControlFocus()
    End Sub
    Private Sub cboServo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServo2.SelectedIndexChanged
        clsDRAVIRIOController.SetServoPosition(2, cboServo2.SelectedIndex)
        AvertControlFocus()
    End Sub
    Private Sub cboServo3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServo3.SelectedIndexChanged
        clsDRAVIRIOController.SetServoPosition(3, cboServo3.SelectedIndex)
        AvertControlFocus()
    End Sub
    Private Sub cboServo4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServo4.SelectedIndexChanged
        clsDRAVIRIOController.SetServoPosition(4, cboServo4.SelectedIndex)
        AvertControlFocus()
    End Sub
    Private Sub cboServo5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServo5.SelectedIndexChanged
        clsDRAVIRIOController.SetServoPosition(5, cboServo5.SelectedIndex)
        AvertControlFocus()
    End Sub
    Private Sub cboServo6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServo6.SelectedIndexChanged
        clsDRAVIRIOController.SetServoPosition(6, cboServo6.SelectedIndex)
        AvertControlFocus()
    End Sub
    Private Sub cboServo7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServo7.SelectedIndexChanged
        clsDRAVIRIOController.SetServoPosition(7, cboServo7.SelectedIndex)
        AvertControlFocus()
    End Sub

    ''' <summary>
    ''' Unlike updateServo, this has no blnReady or range check. The position goes straight into
    ''' SelectedIndex, which raises the combo handler and so moves the servo, and a value the combo
    ''' cannot hold makes the setter throw.
    ''' </summary>
    Public Sub updateServoLocations(ByVal servo As Integer, ByVal position As Integer)
        Select Case servo
            Case 0
                cboServo0.SelectedIndex = position
            Case 1
                cboServo1.SelectedIndex = position
            Case 2
                cboServo2.SelectedIndex = position
            Case 3
                cboServo3.SelectedIndex = position
            Case 4
                cboServo4.SelectedIndex = position
            Case 5
                cboServo5.SelectedIndex = position
            Case 6
                cboServo6.SelectedIndex = position
            Case 7
                cboServo7.SelectedIndex = position
        End Select
    End Sub

    ''' <summary>
    ''' Combo index k applies configuration row k - 1. For each servo, the stored index is selected
    ''' only if that combo has more items than it, and each selection raises that combo's handler,
    ''' which sends SetServoPosition. A stored 5 for a servo whose combo has three items is skipped,
    ''' and that servo stays where it is. "None" at index 0 leaves all servos unchanged.
    ''' </summary>
    Private Sub cboServoConfigurations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServoConfigurations.SelectedIndexChanged
        If cboServoConfigurations.SelectedIndex <> 0 Then
            If cboServo0.Items.Count > servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 0) Then
                cboServo0.SelectedIndex = servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 0)
            End If
            If cboServo1.Items.Count > servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 1) Then
                cboServo1.SelectedIndex = servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 1)
            End If
            If cboServo2.Items.Count > servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 2) Then
                cboServo2.SelectedIndex = servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 2)
            End If
            If cboServo3.Items.Count > servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 3) Then
                cboServo3.SelectedIndex = servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 3)
            End If
            If cboServo4.Items.Count > servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 4) Then
                cboServo4.SelectedIndex = servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 4)
            End If
            If cboServo5.Items.Count > servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 5) Then
                cboServo5.SelectedIndex = servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 5)
            End If
            If cboServo6.Items.Count > servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 6) Then
                cboServo6.SelectedIndex = servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 6)
            End If
            If cboServo7.Items.Count > servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 7) Then
                cboServo7.SelectedIndex = servoConfig.servoPositions(cboServoConfigurations.SelectedIndex - 1, 7)
            End If
        End If
    End Sub

#End Region 'Combo Boxes

    ''' <summary>
    ''' Calls Select on lblServo0 after a control has been used; any exception is shown in a message
    ''' box instead of reaching the caller.
    ''' </summary>
    Private Sub AvertControlFocus()
        Try
            lblServo0.Select()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The file is written after the dialog closes, whatever the dialog did; then the list is
    ''' rebuilt from the shared names and the previous index restored, or "None" when the list no
    ''' longer reaches it.
    ''' </summary>
    Private Sub mnuToolsServoConfiguration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsServoConfiguration.Click
        Dim servoConfigIndex As Integer
        Dim frmServoConfig As New frmServoConfigurations
        frmServoConfig.ShowDialog()
        writeServoConfigurations()
        ' Read before Clear, which drops the current selection.
        servoConfigIndex = cboServoConfigurations.SelectedIndex
        cboServoConfigurations.Items.Clear()
        cboServoConfigurations.Items.Add("None")
        Dim blnCompleteList As Boolean = True
        For i As Integer = 0 To numServoConfigurations - 1
            If blnCompleteList Then
                ' Len of Nothing is 0, so a Nothing name ends the list just as an empty one does.
                If Len(servoConfig.configurationNames(i)) > 0 Then
                    cboServoConfigurations.Items.Add(servoConfig.configurationNames(i))
                Else
                    blnCompleteList = False
                End If
            End If
        Next i
        ' If index 3 was selected and only two names remain, the list has three items and the
        ' selection falls back to index 0, "None". A restored non-zero index raises the handler,
        ' which applies that configuration's positions again.
        cboServoConfigurations.SelectedIndex = If(servoConfigIndex < cboServoConfigurations.Items.Count, servoConfigIndex, 0)
    End Sub

    ''' <summary>
    ''' Reads /DRAVIRIOController/ServoConfigurations/ServoConfig nodes in document order into rows 0 to
    ''' 7; nodes past the eighth are skipped. A missing label or servoN attribute throws
    ''' NullReferenceException and a non-numeric value throws InvalidCastException, both caught by
    ''' the load handler's Try.
    ''' </summary>
    Private Sub readServoConfigurations()
        Dim servoConfigLabel As String = String.Empty
        Dim servo0, servo1, servo2, servo3, servo4, servo5, servo6, servo7 As Integer
        Dim i As Integer = 0
        Dim xmlServos As XmlDocument = New XmlDocument()
        ' A malformed file makes Load throw. The exception reaches the load handler's Try, which
        ' ends load before any labels or lists are filled and leaves blnReady False.
        xmlServos.Load(servoConfigFile)
        ' get all ServoConfig nodes contained inside ServoConfigurations 
        For Each servoNode As XmlNode In xmlServos.SelectNodes("/DRAVIRIOController/ServoConfigurations/ServoConfig")
            If servoNode.Name = "ServoConfig" Then
                servoConfigLabel = servoNode.Attributes("label").Value
                ' DecodeName turns any _xHHHH_ escape sequences in the label back into the
                ' characters they encode.
                servoConfigLabel = XmlConvert.DecodeName(servoConfigLabel)
                ' CInt accepts numeric text and rounds fractions, so "2.5" gives 2. Each value is
                ' a combo index that the configuration handler applies later.
                servo0 = CInt(servoNode.Attributes("servo0").Value)
                servo1 = CInt(servoNode.Attributes("servo1").Value)
                servo2 = CInt(servoNode.Attributes("servo2").Value)
                servo3 = CInt(servoNode.Attributes("servo3").Value)
                servo4 = CInt(servoNode.Attributes("servo4").Value)
                servo5 = CInt(servoNode.Attributes("servo5").Value)
                servo6 = CInt(servoNode.Attributes("servo6").Value)
                servo7 = CInt(servoNode.Attributes("servo7").Value)
            End If
            ' Rows with no node keep the Nothing name and zero positions that ReDim left in load.
            Select Case i
                Case 0
                    servoConfig.configurationNames(0) = servoConfigLabel
                    servoConfig.servoPositions(0, 0) = servo0
                    servoConfig.servoPositions(0, 1) = servo1
                    servoConfig.servoPositions(0, 2) = servo2
                    servoConfig.servoPositions(0, 3) = servo3
                    servoConfig.servoPositions(0, 4) = servo4
                    servoConfig.servoPositions(0, 5) = servo5
                    servoConfig.servoPositions(0, 6) = servo6
                    servoConfig.servoPositions(0, 7) = servo7
                Case 1
                    servoConfig.configurationNames(1) = servoConfigLabel
                    servoConfig.servoPositions(1, 0) = servo0
                    servoConfig.servoPositions(1, 1) = servo1
                    servoConfig.servoPositions(1, 2) = servo2
                    servoConfig.servoPositions(1, 3) = servo3
                    servoConfig.servoPositions(1, 4) = servo4
                    servoConfig.servoPositions(1, 5) = servo5
                    servoConfig.servoPositions(1, 6) = servo6
                    servoConfig.servoPositions(1, 7) = servo7
                Case 2
                    servoConfig.configurationNames(2) = servoConfigLabel
                    servoConfig.servoPositions(2, 0) = servo0
                    servoConfig.servoPositions(2, 1) = servo1
                    servoConfig.servoPositions(2, 2) = servo2
                    servoConfig.servoPositions(2, 3) = servo3
                    servoConfig.servoPositions(2, 4) = servo4
                    servoConfig.servoPositions(2, 5) = servo5
                    servoConfig.servoPositions(2, 6) = servo6
                    servoConfig.servoPositions(2, 7) = servo7
                Case 3
                    servoConfig.configurationNames(3) = servoConfigLabel
                    servoConfig.servoPositions(3, 0) = servo0
                    servoConfig.servoPositions(3, 1) = servo1
                    servoConfig.servoPositions(3, 2) = servo2
                    servoConfig.servoPositions(3, 3) = servo3
                    servoConfig.servoPositions(3, 4) = servo4
                    servoConfig.servoPositions(3, 5) = servo5
                    servoConfig.servoPositions(3, 6) = servo6
                    servoConfig.servoPositions(3, 7) = servo7
                Case 4
                    servoConfig.configurationNames(4) = servoConfigLabel
                    servoConfig.servoPositions(4, 0) = servo0
                    servoConfig.servoPositions(4, 1) = servo1
                    servoConfig.servoPositions(4, 2) = servo2
                    servoConfig.servoPositions(4, 3) = servo3
                    servoConfig.servoPositions(4, 4) = servo4
                    servoConfig.servoPositions(4, 5) = servo5
                    servoConfig.servoPositions(4, 6) = servo6
                    servoConfig.servoPositions(4, 7) = servo7
                Case 5
                    servoConfig.configurationNames(5) = servoConfigLabel
                    servoConfig.servoPositions(5, 0) = servo0
                    servoConfig.servoPositions(5, 1) = servo1
                    servoConfig.servoPositions(5, 2) = servo2
                    servoConfig.servoPositions(5, 3) = servo3
                    servoConfig.servoPositions(5, 4) = servo4
                    servoConfig.servoPositions(5, 5) = servo5
                    servoConfig.servoPositions(5, 6) = servo6
                    servoConfig.servoPositions(5, 7) = servo7
                Case 6
                    servoConfig.configurationNames(6) = servoConfigLabel
                    servoConfig.servoPositions(6, 0) = servo0
                    servoConfig.servoPositions(6, 1) = servo1
                    servoConfig.servoPositions(6, 2) = servo2
                    servoConfig.servoPositions(6, 3) = servo3
                    servoConfig.servoPositions(6, 4) = servo4
                    servoConfig.servoPositions(6, 5) = servo5
                    servoConfig.servoPositions(6, 6) = servo6
                    servoConfig.servoPositions(6, 7) = servo7
                Case 7
                    servoConfig.configurationNames(7) = servoConfigLabel
                    servoConfig.servoPositions(7, 0) = servo0
                    servoConfig.servoPositions(7, 1) = servo1
                    servoConfig.servoPositions(7, 2) = servo2
                    servoConfig.servoPositions(7, 3) = servo3
                    servoConfig.servoPositions(7, 4) = servo4
                    servoConfig.servoPositions(7, 5) = servo5
                    servoConfig.servoPositions(7, 6) = servo6
                    servoConfig.servoPositions(7, 7) = servo7
            End Select
            ' Counts every node returned, so i gives each node's row in document order.
            i += 1
        Next
    End Sub


    ''' <summary>
    ''' Overwrites the whole file with every row, empty ones included. A row whose name is Nothing
    ''' gets label="", which reading turns back into an empty name that ends the configuration list.
    ''' Positions are written by Integer-to-String conversion to match the CInt reads, and the
    ''' element layout matches the XPath used for reading. Exceptions from the writer are not caught
    ''' here.
    ''' </summary>
    Private Sub writeServoConfigurations()
        Dim xwServoConfigurations As XmlTextWriter
        ' Creating the writer opens the file for writing; Close at the end flushes and releases
        ' it.
        xwServoConfigurations = New XmlTextWriter(servoConfigFile, Encoding.UTF8)
        xwServoConfigurations.Formatting = Formatting.Indented
        'Write the XML declaration 
        xwServoConfigurations.WriteStartDocument()
        ' Write the root and configurations nodes 
        xwServoConfigurations.WriteStartElement("DRAVIRIOController")
        xwServoConfigurations.WriteStartElement("ServoConfigurations")
        ' Writes rows 0 to numServoConfigurations - 1, each with a label and attributes servo0 up
        ' to servo(numServos - 1); readServoConfigurations reads back exactly servo0 to servo7.
        For k As Integer = 0 To numServoConfigurations - 1
            xwServoConfigurations.WriteStartElement("ServoConfig")
            xwServoConfigurations.WriteStartAttribute(Nothing, "label", Nothing)
            xwServoConfigurations.WriteString(servoConfig.configurationNames(k))
            xwServoConfigurations.WriteEndAttribute()
            For j As Integer = 0 To numServos - 1
                xwServoConfigurations.WriteStartAttribute(Nothing, "servo" & j, Nothing)
                xwServoConfigurations.WriteString(servoConfig.servoPositions(k, j))
                xwServoConfigurations.WriteEndAttribute()
            Next
            xwServoConfigurations.WriteEndElement()
        Next
        ' Close the configurations element 
        xwServoConfigurations.WriteEndElement()
        ' Close the root element and end the document 
        xwServoConfigurations.WriteEndElement()
        xwServoConfigurations.WriteEndDocument()
        xwServoConfigurations.Close()

    End Sub

#End Region 'Control Methods


#Region " Dragon Objects "

    ''' <summary>
    ''' Sends the duty cycle once, when the drag or click ends, rather than on every Scroll step; a
    ''' value of 125 sends 0.125.
    ''' </summary>
    Private Sub hsbServo0_EndScroll() Handles hsbServo0.EndScroll
        clsDRAVIRIOController.SetServoDutyCycle(0, hsbServo0.Value / servoDutyCycleScale)
        AvertControlFocus()
    End Sub
    ''' <summary>
    ''' Only refreshes the text while the bar moves; the controller is updated in EndScroll. A value
    ''' of 7 shows "0.007".
    ''' </summary>
    Private Sub hsbServo0_Scroll() Handles hsbServo0.Scroll
        txtServo0.Text = Format(hsbServo0.Value / servoDutyCycleScale, "0.000")
    End Sub
    ''' <summary>
    ''' Servos 1 to 7 follow the same pairing: Scroll updates the text box and EndScroll sends the
    ''' value.
    ''' </summary>
    Private Sub hsbServo1_EndScroll() Handles hsbServo1.EndScroll
        clsDRAVIRIOController.SetServoDutyCycle(1, hsbServo1.Value / servoDutyCycleScale)
        AvertControlFocus()
    End Sub
    Private Sub hsbServo1_Scroll() Handles hsbServo1.Scroll
        txtServo1.Text = Format(hsbServo1.Value / servoDutyCycleScale, "0.000")
    End Sub
    Private Sub hsbServo2_EndScroll() Handles hsbServo2.EndScroll
        clsDRAVIRIOController.SetServoDutyCycle(2, hsbServo2.Value / servoDutyCycleScale)
        AvertControlFocus()
    End Sub
    Private Sub hsbServo2_Scroll() Handles hsbServo2.Scroll
        txtServo2.Text = Format(hsbServo2.Value / servoDutyCycleScale, "0.000")
    End Sub
    Private Sub hsbServo3_EndScroll() Handles hsbServo3.EndScroll
        clsDRAVIRIOController.SetServoDutyCycle(3, hsbServo3.Value / servoDutyCycleScale)
        AvertControlFocus()
    End Sub
    Private Sub hsbServo3_Scroll() Handles hsbServo3.Scroll
        txtServo3.Text = Format(hsbServo3.Value / servoDutyCycleScale, "0.000")
    End Sub
    Private Sub hsbServo4_EndScroll() Handles hsbServo4.EndScroll
        clsDRAVIRIOController.SetServoDutyCycle(4, hsbServo4.Value / servoDutyCycleScale)
        AvertControlFocus()
    End Sub
    Private Sub hsbServo4_Scroll() Handles hsbServo4.Scroll
        txtServo4.Text = Format(hsbServo4.Value / servoDutyCycleScale, "0.000")
    End Sub
    Private Sub hsbServo5_EndScroll() Handles hsbServo5.EndScroll
        clsDRAVIRIOController.SetServoDutyCycle(5, hsbServo5.Value / servoDutyCycleScale)
        AvertControlFocus()
    End Sub
    Private Sub hsbServo5_Scroll() Handles hsbServo5.Scroll
        txtServo5.Text = Format(hsbServo5.Value / servoDutyCycleScale, "0.000")
    End Sub
    Private Sub hsbServo6_EndScroll() Handles hsbServo6.EndScroll
        clsDRAVIRIOController.SetServoDutyCycle(6, hsbServo6.Value / servoDutyCycleScale)
        AvertControlFocus()
    End Sub
    Private Sub hsbServo6_Scroll() Handles hsbServo6.Scroll
        txtServo6.Text = Format(hsbServo6.Value / servoDutyCycleScale, "0.000")
    End Sub
    Private Sub hsbServo7_EndScroll() Handles hsbServo7.EndScroll
        clsDRAVIRIOController.SetServoDutyCycle(7, hsbServo7.Value / servoDutyCycleScale)
        AvertControlFocus()
    End Sub
    Private Sub hsbServo7_Scroll() Handles hsbServo7.Scroll
        txtServo7.Text = Format(hsbServo7.Value / servoDutyCycleScale, "0.000")
    End Sub

#End Region


End Class
