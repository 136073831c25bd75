' Prepares the servo configuration editor when it opens. It first copies the current configuration
' names and servo positions from frmMain.servoConfig into servoConfigBackup. It then fills the
' combo boxes named by configuration and servo: each servo's non-empty position names from frmMain
' become the item list of the eight boxes for that servo. Boxes whose servo has no names are
' disabled, and the others start on their first item. The stored position indices then move each
' box's selection, but only where the index fits the list, so the lists must be filled before any
' stored selection is applied.
Partial Public Class frmServoConfigurations
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each Load event of this form, in a fixed order: snapshot into servoConfigBackup,
    ''' servo name text boxes, item lists with a default first selection, configuration names, and
    ''' finally the stored selections. Everything is read from members of frmMain, so they must be
    ''' filled before this form loads. The control blocks use fixed indices 0 through 7, so
    ''' servoNames, servoPositionNumber, servoPositionNames and servoConfig must each reach at least
    ''' index 7.
    ''' </summary>
    Private Sub frmServoConfigurations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Initialize the servoConfiguration backup
        ReDim servoConfigBackup.configurationNames(0 To frmMain.numServoConfigurations - 1)
        ' ReDim without Preserve allocates fresh arrays. Whatever the backup held from an earlier
        ' load is discarded, and its shape now follows frmMain's current counts. The bounds are 0
        ' to count minus 1: with numServoConfigurations = 8 and numServos = 8 this gives eight
        ' names and an 8 by 8 table, indexed (configuration, servo) like
        ' frmMain.servoConfig.servoPositions. A count of zero gives an empty dimension, and the
        ' copy loops below then do nothing.
        ReDim servoConfigBackup.servoPositions(0 To frmMain.numServoConfigurations - 1, 0 To frmMain.numServos - 1)

        Dim configIndex As Integer
        Dim servoIndex As Integer
        ' The outer loop walks configurations and the inner loop walks servos, matching the first
        ' and second index of servoPositions. Both bounds come from the same counts used in the
        ' ReDim above, so every index written here exists in the new arrays.
        For configIndex = 0 To frmMain.numServoConfigurations - 1
            ' Strings are immutable in .NET, so copying the reference is enough. Assigning a new
            ' name in frmMain.servoConfig later leaves this entry as it was at load time.
            servoConfigBackup.configurationNames(configIndex) = frmMain.servoConfig.configurationNames(configIndex)
            For servoIndex = 0 To frmMain.numServos - 1
                ' Each position value is copied cell by cell into the table allocated above. The
                ' backup therefore keeps the values as they stand when the form loads, even if
                ' cells of frmMain.servoConfig.servoPositions are assigned new values later.
                servoConfigBackup.servoPositions(configIndex, servoIndex) = frmMain.servoConfig.servoPositions(configIndex, servoIndex)
            Next
        Next

        ' The eight servo name boxes are filled by fixed index, 0 through 7, whatever numServos
        ' says. frmMain.servoNames must have at least eight entries, or the access raises
        ' IndexOutOfRangeException.
        txtServo0.Text = frmMain.servoNames(0)
        txtServo1.Text = frmMain.servoNames(1)
        txtServo2.Text = frmMain.servoNames(2)
        txtServo3.Text = frmMain.servoNames(3)
        txtServo4.Text = frmMain.servoNames(4)
        txtServo5.Text = frmMain.servoNames(5)
        txtServo6.Text = frmMain.servoNames(6)
        txtServo7.Text = frmMain.servoNames(7)

        ' Initialize the servo 0 comboboxes
        Dim selectedText As String
        ' Shared by all eight fill loops below. Each loop restarts it at 0, so no value carries
        ' over between servos, and selectedText likewise holds one position name at a time.
        Dim positionIndex As Integer

        ' Clearing first makes the fill repeatable: if the form loads again, the lists are rebuilt
        ' instead of gaining a second copy of every name. All eight boxes are cleared together
        ' because they receive the same items for servo 0.
        cboConfig0Servo0.Items.Clear()
        cboConfig1Servo0.Items.Clear()
        cboConfig2Servo0.Items.Clear()
        cboConfig3Servo0.Items.Clear()
        cboConfig4Servo0.Items.Clear()
        cboConfig5Servo0.Items.Clear()
        cboConfig6Servo0.Items.Clear()
        cboConfig7Servo0.Items.Clear()
        ' The upper bound is servoPositionNumber(0) - 1, so that value is the number of position
        ' slots read for servo 0. When it is 0 the body never runs and the lists stay empty, which
        ' leads to the disabled branch below. servoPositionNames(0, i) must exist for every i in
        ' that range.
        For positionIndex = 0 To frmMain.servoPositionNumber(0) - 1
            selectedText = frmMain.servoPositionNames(0, positionIndex)
            ' Empty names are skipped, so the list can be shorter than servoPositionNumber(0) and
            ' item numbers close up. Example: names Open, empty, Shut give items Open at index 0
            ' and Shut at index 1, while Shut sits in position slot 2. A Nothing entry raises
            ' NullReferenceException on Length rather than being skipped.
            If selectedText.Length > 0 Then
                ' One name goes into all eight boxes for servo 0, one box per configuration. Every
                ' configuration therefore offers the same choices for a given servo, and item
                ' indices line up across the configurations.
                cboConfig0Servo0.Items.Add(selectedText)
                cboConfig1Servo0.Items.Add(selectedText)
                cboConfig2Servo0.Items.Add(selectedText)
                cboConfig3Servo0.Items.Add(selectedText)
                cboConfig4Servo0.Items.Add(selectedText)
                cboConfig5Servo0.Items.Add(selectedText)
                cboConfig6Servo0.Items.Add(selectedText)
                cboConfig7Servo0.Items.Add(selectedText)
            End If
        Next positionIndex
        ' Refresh invalidates each box and repaints it at once, so the new item lists show without
        ' waiting for the normal paint cycle.
        cboConfig0Servo0.Refresh()
        cboConfig1Servo0.Refresh()
        cboConfig2Servo0.Refresh()
        cboConfig3Servo0.Refresh()
        cboConfig4Servo0.Refresh()
        cboConfig5Servo0.Refresh()
        cboConfig6Servo0.Refresh()
        cboConfig7Servo0.Refresh()
        ' Only the configuration 0 box is counted. All eight boxes for servo 0 were cleared and
        ' filled with the same items, so one count holds for all of them.
        If cboConfig0Servo0.Items.Count = 0 Then
            ' With no items there is nothing to pick, so every box for this servo is disabled. The
            ' final pass also leaves these boxes alone, because its second test requires a
            ' non-empty list.
            cboConfig0Servo0.Enabled = False
            cboConfig1Servo0.Enabled = False
            cboConfig2Servo0.Enabled = False
            cboConfig3Servo0.Enabled = False
            cboConfig4Servo0.Enabled = False
            cboConfig5Servo0.Enabled = False
            cboConfig6Servo0.Enabled = False
            cboConfig7Servo0.Enabled = False
        Else
            ' Selecting item 0 gives each box a default, which the final pass overrides only where
            ' a stored position fits. Setting SelectedIndex raises SelectedIndexChanged, so any
            ' handler attached to these boxes runs here, during Load.
            cboConfig0Servo0.SelectedIndex = 0
            cboConfig1Servo0.SelectedIndex = 0
            cboConfig2Servo0.SelectedIndex = 0
            cboConfig3Servo0.SelectedIndex = 0
            cboConfig4Servo0.SelectedIndex = 0
            cboConfig5Servo0.SelectedIndex = 0
            cboConfig6Servo0.SelectedIndex = 0
            cboConfig7Servo0.SelectedIndex = 0
        End If

        ' Initialize the servo 1 comboboxes
        cboConfig0Servo1.Items.Clear()
        ' Servo 1 repeats the servo 0 steps exactly, reading servoPositionNumber(1) and
        ' servoPositionNames(1, ...) and writing to the boxes for servo 1. The same holds for
        ' servos 2 through 7, so any change to one block must be copied into the other seven to
        ' keep them alike.
        cboConfig1Servo1.Items.Clear()
        cboConfig2Servo1.Items.Clear()
        cboConfig3Servo1.Items.Clear()
        cboConfig4Servo1.Items.Clear()
        cboConfig5Servo1.Items.Clear()
        cboConfig6Servo1.Items.Clear()
        cboConfig7Servo1.Items.Clear()
        For positionIndex = 0 To frmMain.servoPositionNumber(1) - 1
            selectedText = frmMain.servoPositionNames(1, positionIndex)
            If selectedText.Length > 0 Then
                cboConfig0Servo1.Items.Add(selectedText)
                cboConfig1Servo1.Items.Add(selectedText)
                cboConfig2Servo1.Items.Add(selectedText)
                cboConfig3Servo1.Items.Add(selectedText)
                cboConfig4Servo1.Items.Add(selectedText)
                cboConfig5Servo1.Items.Add(selectedText)
                cboConfig6Servo1.Items.Add(selectedText)
                cboConfig7Servo1.Items.Add(selectedText)
            End If
        Next positionIndex
        cboConfig0Servo1.Refresh()
        cboConfig1Servo1.Refresh()
        cboConfig2Servo1.Refresh()
        cboConfig3Servo1.Refresh()
        cboConfig4Servo1.Refresh()
        cboConfig5Servo1.Refresh()
        cboConfig6Servo1.Refresh()
        cboConfig7Servo1.Refresh()
        ' This decision is made separately for each servo. Servo 1 can end up disabled in every
        ' configuration while servo 0 stays enabled, or the reverse.
        If cboConfig0Servo1.Items.Count = 0 Then
            cboConfig0Servo1.Enabled = False
            cboConfig1Servo1.Enabled = False
            cboConfig2Servo1.Enabled = False
            cboConfig3Servo1.Enabled = False
            cboConfig4Servo1.Enabled = False
            cboConfig5Servo1.Enabled = False
            cboConfig6Servo1.Enabled = False
            cboConfig7Servo1.Enabled = False
        Else
            cboConfig0Servo1.SelectedIndex = 0
            cboConfig1Servo1.SelectedIndex = 0
            cboConfig2Servo1.SelectedIndex = 0
            cboConfig3Servo1.SelectedIndex = 0
            cboConfig4Servo1.SelectedIndex = 0
            cboConfig5Servo1.SelectedIndex = 0
            cboConfig6Servo1.SelectedIndex = 0
            cboConfig7Servo1.SelectedIndex = 0
        End If

        ' Initialize the servo 2 comboboxes
        cboConfig0Servo2.Items.Clear()
        ' Servo 2 block: the same clear, fill, refresh and enable-or-default steps, reading row 2
        ' of servoPositionNames.
        cboConfig1Servo2.Items.Clear()
        cboConfig2Servo2.Items.Clear()
        cboConfig3Servo2.Items.Clear()
        cboConfig4Servo2.Items.Clear()
        cboConfig5Servo2.Items.Clear()
        cboConfig6Servo2.Items.Clear()
        cboConfig7Servo2.Items.Clear()
        For positionIndex = 0 To frmMain.servoPositionNumber(2) - 1
            selectedText = frmMain.servoPositionNames(2, positionIndex)
            ' Worked case: if servoPositionNumber(2) is 4 and only slot 1 is empty, three items
            ' are added to each servo 2 box. Their indices 0, 1 and 2 come from slots 0, 2 and 3.
            If selectedText.Length > 0 Then
                cboConfig0Servo2.Items.Add(selectedText)
                cboConfig1Servo2.Items.Add(selectedText)
                cboConfig2Servo2.Items.Add(selectedText)
                cboConfig3Servo2.Items.Add(selectedText)
                cboConfig4Servo2.Items.Add(selectedText)
                cboConfig5Servo2.Items.Add(selectedText)
                cboConfig6Servo2.Items.Add(selectedText)
                cboConfig7Servo2.Items.Add(selectedText)
            End If
        Next positionIndex
        cboConfig0Servo2.Refresh()
        cboConfig1Servo2.Refresh()
        cboConfig2Servo2.Refresh()
        cboConfig3Servo2.Refresh()
        cboConfig4Servo2.Refresh()
        cboConfig5Servo2.Refresh()
        cboConfig6Servo2.Refresh()
        cboConfig7Servo2.Refresh()
        ' If every servo 2 name in range is empty, Items.Count is still 0 after the loop even
        ' though servoPositionNumber(2) is positive. The boxes are then disabled exactly as when
        ' there are no slots at all.
        If cboConfig0Servo2.Items.Count = 0 Then
            cboConfig0Servo2.Enabled = False
            cboConfig1Servo2.Enabled = False
            cboConfig2Servo2.Enabled = False
            cboConfig3Servo2.Enabled = False
            cboConfig4Servo2.Enabled = False
            cboConfig5Servo2.Enabled = False
            cboConfig6Servo2.Enabled = False
            cboConfig7Servo2.Enabled = False
        Else
            cboConfig0Servo2.SelectedIndex = 0
            cboConfig1Servo2.SelectedIndex = 0
            cboConfig2Servo2.SelectedIndex = 0
            cboConfig3Servo2.SelectedIndex = 0
            cboConfig4Servo2.SelectedIndex = 0
            cboConfig5Servo2.SelectedIndex = 0
            cboConfig6Servo2.SelectedIndex = 0
            cboConfig7Servo2.SelectedIndex = 0
        End If

        ' Initialize the servo 3 comboboxes
        cboConfig0Servo3.Items.Clear()
        ' Servo 3 block, reading row 3 of servoPositionNames.
        cboConfig1Servo3.Items.Clear()
        cboConfig2Servo3.Items.Clear()
        cboConfig3Servo3.Items.Clear()
        cboConfig4Servo3.Items.Clear()
        cboConfig5Servo3.Items.Clear()
        cboConfig6Servo3.Items.Clear()
        cboConfig7Servo3.Items.Clear()
        For positionIndex = 0 To frmMain.servoPositionNumber(3) - 1
            selectedText = frmMain.servoPositionNames(3, positionIndex)
            If selectedText.Length > 0 Then
                cboConfig0Servo3.Items.Add(selectedText)
                cboConfig1Servo3.Items.Add(selectedText)
                cboConfig2Servo3.Items.Add(selectedText)
                cboConfig3Servo3.Items.Add(selectedText)
                cboConfig4Servo3.Items.Add(selectedText)
                cboConfig5Servo3.Items.Add(selectedText)
                cboConfig6Servo3.Items.Add(selectedText)
                cboConfig7Servo3.Items.Add(selectedText)
            End If
        Next positionIndex
        cboConfig0Servo3.Refresh()
        cboConfig1Servo3.Refresh()
        cboConfig2Servo3.Refresh()
        cboConfig3Servo3.Refresh()
        cboConfig4Servo3.Refresh()
        cboConfig5Servo3.Refresh()
        cboConfig6Servo3.Refresh()
        cboConfig7Servo3.Refresh()
        If cboConfig0Servo3.Items.Count = 0 Then
            cboConfig0Servo3.Enabled = False
            cboConfig1Servo3.Enabled = False
            cboConfig2Servo3.Enabled = False
            cboConfig3Servo3.Enabled = False
            cboConfig4Servo3.Enabled = False
            cboConfig5Servo3.Enabled = False
            cboConfig6Servo3.Enabled = False
            cboConfig7Servo3.Enabled = False
        Else
            ' Boxes that stay enabled all start on item 0 here. The stored positions applied near
            ' the end of the method decide the final choice.
            cboConfig0Servo3.SelectedIndex = 0
            cboConfig1Servo3.SelectedIndex = 0
            cboConfig2Servo3.SelectedIndex = 0
            cboConfig3Servo3.SelectedIndex = 0
            cboConfig4Servo3.SelectedIndex = 0
            cboConfig5Servo3.SelectedIndex = 0
            cboConfig6Servo3.SelectedIndex = 0
            cboConfig7Servo3.SelectedIndex = 0
        End If

        ' Initialize the servo 4 comboboxes
        cboConfig0Servo4.Items.Clear()
        ' Servo 4 block, reading row 4 of servoPositionNames.
        cboConfig1Servo4.Items.Clear()
        cboConfig2Servo4.Items.Clear()
        cboConfig3Servo4.Items.Clear()
        cboConfig4Servo4.Items.Clear()
        cboConfig5Servo4.Items.Clear()
        cboConfig6Servo4.Items.Clear()
        cboConfig7Servo4.Items.Clear()
        For positionIndex = 0 To frmMain.servoPositionNumber(4) - 1
            selectedText = frmMain.servoPositionNames(4, positionIndex)
            If selectedText.Length > 0 Then
                cboConfig0Servo4.Items.Add(selectedText)
                cboConfig1Servo4.Items.Add(selectedText)
                cboConfig2Servo4.Items.Add(selectedText)
                cboConfig3Servo4.Items.Add(selectedText)
                cboConfig4Servo4.Items.Add(selectedText)
                cboConfig5Servo4.Items.Add(selectedText)
                cboConfig6Servo4.Items.Add(selectedText)
                cboConfig7Servo4.Items.Add(selectedText)
            End If
        Next positionIndex
        cboConfig0Servo4.Refresh()
        cboConfig1Servo4.Refresh()
        cboConfig2Servo4.Refresh()
        cboConfig3Servo4.Refresh()
        cboConfig4Servo4.Refresh()
        cboConfig5Servo4.Refresh()
        cboConfig6Servo4.Refresh()
        cboConfig7Servo4.Refresh()
        If cboConfig0Servo4.Items.Count = 0 Then
            cboConfig0Servo4.Enabled = False
            cboConfig1Servo4.Enabled = False
            cboConfig2Servo4.Enabled = False
            cboConfig3Servo4.Enabled = False
            cboConfig4Servo4.Enabled = False
            cboConfig5Servo4.Enabled = False
            cboConfig6Servo4.Enabled = False
            cboConfig7Servo4.Enabled = False
        Else
            cboConfig0Servo4.SelectedIndex = 0
            cboConfig1Servo4.SelectedIndex = 0
            cboConfig2Servo4.SelectedIndex = 0
            cboConfig3Servo4.SelectedIndex = 0
            cboConfig4Servo4.SelectedIndex = 0
            cboConfig5Servo4.SelectedIndex = 0
            cboConfig6Servo4.SelectedIndex = 0
            cboConfig7Servo4.SelectedIndex = 0
        End If

        ' Initialize the servo 5 comboboxes
        cboConfig0Servo5.Items.Clear()
        ' Servo 5 block, reading row 5 of servoPositionNames.
        cboConfig1Servo5.Items.Clear()
        cboConfig2Servo5.Items.Clear()
        cboConfig3Servo5.Items.Clear()
        cboConfig4Servo5.Items.Clear()
        cboConfig5Servo5.Items.Clear()
        cboConfig6Servo5.Items.Clear()
        cboConfig7Servo5.Items.Clear()
        For positionIndex = 0 To frmMain.servoPositionNumber(5) - 1
            selectedText = frmMain.servoPositionNames(5, positionIndex)
            If selectedText.Length > 0 Then
                cboConfig0Servo5.Items.Add(selectedText)
                cboConfig1Servo5.Items.Add(selectedText)
                cboConfig2Servo5.Items.Add(selectedText)
                cboConfig3Servo5.Items.Add(selectedText)
                cboConfig4Servo5.Items.Add(selectedText)
                cboConfig5Servo5.Items.Add(selectedText)
                cboConfig6Servo5.Items.Add(selectedText)
                cboConfig7Servo5.Items.Add(selectedText)
            End If
        Next positionIndex
        cboConfig0Servo5.Refresh()
        cboConfig1Servo5.Refresh()
        cboConfig2Servo5.Refresh()
        cboConfig3Servo5.Refresh()
        cboConfig4Servo5.Refresh()
        cboConfig5Servo5.Refresh()
        cboConfig6Servo5.Refresh()
        cboConfig7Servo5.Refresh()
        If cboConfig0Servo5.Items.Count = 0 Then
            cboConfig0Servo5.Enabled = False
            cboConfig1Servo5.Enabled = False
            cboConfig2Servo5.Enabled = False
            cboConfig3Servo5.Enabled = False
            cboConfig4Servo5.Enabled = False
            cboConfig5Servo5.Enabled = False
            cboConfig6Servo5.Enabled = False
            cboConfig7Servo5.Enabled = False
        Else
            cboConfig0Servo5.SelectedIndex = 0
            cboConfig1Servo5.SelectedIndex = 0
            cboConfig2Servo5.SelectedIndex = 0
            cboConfig3Servo5.SelectedIndex = 0
            cboConfig4Servo5.SelectedIndex = 0
            cboConfig5Servo5.SelectedIndex = 0
            cboConfig6Servo5.SelectedIndex = 0
            cboConfig7Servo5.SelectedIndex = 0
        End If

        ' Initialize the servo 6 comboboxes
        cboConfig0Servo6.Items.Clear()
        ' Servo 6 block, reading row 6 of servoPositionNames.
        cboConfig1Servo6.Items.Clear()
        cboConfig2Servo6.Items.Clear()
        cboConfig3Servo6.Items.Clear()
        cboConfig4Servo6.Items.Clear()
        cboConfig5Servo6.Items.Clear()
        cboConfig6Servo6.Items.Clear()
        cboConfig7Servo6.Items.Clear()
        For positionIndex = 0 To frmMain.servoPositionNumber(6) - 1
            selectedText = frmMain.servoPositionNames(6, positionIndex)
            If selectedText.Length > 0 Then
                cboConfig0Servo6.Items.Add(selectedText)
                cboConfig1Servo6.Items.Add(selectedText)
                cboConfig2Servo6.Items.Add(selectedText)
                cboConfig3Servo6.Items.Add(selectedText)
                cboConfig4Servo6.Items.Add(selectedText)
                cboConfig5Servo6.Items.Add(selectedText)
                cboConfig6Servo6.Items.Add(selectedText)
                cboConfig7Servo6.Items.Add(selectedText)
            End If
        Next positionIndex
        cboConfig0Servo6.Refresh()
        cboConfig1Servo6.Refresh()
        cboConfig2Servo6.Refresh()
        cboConfig3Servo6.Refresh()
        cboConfig4Servo6.Refresh()
        cboConfig5Servo6.Refresh()
        cboConfig6Servo6.Refresh()
        cboConfig7Servo6.Refresh()
        If cboConfig0Servo6.Items.Count = 0 Then
            cboConfig0Servo6.Enabled = False
            cboConfig1Servo6.Enabled = False
            cboConfig2Servo6.Enabled = False
            cboConfig3Servo6.Enabled = False
            cboConfig4Servo6.Enabled = False
            cboConfig5Servo6.Enabled = False
            cboConfig6Servo6.Enabled = False
            cboConfig7Servo6.Enabled = False
        Else
            cboConfig0Servo6.SelectedIndex = 0
            cboConfig1Servo6.SelectedIndex = 0
            cboConfig2Servo6.SelectedIndex = 0
            cboConfig3Servo6.SelectedIndex = 0
            cboConfig4Servo6.SelectedIndex = 0
            cboConfig5Servo6.SelectedIndex = 0
            cboConfig6Servo6.SelectedIndex = 0
            cboConfig7Servo6.SelectedIndex = 0
        End If

        ' Initialize the servo 7 comboboxes
        cboConfig0Servo7.Items.Clear()
        ' Servo 7 block, the last fill step. Its fixed index 7 means servoPositionNumber and the
        ' first dimension of servoPositionNames need at least eight entries.
        cboConfig1Servo7.Items.Clear()
        cboConfig2Servo7.Items.Clear()
        cboConfig3Servo7.Items.Clear()
        cboConfig4Servo7.Items.Clear()
        cboConfig5Servo7.Items.Clear()
        cboConfig6Servo7.Items.Clear()
        cboConfig7Servo7.Items.Clear()
        For positionIndex = 0 To frmMain.servoPositionNumber(7) - 1
            selectedText = frmMain.servoPositionNames(7, positionIndex)
            If selectedText.Length > 0 Then
                cboConfig0Servo7.Items.Add(selectedText)
                cboConfig1Servo7.Items.Add(selectedText)
                cboConfig2Servo7.Items.Add(selectedText)
                cboConfig3Servo7.Items.Add(selectedText)
                cboConfig4Servo7.Items.Add(selectedText)
                cboConfig5Servo7.Items.Add(selectedText)
                cboConfig6Servo7.Items.Add(selectedText)
                cboConfig7Servo7.Items.Add(selectedText)
            End If
        Next positionIndex
        cboConfig0Servo7.Refresh()
        cboConfig1Servo7.Refresh()
        cboConfig2Servo7.Refresh()
        cboConfig3Servo7.Refresh()
        cboConfig4Servo7.Refresh()
        cboConfig5Servo7.Refresh()
        cboConfig6Servo7.Refresh()
        cboConfig7Servo7.Refresh()
        ' As for the other servos, only the configuration 0 box is counted, because all eight
        ' servo 7 boxes hold identical lists.
        If cboConfig0Servo7.Items.Count = 0 Then
            cboConfig0Servo7.Enabled = False
            cboConfig1Servo7.Enabled = False
            cboConfig2Servo7.Enabled = False
            cboConfig3Servo7.Enabled = False
            cboConfig4Servo7.Enabled = False
            cboConfig5Servo7.Enabled = False
            cboConfig6Servo7.Enabled = False
            cboConfig7Servo7.Enabled = False
        Else
            cboConfig0Servo7.SelectedIndex = 0
            cboConfig1Servo7.SelectedIndex = 0
            cboConfig2Servo7.SelectedIndex = 0
            cboConfig3Servo7.SelectedIndex = 0
            cboConfig4Servo7.SelectedIndex = 0
            cboConfig5Servo7.SelectedIndex = 0
            cboConfig6Servo7.SelectedIndex = 0
            cboConfig7Servo7.SelectedIndex = 0
        End If

        ' Set the configuration names
        txtServoConfig0.Text = frmMain.servoConfig.configurationNames(0)
        ' The configuration name boxes are read from frmMain.servoConfig, not from the backup. For
        ' every index the backup copied, both hold the same name here. Indices 0 to 7 are fixed,
        ' so configurationNames needs at least eight entries whatever numServoConfigurations says.
        txtServoConfig1.Text = frmMain.servoConfig.configurationNames(1)
        txtServoConfig2.Text = frmMain.servoConfig.configurationNames(2)
        txtServoConfig3.Text = frmMain.servoConfig.configurationNames(3)
        txtServoConfig4.Text = frmMain.servoConfig.configurationNames(4)
        txtServoConfig5.Text = frmMain.servoConfig.configurationNames(5)
        txtServoConfig6.Text = frmMain.servoConfig.configurationNames(6)
        txtServoConfig7.Text = frmMain.servoConfig.configurationNames(7)

        ' Set the servo positions for configuration #0
        If ((cboConfig0Servo0.Items.Count > frmMain.servoConfig.servoPositions(0, 0)) And (cboConfig0Servo0.Items.Count > 0)) Then
            ' This line runs only when the list is non-empty and the stored index is smaller
            ' than its item count. For any other stored value the first entry chosen earlier stays
            ' selected. Example: with 5 items, a stored 3 selects the fourth name, and a stored 9
            ' is skipped so the list stays on item 0. VB's And evaluates both tests every time;
            ' neither has side effects, so their order does not matter.
            cboConfig0Servo0.SelectedIndex = frmMain.servoConfig.servoPositions(0, 0)
        End If
        ' The remaining checks follow one rule: servoPositions(c, s) sets the box named for
        ' configuration c and servo s. The second test changes the outcome only for a negative
        ' stored value. With an empty, disabled list and a stored -1, the test 0 > -1 passes but
        ' Count > 0 fails, so the box is not touched.
        If ((cboConfig0Servo1.Items.Count > frmMain.servoConfig.servoPositions(0, 1)) And (cboConfig0Servo1.Items.Count > 0)) Then
            cboConfig0Servo1.SelectedIndex = frmMain.servoConfig.servoPositions(0, 1)
        End If
        If ((cboConfig0Servo2.Items.Count > frmMain.servoConfig.servoPositions(0, 2)) And (cboConfig0Servo2.Items.Count > 0)) Then
            cboConfig0Servo2.SelectedIndex = frmMain.servoConfig.servoPositions(0, 2)
        End If
        If ((cboConfig0Servo3.Items.Count > frmMain.servoConfig.servoPositions(0, 3)) And (cboConfig0Servo3.Items.Count > 0)) Then
            cboConfig0Servo3.SelectedIndex = frmMain.servoConfig.servoPositions(0, 3)
        End If
        If ((cboConfig0Servo4.Items.Count > frmMain.servoConfig.servoPositions(0, 4)) And (cboConfig0Servo4.Items.Count > 0)) Then
            cboConfig0Servo4.SelectedIndex = frmMain.servoConfig.servoPositions(0, 4)
        End If
        If ((cboConfig0Servo5.Items.Count > frmMain.servoConfig.servoPositions(0, 5)) And (cboConfig0Servo5.Items.Count > 0)) Then
            cboConfig0Servo5.SelectedIndex = frmMain.servoConfig.servoPositions(0, 5)
        End If
        If ((cboConfig0Servo6.Items.Count > frmMain.servoConfig.servoPositions(0, 6)) And (cboConfig0Servo6.Items.Count > 0)) Then
            cboConfig0Servo6.SelectedIndex = frmMain.servoConfig.servoPositions(0, 6)
        End If
        If ((cboConfig0Servo7.Items.Count > frmMain.servoConfig.servoPositions(0, 7)) And (cboConfig0Servo7.Items.Count > 0)) Then
            cboConfig0Servo7.SelectedIndex = frmMain.servoConfig.servoPositions(0, 7)
        End If

        ' Set the servo positions for configuration #1
        If ((cboConfig1Servo0.Items.Count > frmMain.servoConfig.servoPositions(1, 0)) And (cboConfig1Servo0.Items.Count > 0)) Then
            ' Configuration 1 reads row 1 of servoPositions. Each box's list was already filled
            ' and set to item 0, so a stored index that fails the test leaves that box on its
            ' first item rather than empty.
            cboConfig1Servo0.SelectedIndex = frmMain.servoConfig.servoPositions(1, 0)
        End If
        If ((cboConfig1Servo1.Items.Count > frmMain.servoConfig.servoPositions(1, 1)) And (cboConfig1Servo1.Items.Count > 0)) Then
            cboConfig1Servo1.SelectedIndex = frmMain.servoConfig.servoPositions(1, 1)
        End If
        If ((cboConfig1Servo2.Items.Count > frmMain.servoConfig.servoPositions(1, 2)) And (cboConfig1Servo2.Items.Count > 0)) Then
            cboConfig1Servo2.SelectedIndex = frmMain.servoConfig.servoPositions(1, 2)
        End If
        If ((cboConfig1Servo3.Items.Count > frmMain.servoConfig.servoPositions(1, 3)) And (cboConfig1Servo3.Items.Count > 0)) Then
            cboConfig1Servo3.SelectedIndex = frmMain.servoConfig.servoPositions(1, 3)
        End If
        If ((cboConfig1Servo4.Items.Count > frmMain.servoConfig.servoPositions(1, 4)) And (cboConfig1Servo4.Items.Count > 0)) Then
            cboConfig1Servo4.SelectedIndex = frmMain.servoConfig.servoPositions(1, 4)
        End If
        If ((cboConfig1Servo5.Items.Count > frmMain.servoConfig.servoPositions(1, 5)) And (cboConfig1Servo5.Items.Count > 0)) Then
            cboConfig1Servo5.SelectedIndex = frmMain.servoConfig.servoPositions(1, 5)
        End If
        If ((cboConfig1Servo6.Items.Count > frmMain.servoConfig.servoPositions(1, 6)) And (cboConfig1Servo6.Items.Count > 0)) Then
            cboConfig1Servo6.SelectedIndex = frmMain.servoConfig.servoPositions(1, 6)
        End If
        If ((cboConfig1Servo7.Items.Count > frmMain.servoConfig.servoPositions(1, 7)) And (cboConfig1Servo7.Items.Count > 0)) Then
            cboConfig1Servo7.SelectedIndex = frmMain.servoConfig.servoPositions(1, 7)
        End If

        ' Set the servo positions for configuration #2
        If ((cboConfig2Servo0.Items.Count > frmMain.servoConfig.servoPositions(2, 0)) And (cboConfig2Servo0.Items.Count > 0)) Then
            ' Configuration 2. If the stored value type allows negatives, a stored -1 with a
            ' non-empty list passes both tests. SelectedIndex is then set to -1, which leaves the
            ' box with no selection. A value below -1 would pass the tests too, but the assignment
            ' raises ArgumentOutOfRangeException.
            cboConfig2Servo0.SelectedIndex = frmMain.servoConfig.servoPositions(2, 0)
        End If
        If ((cboConfig2Servo1.Items.Count > frmMain.servoConfig.servoPositions(2, 1)) And (cboConfig2Servo1.Items.Count > 0)) Then
            cboConfig2Servo1.SelectedIndex = frmMain.servoConfig.servoPositions(2, 1)
        End If
        If ((cboConfig2Servo2.Items.Count > frmMain.servoConfig.servoPositions(2, 2)) And (cboConfig2Servo2.Items.Count > 0)) Then
            cboConfig2Servo2.SelectedIndex = frmMain.servoConfig.servoPositions(2, 2)
        End If
        If ((cboConfig2Servo3.Items.Count > frmMain.servoConfig.servoPositions(2, 3)) And (cboConfig2Servo3.Items.Count > 0)) Then
            cboConfig2Servo3.SelectedIndex = frmMain.servoConfig.servoPositions(2, 3)
        End If
        If ((cboConfig2Servo4.Items.Count > frmMain.servoConfig.servoPositions(2, 4)) And (cboConfig2Servo4.Items.Count > 0)) Then
            cboConfig2Servo4.SelectedIndex = frmMain.servoConfig.servoPositions(2, 4)
        End If
        If ((cboConfig2Servo5.Items.Count > frmMain.servoConfig.servoPositions(2, 5)) And (cboConfig2Servo5.Items.Count > 0)) Then
            cboConfig2Servo5.SelectedIndex = frmMain.servoConfig.servoPositions(2, 5)
        End If
        If ((cboConfig2Servo6.Items.Count > frmMain.servoConfig.servoPositions(2, 6)) And (cboConfig2Servo6.Items.Count > 0)) Then
            cboConfig2Servo6.SelectedIndex = frmMain.servoConfig.servoPositions(2, 6)
        End If
        If ((cboConfig2Servo7.Items.Count > frmMain.servoConfig.servoPositions(2, 7)) And (cboConfig2Servo7.Items.Count > 0)) Then
            cboConfig2Servo7.SelectedIndex = frmMain.servoConfig.servoPositions(2, 7)
        End If

        ' Set the servo positions for configuration #3
        If ((cboConfig3Servo0.Items.Count > frmMain.servoConfig.servoPositions(3, 0)) And (cboConfig3Servo0.Items.Count > 0)) Then
            ' Configuration 3. The test compares against the box's item count, not
            ' servoPositionNumber. A stored slot number can therefore be rejected when empty names
            ' shortened the list; for example, three items from four slots rejects a stored 3.
            cboConfig3Servo0.SelectedIndex = frmMain.servoConfig.servoPositions(3, 0)
        End If
        If ((cboConfig3Servo1.Items.Count > frmMain.servoConfig.servoPositions(3, 1)) And (cboConfig3Servo1.Items.Count > 0)) Then
            cboConfig3Servo1.SelectedIndex = frmMain.servoConfig.servoPositions(3, 1)
        End If
        If ((cboConfig3Servo2.Items.Count > frmMain.servoConfig.servoPositions(3, 2)) And (cboConfig3Servo2.Items.Count > 0)) Then
            cboConfig3Servo2.SelectedIndex = frmMain.servoConfig.servoPositions(3, 2)
        End If
        If ((cboConfig3Servo3.Items.Count > frmMain.servoConfig.servoPositions(3, 3)) And (cboConfig3Servo3.Items.Count > 0)) Then
            cboConfig3Servo3.SelectedIndex = frmMain.servoConfig.servoPositions(3, 3)
        End If
        If ((cboConfig3Servo4.Items.Count > frmMain.servoConfig.servoPositions(3, 4)) And (cboConfig3Servo4.Items.Count > 0)) Then
            cboConfig3Servo4.SelectedIndex = frmMain.servoConfig.servoPositions(3, 4)
        End If
        If ((cboConfig3Servo5.Items.Count > frmMain.servoConfig.servoPositions(3, 5)) And (cboConfig3Servo5.Items.Count > 0)) Then
            cboConfig3Servo5.SelectedIndex = frmMain.servoConfig.servoPositions(3, 5)
        End If
        If ((cboConfig3Servo6.Items.Count > frmMain.servoConfig.servoPositions(3, 6)) And (cboConfig3Servo6.Items.Count > 0)) Then
            cboConfig3Servo6.SelectedIndex = frmMain.servoConfig.servoPositions(3, 6)
        End If
        If ((cboConfig3Servo7.Items.Count > frmMain.servoConfig.servoPositions(3, 7)) And (cboConfig3Servo7.Items.Count > 0)) Then
            cboConfig3Servo7.SelectedIndex = frmMain.servoConfig.servoPositions(3, 7)
        End If

        ' Set the servo positions for configuration #4
        If ((cboConfig4Servo0.Items.Count > frmMain.servoConfig.servoPositions(4, 0)) And (cboConfig4Servo0.Items.Count > 0)) Then
            ' Configuration 4. Each assignment that moves a box away from item 0 raises
            ' SelectedIndexChanged a second time for that box, after the default selection made
            ' earlier.
            cboConfig4Servo0.SelectedIndex = frmMain.servoConfig.servoPositions(4, 0)
        End If
        If ((cboConfig4Servo1.Items.Count > frmMain.servoConfig.servoPositions(4, 1)) And (cboConfig4Servo1.Items.Count > 0)) Then
            cboConfig4Servo1.SelectedIndex = frmMain.servoConfig.servoPositions(4, 1)
        End If
        If ((cboConfig4Servo2.Items.Count > frmMain.servoConfig.servoPositions(4, 2)) And (cboConfig4Servo2.Items.Count > 0)) Then
            cboConfig4Servo2.SelectedIndex = frmMain.servoConfig.servoPositions(4, 2)
        End If
        If ((cboConfig4Servo3.Items.Count > frmMain.servoConfig.servoPositions(4, 3)) And (cboConfig4Servo3.Items.Count > 0)) Then
            cboConfig4Servo3.SelectedIndex = frmMain.servoConfig.servoPositions(4, 3)
        End If
        If ((cboConfig4Servo4.Items.Count > frmMain.servoConfig.servoPositions(4, 4)) And (cboConfig4Servo4.Items.Count > 0)) Then
            cboConfig4Servo4.SelectedIndex = frmMain.servoConfig.servoPositions(4, 4)
        End If
        If ((cboConfig4Servo5.Items.Count > frmMain.servoConfig.servoPositions(4, 5)) And (cboConfig4Servo5.Items.Count > 0)) Then
            cboConfig4Servo5.SelectedIndex = frmMain.servoConfig.servoPositions(4, 5)
        End If
        If ((cboConfig4Servo6.Items.Count > frmMain.servoConfig.servoPositions(4, 6)) And (cboConfig4Servo6.Items.Count > 0)) Then
            cboConfig4Servo6.SelectedIndex = frmMain.servoConfig.servoPositions(4, 6)
        End If
        If ((cboConfig4Servo7.Items.Count > frmMain.servoConfig.servoPositions(4, 7)) And (cboConfig4Servo7.Items.Count > 0)) Then
            cboConfig4Servo7.SelectedIndex = frmMain.servoConfig.servoPositions(4, 7)
        End If

        ' Set the servo positions for configuration #5
        If ((cboConfig5Servo0.Items.Count > frmMain.servoConfig.servoPositions(5, 0)) And (cboConfig5Servo0.Items.Count > 0)) Then
            ' Configuration 5 reads row 5. servoPositions must have at least eight rows and eight
            ' columns, since these fixed indices are used whatever numServoConfigurations and
            ' numServos say.
            cboConfig5Servo0.SelectedIndex = frmMain.servoConfig.servoPositions(5, 0)
        End If
        If ((cboConfig5Servo1.Items.Count > frmMain.servoConfig.servoPositions(5, 1)) And (cboConfig5Servo1.Items.Count > 0)) Then
            cboConfig5Servo1.SelectedIndex = frmMain.servoConfig.servoPositions(5, 1)
        End If
        If ((cboConfig5Servo2.Items.Count > frmMain.servoConfig.servoPositions(5, 2)) And (cboConfig5Servo2.Items.Count > 0)) Then
            cboConfig5Servo2.SelectedIndex = frmMain.servoConfig.servoPositions(5, 2)
        End If
        If ((cboConfig5Servo3.Items.Count > frmMain.servoConfig.servoPositions(5, 3)) And (cboConfig5Servo3.Items.Count > 0)) Then
            cboConfig5Servo3.SelectedIndex = frmMain.servoConfig.servoPositions(5, 3)
        End If
        If ((cboConfig5Servo4.Items.Count > frmMain.servoConfig.servoPositions(5, 4)) And (cboConfig5Servo4.Items.Count > 0)) Then
            cboConfig5Servo4.SelectedIndex = frmMain.servoConfig.servoPositions(5, 4)
        End If
        If ((cboConfig5Servo5.Items.Count > frmMain.servoConfig.servoPositions(5, 5)) And (cboConfig5Servo5.Items.Count > 0)) Then
            cboConfig5Servo5.SelectedIndex = frmMain.servoConfig.servoPositions(5, 5)
        End If
        If ((cboConfig5Servo6.Items.Count > frmMain.servoConfig.servoPositions(5, 6)) And (cboConfig5Servo6.Items.Count > 0)) Then
            cboConfig5Servo6.SelectedIndex = frmMain.servoConfig.servoPositions(5, 6)
        End If
        If ((cboConfig5Servo7.Items.Count > frmMain.servoConfig.servoPositions(5, 7)) And (cboConfig5Servo7.Items.Count > 0)) Then
            cboConfig5Servo7.SelectedIndex = frmMain.servoConfig.servoPositions(5, 7)
        End If

        ' Set the servo positions for configuration #6
        If ((cboConfig6Servo0.Items.Count > frmMain.servoConfig.servoPositions(6, 0)) And (cboConfig6Servo0.Items.Count > 0)) Then
            ' Configuration 6 reads row 6, with the same bounds test against each box's own item
            ' count.
            cboConfig6Servo0.SelectedIndex = frmMain.servoConfig.servoPositions(6, 0)
        End If
        If ((cboConfig6Servo1.Items.Count > frmMain.servoConfig.servoPositions(6, 1)) And (cboConfig6Servo1.Items.Count > 0)) Then
            cboConfig6Servo1.SelectedIndex = frmMain.servoConfig.servoPositions(6, 1)
        End If
        If ((cboConfig6Servo2.Items.Count > frmMain.servoConfig.servoPositions(6, 2)) And (cboConfig6Servo2.Items.Count > 0)) Then
            cboConfig6Servo2.SelectedIndex = frmMain.servoConfig.servoPositions(6, 2)
        End If
        If ((cboConfig6Servo3.Items.Count > frmMain.servoConfig.servoPositions(6, 3)) And (cboConfig6Servo3.Items.Count > 0)) Then
            cboConfig6Servo3.SelectedIndex = frmMain.servoConfig.servoPositions(6, 3)
        End If
        If ((cboConfig6Servo4.Items.Count > frmMain.servoConfig.servoPositions(6, 4)) And (cboConfig6Servo4.Items.Count > 0)) Then
            cboConfig6Servo4.SelectedIndex = frmMain.servoConfig.servoPositions(6, 4)
        End If
        If ((cboConfig6Servo5.Items.Count > frmMain.servoConfig.servoPositions(6, 5)) And (cboConfig6Servo5.Items.Count > 0)) Then
            cboConfig6Servo5.SelectedIndex = frmMain.servoConfig.servoPositions(6, 5)
        End If
        If ((cboConfig6Servo6.Items.Count > frmMain.servoConfig.servoPositions(6, 6)) And (cboConfig6Servo6.Items.Count > 0)) Then
            cboConfig6Servo6.SelectedIndex = frmMain.servoConfig.servoPositions(6, 6)
        End If
        If ((cboConfig6Servo7.Items.Count > frmMain.servoConfig.servoPositions(6, 7)) And (cboConfig6Servo7.Items.Count > 0)) Then
            cboConfig6Servo7.SelectedIndex = frmMain.servoConfig.servoPositions(6, 7)
        End If

        ' Set the servo positions for configuration #7
        If ((cboConfig7Servo0.Items.Count > frmMain.servoConfig.servoPositions(7, 0)) And (cboConfig7Servo0.Items.Count > 0)) Then
            ' Configuration 7 reads row 7, the last row, so servoPositions must reach index 7 in
            ' its first dimension.
            cboConfig7Servo0.SelectedIndex = frmMain.servoConfig.servoPositions(7, 0)
        End If
        If ((cboConfig7Servo1.Items.Count > frmMain.servoConfig.servoPositions(7, 1)) And (cboConfig7Servo1.Items.Count > 0)) Then
            cboConfig7Servo1.SelectedIndex = frmMain.servoConfig.servoPositions(7, 1)
        End If
        If ((cboConfig7Servo2.Items.Count > frmMain.servoConfig.servoPositions(7, 2)) And (cboConfig7Servo2.Items.Count > 0)) Then
            cboConfig7Servo2.SelectedIndex = frmMain.servoConfig.servoPositions(7, 2)
        End If
        If ((cboConfig7Servo3.Items.Count > frmMain.servoConfig.servoPositions(7, 3)) And (cboConfig7Servo3.Items.Count > 0)) Then
            cboConfig7Servo3.SelectedIndex = frmMain.servoConfig.servoPositions(7, 3)
        End If
        If ((cboConfig7Servo4.Items.Count > frmMain.servoConfig.servoPositions(7, 4)) And (cboConfig7Servo4.Items.Count > 0)) Then
            cboConfig7Servo4.SelectedIndex = frmMain.servoConfig.servoPositions(7, 4)
        End If
        If ((cboConfig7Servo5.Items.Count > frmMain.servoConfig.servoPositions(7, 5)) And (cboConfig7Servo5.Items.Count > 0)) Then
            cboConfig7Servo5.SelectedIndex = frmMain.servoConfig.servoPositions(7, 5)
        End If
        If ((cboConfig7Servo6.Items.Count > frmMain.servoConfig.servoPositions(7, 6)) And (cboConfig7Servo6.Items.Count > 0)) Then
            cboConfig7Servo6.SelectedIndex = frmMain.servoConfig.servoPositions(7, 6)
        End If
        If ((cboConfig7Servo7.Items.Count > frmMain.servoConfig.servoPositions(7, 7)) And (cboConfig7Servo7.Items.Count > 0)) Then
            ' This is the method's last assignment. After it, each box whose stored index passed
            ' the test is set to that index, and every other non-empty box keeps item 0. The
            ' backup still holds the values copied at the start of Load.
            cboConfig7Servo7.SelectedIndex = frmMain.servoConfig.servoPositions(7, 7)
        End If

    End Sub

End Class
