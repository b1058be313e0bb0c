''' <summary>
''' USB層: ClsUsb のインスタンス Usb と、D2XX の番号に合わせた設定値。
''' </summary>
Module UsbModule
    Public Enum EnumUSB_OPENTYPE
        USB_OPEN_DESCRIPTION
    End Enum
    Public Enum EnumUSB_CONFIG_BAUDRATE
        BAUD_115200 = 115200
    End Enum
    Public Enum EnumUSB_CONFIG_PARITY
        PARITY_NONE = 0
    End Enum
    Public Enum EnumUSB_CONFIG_DATA_BITS
        DATA_8 = 8
    End Enum
    Public Enum EnumUSB_CONFIG_STOP_BITS
        STOP_1 = 0
    End Enum

    ''' <summary>
    ''' The single shared ClsUsb instance; every Usb_ function below goes through it, so open,
    ''' configure, purge and close all act on the same device.
    ''' </summary>
    Public Usb As New ClsUsb

    Public Function Usb_GetDeviceCount() As Integer
        Dim count As Integer = 0
        ' If the device list cannot be built, the count is reported as 0 rather than as an error,
        ' so callers simply see no devices.
        If FTD2XX.FT_CreateDeviceInfoList(count) <> FT_RESULT_t.FT_OK Then count = 0
        Return count
    End Function

    Public Function Usb_DeviceOpen(ByVal type As EnumUSB_OPENTYPE, ByVal name As String) As FT_RESULT_t
        Return CType(Usb.DeviceOpenByDescription(name), FT_RESULT_t)
    End Function

    ''' <summary>
    ''' 通信条件の設定後、受信待ちが戻るように読み出しタイムアウトを短く設定し、バッファを空にする。
    ''' </summary>
    Public Function Usb_SetConfig(ByVal baud As EnumUSB_CONFIG_BAUDRATE, ByVal parity As EnumUSB_CONFIG_PARITY, ByVal databits As EnumUSB_CONFIG_DATA_BITS, ByVal stopbits As EnumUSB_CONFIG_STOP_BITS) As FT_RESULT_t
        ' Each later step runs only while ret is still FT_OK, so the first failing step's code is
        ' returned and the steps after it are skipped.
        Dim ret As FT_RESULT_t = CType(Usb.SetConfig(baud, parity, databits, stopbits), FT_RESULT_t)
        If ret = FT_RESULT_t.FT_OK Then ret = CType(Usb.SetTimeout(20, 500), FT_RESULT_t)
        If ret = FT_RESULT_t.FT_OK Then ret = Usb.Purge()
        Return ret
    End Function

    Public Sub Usb_DeviceClose()
        Usb.DeviceClose()
    End Sub
End Module
