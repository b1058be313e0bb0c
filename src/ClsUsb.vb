''' <summary>
''' Wraps FTD2XX driver calls for a single device, sharing one handle and an open flag across every
''' method. Call one of the three open functions first; each returns -1 if a device is already open.
''' After that come SetConfig, SetTimeout and Purge, which return FT_DEVICE_NOT_OPENED while closed.
''' Then Send and Receive, which do not check the flag, return byte counts and store the driver
''' status in SendStatus and ReceiveStatus. DeviceClose ends the session.
''' </summary>
Friend Class ClsUsb
    ''' <summary>
    ''' Result of the most recent open, configure, timeout or purge call, overwritten by each of
    ''' them.
    ''' </summary>
    Private FT_Result As FTD2XX.FT_RESULT_t    '関数戻り値用変数
    Private FT_IoStatus As Integer                          'USBのIO接続関数戻り値用変数
    ''' <summary>
    ''' Receive asks the driver for at most this many bytes per call.
    ''' </summary>
    Private Const FT_IN_BUFFER_SZ As Integer = 65536        '受信バッファ65536byte
    Private Const FT_OUT_BUFFER_SZ As Integer = 1024        '送信バッファ1024byte
    ''' <summary>
    ''' Filled ByRef by the open functions and passed to every later driver call; DeviceClose leaves
    ''' the value in place.
    ''' </summary>
    Private myHandle As Integer                             'USBデバイスのハンドル
    Private myDeviceCount As Integer = 0                    'USBデバイスの接続数
    Private myDeviceOpenFlag As Boolean = False             'USBデバイスをオープンしているか否か：オープン中=True オープンしていない=False
    Private mySendStatus As Integer = 0                     '送信結果
    Private myReceiveStatus As Integer = 0                  '受信結果
    Private myCbusDirection As Integer                      '未使用
    Private myCbusData As Integer                           '未使用

    ''' <summary>
    ''' Driver status of the latest Send; stays 0 until the first Send.
    ''' </summary>
    ReadOnly Property SendStatus() As Integer
        Get
            Return mySendStatus
        End Get
    End Property
    ReadOnly Property ReceiveStatus() As Integer
        Get
            Return myReceiveStatus
        End Get
    End Property
    Public Function DeviceOpenByIndex(ByVal Index As Integer) As Integer

        '既にデバイスオープン中の場合はエラー
        If myDeviceOpenFlag Then
            ' The existing handle is kept, so the already-open device stays usable.
            FT_Result = CType(-1, FTD2XX.FT_RESULT_t)
            DeviceOpenByIndex = FT_Result
            Exit Function
        End If

        FT_Result = CType(FTD2XX.FT_OpenByIndex(Index, myHandle), FTD2XX.FT_RESULT_t)

        ' Zero is the driver's success result; any other result leaves the flag False, so the
        ' configure calls refuse to run.
        If FT_Result = 0 Then
            myDeviceOpenFlag = True
        Else
            myDeviceOpenFlag = False
        End If

        DeviceOpenByIndex = FT_Result


    End Function
    Public Function DeviceOpenBySerialNumber(ByVal strSerialNo As String) As Integer

        '既にデバイスオープン中の場合はエラー
        If myDeviceOpenFlag Then
            FT_Result = CType(-1, FTD2XX.FT_RESULT_t)
            DeviceOpenBySerialNumber = FT_Result
            Exit Function
        End If

        FT_Result = CType(FTD2XX.FT_OpenBySerialNumber(strSerialNo, FTD2XX.FT_OPEN_BY_SERIAL_NUMBER, myHandle), FTD2XX.FT_RESULT_t)

        If FT_Result = 0 Then
            myDeviceOpenFlag = True
        Else
            myDeviceOpenFlag = False
        End If

        DeviceOpenBySerialNumber = FT_Result


    End Function
    Public Function DeviceOpenByDescription(ByVal strDescription As String) As Integer

        '既にデバイスオープン中の場合はエラー
        If myDeviceOpenFlag Then
            FT_Result = CType(-1, FTD2XX.FT_RESULT_t)
            DeviceOpenByDescription = FT_Result
            Exit Function
        End If

        FT_Result = CType(FTD2XX.FT_OpenByDescription(strDescription, FTD2XX.FT_OPEN_BY_DESCRIPTION, myHandle), FTD2XX.FT_RESULT_t)

        If FT_Result = 0 Then
            myDeviceOpenFlag = True
        Else
            myDeviceOpenFlag = False
        End If

        DeviceOpenByDescription = FT_Result


    End Function
    Public Function DeviceClose() As Integer

        ' The flag is cleared before FT_Close runs, so even if closing fails, the object counts as
        ' closed and can be opened again.
        myDeviceOpenFlag = False

        DeviceClose = FTD2XX.FT_Close(myHandle)

    End Function
    ''' <summary>
    ''' Sets the baud rate first, then the data characteristics, and only if the baud step returned
    ''' 0, so the value returned is the first failing result or 0.
    ''' </summary>
    Public Function SetConfig(ByVal baud As UsbModule.EnumUSB_CONFIG_BAUDRATE, ByVal parity As UsbModule.EnumUSB_CONFIG_PARITY, ByVal databits As UsbModule.EnumUSB_CONFIG_DATA_BITS, ByVal stopbits As UsbModule.EnumUSB_CONFIG_STOP_BITS) As Integer

        'デバイスがオープンされていない場合はエラー
        If Not myDeviceOpenFlag Then
            FT_Result = FTD2XX.FT_RESULT_t.FT_DEVICE_NOT_OPENED
        Else
            '通信速度の設定
            FT_Result = CType(FTD2XX.FT_SetBaudRate(myHandle, CType(baud, Integer)), FTD2XX.FT_RESULT_t)
            '各種パラメータの設定
            If FT_Result = 0 Then
                ' The driver takes data bits, stop bits and parity in that order, which is not the
                ' order of this method's parameters.
                FT_Result = CType(FTD2XX.FT_SetDataCharacteristics(myHandle, CType(databits, Byte), CType(stopbits, Byte), CType(parity, Byte)), FTD2XX.FT_RESULT_t)
            End If
        End If

        SetConfig = FT_Result

    End Function
    Public Function SetTimeout(ByVal ReceiveTimeout As Integer, ByVal SendTimeout As Integer) As Integer

        If Not myDeviceOpenFlag Then
            FT_Result = FTD2XX.FT_RESULT_t.FT_DEVICE_NOT_OPENED
        Else
            FT_Result = CType(FTD2XX.FT_SetTimeouts(myHandle, ReceiveTimeout, SendTimeout), FTD2XX.FT_RESULT_t)
        End If

        SetTimeout = FT_Result

    End Function
    Public Function Purge() As FTD2XX.FT_RESULT_t

        If Not myDeviceOpenFlag Then
            FT_Result = FTD2XX.FT_RESULT_t.FT_DEVICE_NOT_OPENED
        Else
            ' OR-ing the two flags clears the receive and transmit buffers in one call.
            FT_Result = CType(FTD2XX.FT_Purge(myHandle, (FTD2XX.FT_PURGE_RX Or FTD2XX.FT_PURGE_TX)), FTD2XX.FT_RESULT_t)
        End If

        Purge = FT_Result

    End Function
    ''' <summary>
    ''' Len counts characters, and that count is passed as the length to write.
    ''' </summary>
    Public Function Send(ByVal strSendData As String) As Integer
        Dim lngDataLen As Integer
        Dim lngBytesSent As Integer

        '送信データ長
        lngDataLen = Len(strSendData)

        '送信データ
        FT_IoStatus = FTD2XX.FT_Write_String(myHandle, strSendData, lngDataLen, lngBytesSent)

        mySendStatus = FT_IoStatus

        ' The driver may report fewer bytes written than requested; callers must check SendStatus
        ' for errors.
        Send = lngBytesSent
    End Function
    Public Function Receive(ByRef strReceiveData As String) As Integer

        Dim lngDataLen As Integer
        Dim lngBytesReturned As Integer
        Dim strRcvBuff As String

        lngDataLen = FT_IN_BUFFER_SZ
        ' The buffer is padded with spaces one character past the requested size.
        strRcvBuff = Space(lngDataLen + 1)
        FT_IoStatus = FTD2XX.FT_Read_String(myHandle, strRcvBuff, FT_IN_BUFFER_SZ, lngBytesReturned)
        ' Only the first lngBytesReturned characters are received data and the padding is cut off;
        ' with zero bytes the output is an empty string.
        If lngBytesReturned <> 0 Then
            strReceiveData = Left(strRcvBuff, lngBytesReturned)
        Else
            strReceiveData = ""
        End If


        myReceiveStatus = FT_IoStatus

        Receive = lngBytesReturned
    End Function

End Class
