''' <summary>
''' FTDI's D2XX driver library (FTD2XX.dll): the calls the program makes and their status codes.
''' </summary>
Public Class FTDIchip
    Public Enum FT_STATUS
        FT_OK
        FT_INVALID_HANDLE
        FT_DEVICE_NOT_FOUND
    End Enum

    Public Const FT_OPEN_BY_DESCRIPTION As Integer = 2
    Public Const FT_PURGE_RX As Integer = 1
    Public Const FT_PURGE_TX As Integer = 2

    Public Declare Function FT_OpenEx Lib "FTD2XX.dll" (ByVal pArg1 As String, ByVal Flags As Integer, ByRef ftHandle As IntPtr) As FT_STATUS
    Public Declare Function FT_Close Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr) As FT_STATUS
    Public Declare Function FT_ResetDevice Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr) As FT_STATUS
    Public Declare Function FT_Purge Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr, ByVal Mask As Integer) As FT_STATUS
    Public Declare Function FT_GetQueueStatus Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr, ByRef dwRxBytes As Integer) As FT_STATUS
    Public Declare Function FT_Read Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr, ByVal lpBuffer() As Byte, ByVal dwBytesToRead As Integer, ByRef lpdwBytesReturned As Integer) As FT_STATUS
    Public Declare Function FT_Write Lib "FTD2XX.dll" (ByVal ftHandle As IntPtr, ByVal lpBuffer() As Byte, ByVal dwBytesToWrite As Integer, ByRef lpdwBytesWritten As Integer) As FT_STATUS
End Class

''' <summary>
''' One FTDI USB device opened through the D2XX driver. Every call leaves the driver's result in
''' FT_Status; Write_Data_Bytes sends from FT_Out_Buffer and Read_Data_Bytes receives into
''' FT_In_Buffer.
''' </summary>
Public Class FTDIUSBDevice
    Public FT_Status As FTDIchip.FT_STATUS
    Public FT_In_Buffer() As Byte = {}
    Public FT_Out_Buffer() As Byte = {}
    Private ftHandle As IntPtr = IntPtr.Zero

    Public Sub Open_USB_Device_By_Description(ByVal description As String)
        FT_Status = FTDIchip.FT_OpenEx(description, FTDIchip.FT_OPEN_BY_DESCRIPTION, ftHandle)
    End Sub

    Public Sub Close_USB_Device()
        FT_Status = FTDIchip.FT_Close(ftHandle)
    End Sub

    Public Sub Reset_USB_Device()
        FT_Status = FTDIchip.FT_ResetDevice(ftHandle)
    End Sub

    Public Sub Purge_USB_Device_In()
        FT_Status = FTDIchip.FT_Purge(ftHandle, FTDIchip.FT_PURGE_RX)
    End Sub

    Public Sub Purge_USB_Device_Out()
        FT_Status = FTDIchip.FT_Purge(ftHandle, FTDIchip.FT_PURGE_TX)
    End Sub

    ''' <summary>Returns the number of bytes waiting in the receive queue.</summary>
    Public Function Get_USB_Device_Queue_Status() As Integer
        Dim rxBytes As Integer = 0
        FT_Status = FTDIchip.FT_GetQueueStatus(ftHandle, rxBytes)
        Return rxBytes
    End Function

    ''' <summary>Reads up to count bytes into FT_In_Buffer and returns how many arrived.</summary>
    Public Function Read_Data_Bytes(ByVal count As Integer) As Integer
        Dim bytesReturned As Integer = 0
        ReDim FT_In_Buffer(count - 1)
        FT_Status = FTDIchip.FT_Read(ftHandle, FT_In_Buffer, count, bytesReturned)
        Return bytesReturned
    End Function

    ''' <summary>Sends the first count bytes of FT_Out_Buffer.</summary>
    Public Sub Write_Data_Bytes(ByVal count As Integer)
        Dim bytesWritten As Integer = 0
        FT_Status = FTDIchip.FT_Write(ftHandle, FT_Out_Buffer, count, bytesWritten)
    End Sub
End Class
