Imports QuateVia

''' <summary>
''' Tests clsDRAVIRIO on its own, against the controller memory that Controller.Attach writes. Each
''' test attaches a fresh memory, opens the device by description, and closes it at the end. The
''' tests then check either what the class reads back or the command lines the device logged.
''' </summary>
Public Class DRAVIRIOTests
    ''' <summary>
    ''' Passes Nothing to the constructor and opens by the description "DRAVIRIO_0". The assert
    ''' fails the test at once unless the open left FT_OK.
    ''' </summary>
    Private Function OpenController() As clsDRAVIRIO
        Dim controller As New clsDRAVIRIO(Nothing)
        controller.Open_USB_Device_By_Description("DRAVIRIO_0")
        Assert.Equal(FTDIchip.FT_STATUS.FT_OK, controller.FT_Status)
        Return controller
    End Function

    <Fact>
    Public Sub Names_SetThenReadBack()
        Controller.Attach("Sn 4 Old")
        Dim dravirio As clsDRAVIRIO = OpenController()
        Assert.Equal("Old", dravirio.GetServoName(4))
        dravirio.SetServoName(4, "Iris Wheel")
        Assert.Equal("Iris Wheel", dravirio.GetServoName(4))
        ' An empty name reads back empty.
        Assert.Equal("", dravirio.GetServoPositionName(4, 0))
        dravirio.SetServoPositionName(4, 0, "Wide")
        Assert.Equal("Wide", dravirio.GetServoPositionName(4, 0))
        dravirio.Close_USB_Device()
    End Sub

    <Fact>
    Public Sub Commands_ReachTheControllerInTheirForm()
        Controller.Attach()
        Dim dravirio As clsDRAVIRIO = OpenController()
        dravirio.SetServoDutyCycle(3, 0.1)
        dravirio.SetServoDutyChangeRate(3, 0.5)
        dravirio.SetServoPositionDutyCycle(3, 2, 0.125)
        dravirio.SetServoPositionDutyCycle(3, 2)
        dravirio.GetFirmwareVersion()
        dravirio.Close_USB_Device()
        ' Duty values go out with three decimals, so 0.1 is sent as "0.100". Calling
        ' SetServoPositionDutyCycle without a duty sends only the servo and the position.
        Assert.Equal({"Sr 3 0.100", "Ac 3 0.500", "Si 3 2 0.125", "Si 3 2", "V?"}, Controller.Sent())
    End Sub
End Class
