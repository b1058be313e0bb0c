''' <summary>
''' Runs a polling loop that exchanges framed text commands with a device over a USB serial link,
''' and stores the parsed replies in shared module fields and in the CellStatus records. Other code
''' queues work by setting a ..._SendRequest flag and filling the matching input fields. CommTask
''' then performs the send, stores the outcome in the paired ..._CommResult, clears the flag, and
''' runs one step of a three-step read of cell status, measured values and finish reports. Each
''' Comm_XXX wrapper calls a Send_XXX builder, which formats the command text and hands it to
''' SendCommand for STX/ETX/BCC/EOT framing. The wrapper then waits in GetReceiveData until
''' CommReceive has assembled one reply frame or a timeout or cancel flag is set. Per-cell commands
''' address the cell held in CN_Number, sent as a zero-based two-digit field, so callers must set
''' CN_Number before raising those flags.
''' </summary>
Module Comm
    ''' <summary>
    ''' Pairs a request flag with its result, the same pairing that the separate module fields below
    ''' use for each command.
    ''' </summary>
    Structure CommEvent_t
        Dim SendRequest As Boolean
        Dim CommResult As EnumCOMM_RESPONSE
    End Structure
    '
    Public CellDataGet_SendRequest(16) As Boolean
    ''' <summary>
    ''' One request flag and one result per channel, which CommTask walks from index 1 to MAX_CH;
    ''' the loop never touches slot 0.
    ''' </summary>
    Public CellDataGet_CommResult(16) As EnumCOMM_RESPONSE
    Public AwAdjust_Quick_SendRequest As Boolean
    Public AwAdjust_Quick_CommResult As EnumCOMM_RESPONSE
    ''' <summary>
    ''' Five coefficient sets, indices 0 to 4, are sent by WNA and filled back from the RNA reply;
    ''' slot 5 is neither read nor written in this module.
    ''' </summary>
    Public AwAdjust_Quick_Coefs(5) As AwAdjustCoefs_t
    Public AwAdjust_Stability_SendRequest As Boolean
    Public AwAdjust_Stability_CommResult As EnumCOMM_RESPONSE
    ''' <summary>
    ''' Same five-set layout as the quick coefficients, sent by WTA and filled back from the RTA
    ''' reply.
    ''' </summary>
    Public AwAdjust_Stability_Coefs(5) As AwAdjustCoefs_t
    Public CellAwAdjust_Quick_Get_SendRequest As Boolean
    Public CellAwAdjust_Quick_Get_CommResult As EnumCOMM_RESPONSE
    Public CellAwAdjust_Stability_Get_SendRequest As Boolean
    Public CellAwAdjust_Stability_Get_CommResult As EnumCOMM_RESPONSE
    Public MeasureCondition_SendRequest As Boolean
    Public MeasureCondition_CommResult As EnumCOMM_RESPONSE
    Public CalMode_SendRequest As Boolean
    Public CalMode_CommResult As EnumCOMM_RESPONSE
    Public CalCoefsAlarm_SendRequest As Boolean
    Public CalCoefsAlarm_CommResult As EnumCOMM_RESPONSE
    Public CoefsReset_SendRequest As Boolean
    Public CoefsReset_CommResult As EnumCOMM_RESPONSE
    Public CoefsSet_SendRequest As Boolean
    Public CoefsSet_CommResult As EnumCOMM_RESPONSE
    Public ResponseTimeCalValue_SendRequest As Boolean
    Public ResponseTimeCalValue_CommResult As EnumCOMM_RESPONSE
    Public CellDataSet_SendRequest As Boolean
    Public CellDataSet_CommResult As EnumCOMM_RESPONSE
    Public CellInit_SendRequest As Boolean
    Public CellInit_CommResult As EnumCOMM_RESPONSE
    Public AllStart_SendRequest As Boolean
    Public AllStart_CommResult As EnumCOMM_RESPONSE
    Public AllStop_SendRequest As Boolean
    Public AllStop_CommResult As EnumCOMM_RESPONSE
    Public CellAllStop_SendRequest As Boolean
    Public CellAllStop_CommResult As EnumCOMM_RESPONSE
    '
    Public SendRequest As Boolean
    ''' <summary>
    ''' Written by the status, measured-data and finish steps of the polling cycle in CommTask.
    ''' </summary>
    Public CommResult As EnumCOMM_RESPONSE
    '
    Public CN_Number As Integer
    ''' <summary>
    ''' Chooses the mode for the measured-data read: 0 reads with mode 2, 1 reads with
    ''' CalMeasureMode, and 2 reads with mode 0. It is also the value sent by the CAL command.
    ''' </summary>
    Public CalMode As Integer
    Public AwAdjust_Quick_LineType As Integer
    Public AwAdjust_Stability_LineType As Integer
    Public CalMeasureMode As Integer
    ''' <summary>
    ''' WHC:3 reads indices 1 to MAX_POINT_AW; index 0 is not sent.
    ''' </summary>
    Public AwCal_StdAw(3) As Single
    Public AwCal_LineType As Integer
    ''' <summary>
    ''' Only indices 1 and 2 go out in the WHC:1 message.
    ''' </summary>
    Public AwCal_Coefs(3) As AwAdjustCoefs_t
    ''' <summary>
    ''' Formatted with six digits in the WHC:0 message.
    ''' </summary>
    Public AwCal_SerialNo As Decimal
    Public AwCal_Comment As String
    Public AwCal_Name As String
    ''' <summary>
    ''' Each of these three flags becomes a 0 or 1 field of the SCI command.
    ''' </summary>
    Public CellInit_QuickSpan As Boolean
    Public CellInit_StabilitySpan As Boolean
    Public CellInit_Adj As Boolean
    ''' <summary>
    ''' Sent as at least two digits by WTM, and only after WMM has been accepted.
    ''' </summary>
    Public QuickAgingTime As Integer
    '
    Public MyCommTask As Task
    ''' <summary>
    ''' CommTask keeps polling while this is True; an I/O error on the status read sets it False and
    ''' ends the loop.
    ''' </summary>
    Public CommLoop As Boolean
    Public CommErrorFlag As Boolean
    ''' <summary>
    ''' Cleared every time the timeout timer is restarted; GetReceiveData stops waiting once it
    ''' reads True.
    ''' </summary>
    Public CommTimeoutFlag As Boolean
    ''' <summary>
    ''' Cleared at the start of each wait; setting it True ends the wait with COMM_RES_CANCEL.
    ''' </summary>
    Public CommCancelFlag As Boolean
    Public CommPortErrFlag As Boolean
    ''' <summary>
    ''' The three values sent by WRA, each scaled by 1000 on the wire.
    ''' </summary>
    Public ResponseTimeCalValue As ResponseTimeCalValue_t
    Public MeasureFlag As Boolean
    '
    Private ReceiveData As String
    ''' <summary>
    ''' Holds one complete reply from STX through EOT; while it is non-empty, GetReceiveData treats
    ''' a frame as ready.
    ''' </summary>
    Private ReceiveBuff As String
    ''' <summary>
    ''' Every chunk received since the last send. Unlike ReceiveData, it is not cleared when a frame
    ''' is extracted.
    ''' </summary>
    Private AllReceiveData As String
    Private myUsbDeviceCount As Integer
    ''' <summary>
    ''' Step of the polling cycle: 0 is the status read, 1 the measured-data read, 2 the finish
    ''' report.
    ''' </summary>
    Private CommProcStatus As Integer
    '
    Public Function Comm_CH_To_CN_Convert(ch As Integer) As Integer
        '
        Comm_CH_To_CN_Convert = ChConfig(DeviceInfo.UseCH_Select + 1, ch)
        '
    End Function
    '
    Sub CommTask()
        ' Each pass services every raised request once, in a fixed order, and then runs a single
        ' step of the polling cycle. Queued commands therefore go out between the status, data and
        ' finish steps rather than after a full cycle. For most commands the flag is cleared only
        ' after the result is stored, so a caller that sees the flag go False can read the result
        ' at once.
        Dim i As Integer
        Dim cn As Integer
        '
        While (CommLoop = True)
            '
            If (AwAdjust_Quick_SendRequest = True) Then
                ' Sends the five quick coefficient sets for the cell in CN_Number; the reply text
                ' is discarded and only the response code is kept.
                AwAdjust_Quick_CommResult = Comm_AwAdjust_Quick_Send()
                AwAdjust_Quick_SendRequest = False
            End If
            If (AwAdjust_Stability_SendRequest = True) Then
                AwAdjust_Stability_CommResult = Comm_AwAdjust_Stability_Send()
                AwAdjust_Stability_SendRequest = False
            End If
            If (CalCoefsAlarm_SendRequest = True) Then
                ' The alarm limits come from MakerSetData rather than from fields of this module.
                CalCoefsAlarm_CommResult = Comm_CalCoefs_Send()
                CalCoefsAlarm_SendRequest = False
            End If
            ' On success the reply overwrites AwAdjust_Quick_LineType and AwAdjust_Quick_Coefs. A
            ' later quick send therefore writes back the same values unless they are edited in
            ' between.
            If (CellAwAdjust_Quick_Get_SendRequest = True) Then
                CellAwAdjust_Quick_Get_CommResult = Comm_CellAwAdjust_Quick_Get_Send()
                CellAwAdjust_Quick_Get_SendRequest = False
            End If
            If (CellAwAdjust_Stability_Get_SendRequest = True) Then
                CellAwAdjust_Stability_Get_CommResult = Comm_CellAwAdjust_Stability_Get_Send()
                CellAwAdjust_Stability_Get_SendRequest = False
            End If
            If (MeasureCondition_SendRequest = True) Then
                ' Sends WMM and then WTM; the stored result is the first failure, or the WTM
                ' result when both run.
                MeasureCondition_CommResult = Comm_MeasureConditionSend()
                MeasureCondition_SendRequest = False
            End If
            If (CalMode_SendRequest = True) Then
                CalMode_CommResult = Comm_CalModeSend()
                CalMode_SendRequest = False
            End If
            If (CoefsReset_SendRequest = True) Then
                ' Sends the cell in CN_Number together with CalMeasureMode.
                CoefsReset_CommResult = Comm_CoefsResetSend()
                CoefsReset_SendRequest = False
            End If
            If (CoefsSet_SendRequest = True) Then
                ' Four WHC messages in order; a failing step stops the remaining ones.
                CoefsSet_CommResult = Comm_CoefsSetSend()
                CoefsSet_SendRequest = False
            End If
            If (ResponseTimeCalValue_SendRequest = True) Then
                ResponseTimeCalValue_CommResult = Comm_ResponseTimeCalValueSend()
                ResponseTimeCalValue_SendRequest = False
            End If
            '
            For i = 1 To MAX_CH
                '
                If (CellDataGet_SendRequest(i) = True) Then
                    ' Each per-cell request converts its channel into CN_Number just before the
                    ' send. The previous CN_Number is restored afterwards for the CellDataSet and
                    ' CellInit sends later in the same pass.
                    cn = CN_Number
                    ' The cell number comes from the ChConfig row chosen by
                    ' DeviceInfo.UseCH_Select + 1, at column i.
                    CN_Number = Comm_CH_To_CN_Convert(i)
                    CellDataGet_CommResult(i) = Comm_CellDataGetSend()
                    CN_Number = cn
                    CellDataGet_SendRequest(i) = False
                End If
            Next
            '
            If (CellDataSet_SendRequest = True) Then
                ' CellDataSet and CellInit run after the per-cell reads, with CN_Number back at
                ' the value the caller set.
                CellDataSet_CommResult = Comm_CellDataSetSend()
                CellDataSet_SendRequest = False
            End If
            If (CellInit_SendRequest = True) Then
                CellInit_CommResult = Comm_CellInitSend()
                CellInit_SendRequest = False
            End If
            If (AllStart_SendRequest = True) Then
                ' Here the flag is cleared before the send. It reads False while the send is still
                ' running, and the result field keeps its previous value until the call returns.
                ' AllStop and CellAllStop below follow the same order.
                AllStart_SendRequest = False
                AllStart_CommResult = Comm_AllStartSend()
            End If
            If (AllStop_SendRequest = True) Then
                AllStop_SendRequest = False
                AllStop_CommResult = Comm_AllStopSend()
            End If
            If (CellAllStop_SendRequest = True) Then
                CellAllStop_SendRequest = False
                CellAllStop_CommResult = Comm_CellAllStopSend()
            End If
            '
            Select Case CommProcStatus
                '
                Case 0
                    ' Any result other than OK or I/O error, such as a timeout, leaves the step at
                    ' 0, so the status read is retried on the next pass.
                    CommResult = Comm_CellStatusRead()
                    Select Case CommResult
                        Case EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
                            CommErrorFlag = True
                            CommLoop = False
                        Case EnumCOMM_RESPONSE.COMM_RES_OK
                            CommProcStatus = 1
                    End Select
                    '
                Case 1
                    ' Example: CalMode 1 with CalMeasureMode 3 sends RMM:3. A CalMode outside 0 to
                    ' 2 skips the read and leaves CommResult unchanged, but the step still
                    ' advances.
                    Select Case CalMode
                        Case 0
                            CommResult = Comm_MeasureDataRead(2)
                        Case 1
                            CommResult = Comm_MeasureDataRead(CalMeasureMode)
                        Case 2
                            CommResult = Comm_MeasureDataRead(0)
                    End Select
                    ' The step advances whatever the read returned, so a failed data read still
                    ' goes on to the finish report.
                    CommProcStatus = 2
                    '
                Case 2
                    ' The finish report returns the cycle to the status read whatever its result.
                    CommResult = Comm_MeasureFinish()
                    CommProcStatus = 0
                    '
            End Select
            '
        End While
    End Sub
    '
    Private Function Comm_AwAdjust_Quick_Send() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        ' The reply text in rdt is discarded; only the device's response code is returned. The
        ' other simple send helpers below follow the same shape.
        Comm_AwAdjust_Quick_Send = Comm_WNA(CN_Number, AwAdjust_Quick_LineType, AwAdjust_Quick_Coefs, rdt)
        '
    End Function
    '
    Private Function Comm_AwAdjust_Stability_Send() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        Comm_AwAdjust_Stability_Send = Comm_WTA(CN_Number, AwAdjust_Stability_LineType, AwAdjust_Stability_Coefs, rdt)
        '
    End Function
    '
    Private Function Comm_CalCoefs_Send() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        ' The limits are passed as fractions; Send_WCA scales them by 1000.
        Comm_CalCoefs_Send = Comm_WCA(MakerSetData.CalCoefsAlarm_Min, MakerSetData.CalCoefsAlarm_Max, rdt)
        '
    End Function
    '
    Private Function Comm_CellAwAdjust_Quick_Get_Send() As EnumCOMM_RESPONSE
        '
        Dim ans As EnumCOMM_RESPONSE
        Dim rdt As String = ""
        Dim body() As String
        Dim i As Integer
        '
        ans = Comm_RNA(CN_Number, rdt)
        '
        If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
            '
            body = rdt.Split(",")

            ' rdt is the whole frame, so field 0 holds STX and the response code, and the last
            ' field carries ETX, BCC and EOT. The line type is in field 1, and set i occupies
            ' fields 3i+2 to 3i+4; set 4 ends at field 16. Example: fields "0753", "00012" and
            ' "00045678" give Aw 0.753, a 0.00012 and b 0.45678.
            AwAdjust_Quick_LineType = CInt(body(1))
            For i = 0 To 4
                AwAdjust_Quick_Coefs(i).Aw = CSng(body(i * 3 + 2)) / 1000
                AwAdjust_Quick_Coefs(i).a = CSng(body(i * 3 + 3)) / 100000
                ' Only the first eight characters of the b field are read, which drops anything
                ' after them, such as the frame trailer on the last field.
                AwAdjust_Quick_Coefs(i).b = CSng(body(i * 3 + 4).Substring(0, 8)) / 100000
            Next
        End If
        '
        Comm_CellAwAdjust_Quick_Get_Send = ans
        '
    End Function
    '
    Private Function Comm_CellAwAdjust_Stability_Get_Send() As EnumCOMM_RESPONSE
        '
        Dim ans As EnumCOMM_RESPONSE
        Dim rdt As String = ""
        Dim body() As String
        Dim i As Integer
        '
        ans = Comm_RTA(CN_Number, rdt)
        '
        If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
            '
            body = rdt.Split(",")

            ' Same field layout as the quick read: line type in field 1, then five groups of Aw, a
            ' and b.
            AwAdjust_Stability_LineType = CInt(body(1))
            For i = 0 To 4
                AwAdjust_Stability_Coefs(i).Aw = CSng(body(i * 3 + 2)) / 1000
                AwAdjust_Stability_Coefs(i).a = CSng(body(i * 3 + 3)) / 100000
                AwAdjust_Stability_Coefs(i).b = CSng(body(i * 3 + 4).Substring(0, 8)) / 100000
            Next
        End If
        '
        Comm_CellAwAdjust_Stability_Get_Send = ans
        '
    End Function
    '
    Private Function Comm_MeasureConditionSend() As EnumCOMM_RESPONSE
        '
        Dim ans As EnumCOMM_RESPONSE
        Dim rdt As String
        Dim measuremode(16) As Integer
        Dim i As Integer
        Dim index As Integer
        '
        For i = 1 To MAX_CH
            ' Modes are reordered from channel order to cell-number order. For example, if channel
            ' 1 maps to cell 5, SetData.MeasureMode(1) goes to slot 5. A cell number that no
            ' channel maps to keeps mode 0, and slot 0 is never filled.
            index = Comm_CH_To_CN_Convert(i)
            measuremode(index) = SetData.MeasureMode(i)
        Next
        rdt = ""
        ' SetData.StartMode leads the command, followed by the per-cell modes.
        ans = Comm_WMM(SetData.StartMode, measuremode, rdt)
        '
        If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
            ' The aging time is sent only when WMM was accepted; rdt is reused and ends up holding
            ' the last reply.
            ans = Comm_WTM(QuickAgingTime, rdt)
        End If
        '
        Comm_MeasureConditionSend = ans
    End Function
    '
    Private Function Comm_CalModeSend() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        ' Sends the same CalMode that selects the data-read mode in CommTask.
        Comm_CalModeSend = Comm_CAL(CalMode, rdt)
        '
    End Function
    '
    Private Function Comm_CoefsResetSend() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        ' Sends the cell in CN_Number and CalMeasureMode.
        Comm_CoefsResetSend = Comm_HCI(CN_Number, CalMeasureMode, rdt)
        '
    End Function
    '
    Private Function Comm_CoefsSetSend() As EnumCOMM_RESPONSE
        '
        Dim ans As EnumCOMM_RESPONSE
        Dim rdt As String
        '
        rdt = ""
        ' Serial number first, then line type and coefficients, then comment and name, then the
        ' standard points. Each step runs only if the one before returned OK, and the returned
        ' code is that of the last step attempted.
        ans = Comm_WHC0(CN_Number, AwCal_SerialNo, rdt)
        '
        If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
            ans = Comm_WHC1(CN_Number, CalMeasureMode, AwCal_LineType, AwCal_Coefs, rdt)
            If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
                ans = Comm_WHC2(CN_Number, AwCal_Comment, AwCal_Name, rdt)
                If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
                    ans = Comm_WHC3(CN_Number, CalMeasureMode, AwCal_StdAw, rdt)
                End If
            End If
        End If
        '
        Comm_CoefsSetSend = ans
        '
    End Function
    '
    Private Function Comm_ResponseTimeCalValueSend() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        Comm_ResponseTimeCalValueSend = Comm_WRA(CN_Number, ResponseTimeCalValue, rdt)
        '
    End Function
    '
    Private Function Comm_CellDataGetSend() As EnumCOMM_RESPONSE
        '
        Dim ans As EnumCOMM_RESPONSE
        Dim rdt As String = ""
        Dim body() As String
        Dim i As Integer
        '
        ans = Comm_RCD(CN_Number, rdt)
        '
        If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
            '
            body = rdt.Split(",")
            '
            With CellStatus(CN_Number).CellData
                '
                ReDim .Quick_Coefs(3)
                ' ReDim without Preserve replaces the arrays, so a successful read discards the
                ' previous contents. Entries the reply does not fill, such as index 0, stay at
                ' their defaults.
                ReDim .Stability_Coefs(3)
                ReDim .Quick_StdAw(3)
                ReDim .Stability_StdAw(3)
                '
                .SerialNo = CInt(body(1))
                .Quick_LineType = CInt(body(2))
                For i = 1 To 2
                    ' Quick set i reads fields 3i, 3i+1 and 3i+2; for i = 2 that is fields 6, 7
                    ' and 8. Aw is in thousandths, a and b in hundred-thousandths.
                    .Quick_Coefs(i).Aw = CSng(body((i - 1) * 3 + 3)) / 1000
                    .Quick_Coefs(i).a = CSng(body((i - 1) * 3 + 4)) / 100000
                    .Quick_Coefs(i).b = CSng(body((i - 1) * 3 + 5)) / 100000
                Next
                .Stability_LineType = CInt(body(9))
                For i = 1 To 2
                    ' Stability set i reads fields 3i+7 to 3i+9, which is 10 to 12 and then 13 to
                    ' 15.
                    .Stability_Coefs(i).Aw = CSng(body((i - 1) * 3 + 10)) / 1000
                    .Stability_Coefs(i).a = CSng(body((i - 1) * 3 + 11)) / 100000
                    .Stability_Coefs(i).b = CSng(body((i - 1) * 3 + 12)) / 100000
                Next
                ' Example: "0300" becomes 0.3.
                .Measure5MinValue = CSng(body(16)) / 1000
                .MeasureTimeValue = CSng(body(17)) / 1000
                .ResponseTimeAdjValue = CSng(body(18)) / 1000
                ' Each text field is cut to its first 16 characters and trimmed, matching the
                ' 16-character padding used when sending.
                .Comment = Trim(body(19).Substring(0, 16))
                .OperatorName = Trim(body(20).Substring(0, 16))
                '
                For i = 1 To MAX_POINT_AW
                    ' Quick points start at field 21, and stability points at field 24, directly
                    ' after three quick points.
                    .Quick_StdAw(i) = CSng(body(i - 1 + 21)) / 1000
                Next
                For i = 1 To MAX_POINT_AW
                    ' Only the first four digits are kept, which removes the frame trailer from
                    ' the last field of the reply.
                    .Stability_StdAw(i) = CSng(body(i - 1 + 24).Substring(0, 4)) / 1000
                Next
            End With
        End If
        '
        Comm_CellDataGetSend = ans
        '
    End Function
    '
    Private Function Comm_CellDataSetSend() As EnumCOMM_RESPONSE
        '
        Dim ans As EnumCOMM_RESPONSE
        Dim rdt As String
        '
        rdt = ""
        ' Five WCD messages send the record in CellStatus(CN_Number).CellData piece by piece,
        ' stopping at the first step that does not return OK. This is the same record that
        ' Comm_CellDataGetSend fills.
        ans = Comm_WCD0(CN_Number, CellStatus(CN_Number).CellData, rdt)
        If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
            ans = Comm_WCD1(CN_Number, CellStatus(CN_Number).CellData, rdt)
            If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
                ans = Comm_WCD2(CN_Number, CellStatus(CN_Number).CellData, rdt)
                If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
                    ans = Comm_WCD3(CN_Number, CellStatus(CN_Number).CellData, rdt)
                    If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
                        ans = Comm_WCD4(CN_Number, CellStatus(CN_Number).CellData, rdt)
                    End If
                End If
            End If
        End If
        '
        Comm_CellDataSetSend = ans

    End Function
    '
    Private Function Comm_CellInitSend() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        ' The three span and adjust flags are read from the module fields at send time.
        Comm_CellInitSend = Comm_SCI(CN_Number, CellInit_QuickSpan, CellInit_StabilitySpan, CellInit_Adj, rdt)
        '
    End Function
    '
    Private Function Comm_AllStartSend() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        ' This command and the two stop commands below carry no cell field, so CN_Number plays no
        ' part.
        Comm_AllStartSend = Comm_AST(rdt)
        '
    End Function
    '
    Private Function Comm_AllStopSend() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        Comm_AllStopSend = Comm_ASP(rdt)
        '
    End Function
    '
    Private Function Comm_CellAllStopSend() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        Comm_CellAllStopSend = Comm_CAS(rdt)
        '
    End Function
    '
    Private Function Comm_CellStatusRead() As EnumCOMM_RESPONSE
        '
        Dim ans As EnumCOMM_RESPONSE
        Dim rdt As String = ""
        Dim body() As String
        Dim syokiti As Integer
        Dim i As Integer
        '
        ans = Comm_RCS(rdt)
        If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
            ' Field 0 carries STX and the response code; field i, for channels 1 to MAX_CH, holds
            ' four one-character flags.
            body = rdt.Split(",")
            syokiti = CInt(body(0).Substring(1, 1))
            For i = 1 To MAX_CH
                ' Example: field "1A02" gives Connect True, Status 10 from the hex digit A,
                ' ErrorStatus 0 and CalCoefsAlarm 2. Status therefore ranges from 0 to 15.
                CellStatus(i).Connect = CBool(body(i).Substring(0, 1))
                CellStatus(i).Status = CInt("&h" + body(i).Substring(1, 1))
                CellStatus(i).ErrorStatus = CInt(body(i).Substring(2, 1))
                CellStatus(i).CalCoefsAlarm = CInt(body(i).Substring(3, 1))
            Next
        End If
        '
        Comm_CellStatusRead = ans
        '
    End Function
    '
    Private Function Comm_MeasureDataRead(mode As Integer) As EnumCOMM_RESPONSE
        '
        Dim ans As EnumCOMM_RESPONSE
        Dim rdt As String = ""
        Dim body() As String
        Dim syokiti As Integer
        Dim i As Integer
        Dim j As Integer
        '
        ans = Comm_RMM(mode, rdt)
        If ans = EnumCOMM_RESPONSE.COMM_RES_OK Then
            body = rdt.Split(",")
            syokiti = CInt(body(0).Substring(1, 1))
            For i = 1 To MAX_CH
                ' Channel i uses fields 2i-1 and 2i: channel 1 uses fields 1 and 2, channel 16
                ' uses fields 31 and 32.
                j = (i - 1) * 2 + 1
                With CellStatus(i)
                    ' A disconnected cell keeps its last CellAw and CellTemp; Connect comes from
                    ' the preceding status read.
                    If .Connect = True Then
                        ' Example: "0753" gives CellAw 0.753 and "0251" gives CellTemp 25.1; only
                        ' the first four characters are read, which drops any frame trailer.
                        .CellAw = CSng(body(j).Substring(0, 4)) / 1000
                        .CellTemp = CSng(body(j + 1).Substring(0, 4)) / 10
                    End If
                End With
            Next
            ' Temp and Humi sit at fixed fields 33 and 34, right after the 32 channel fields when
            ' MAX_CH is 16.
            Temp = CSng(body(33).Substring(0, 4)) / 10
            Humi = CSng(body(34).Substring(0, 4)) / 10
        End If
        '
        Comm_MeasureDataRead = ans
        '
    End Function
    '
    Private Function Comm_MeasureFinish() As EnumCOMM_RESPONSE
        '
        Dim rdt As String = ""
        Dim sdt As String = ""
        Dim i As Integer
        '
        For i = 1 To MAX_CH
            ' Each finish flag is cleared once its report is accepted, so a finished measurement
            ' is reported only once. A failed send leaves the flag set for the next report.
            If CellStatus(i).MeasureFinish = True Then
                ' One character per channel in channel order. With 16 channels and cells 2 and 5
                ' finished, the string is "0100100000000000".
                sdt += "1"
            Else
                sdt += "0"
            End If
        Next
        rdt = ""
        ' The report is sent on every cycle, even when no cell has finished and the string is all
        ' zeros.
        Comm_MeasureFinish = Comm_CMF(sdt, rdt)
        If Comm_MeasureFinish = EnumCOMM_RESPONSE.COMM_RES_OK Then
            For i = 1 To MAX_CH
                ' The snapshot in sdt decides which flags to clear, so a cell whose flag is set
                ' while the send is running keeps it for the next report.
                If sdt.Substring(i - 1, 1) = "1" Then
                    CellStatus(i).MeasureFinish = False
                End If
            Next
        End If
        '
    End Function
    '
    Public Function Comm_DeviceCheck() As FT_RESULT_t
        '
        Dim ret As FT_RESULT_t
        '
        myUsbDeviceCount = Usb_GetDeviceCount()
        ' With no device found, the error message is shown and FT_IO_ERROR is returned without
        ' trying to open anything.
        If myUsbDeviceCount = 0 Then
            DispMessage_Error_UsbDeviceNone()
            ret = FT_RESULT_t.FT_IO_ERROR
            GoTo Label1
        End If
        '
        ret = Usb_DeviceOpen(EnumUSB_OPENTYPE.USB_OPEN_DESCRIPTION, "COMM-01")
        ' The device is opened by matching a fixed description string; an open failure shows the
        ' same no-device message as an empty count.
        If ret <> FT_RESULT_t.FT_OK Then
            DispMessage_Error_UsbDeviceNone()
            GoTo Label1
        End If
        '
        ret = Usb_SetConfig(EnumUSB_CONFIG_BAUDRATE.BAUD_115200, _
         EnumUSB_CONFIG_PARITY.PARITY_NONE, EnumUSB_CONFIG_DATA_BITS.DATA_8, EnumUSB_CONFIG_STOP_BITS.STOP_1)
        ' The port is set to 115200 baud, no parity, 8 data bits and 1 stop bit; a failure here
        ' shows the no-response message instead.
        If ret <> FT_RESULT_t.FT_OK Then
            DispMessage_Error_NoResponse()
            GoTo Label1
        End If
        '
Label1:
        ' Every path ends here, so the result is FT_OK only when the count, the open and the
        ' configuration all succeeded.
        Comm_DeviceCheck = ret
        '
    End Function
    '
    Public Function Comm_RID(ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        ' Every Comm_XXX wrapper follows this shape. A send status of 0 means the frame went out,
        ' 4 maps to COMM_RES_IO_ERROR, and any other value maps to COMM_RES_TIMEOUT.
        rtn = Send_RID()
        If rtn = 0 Then
            ' The limit is 500 ms of silence, because each received chunk restarts the timer.
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ' rdt starts at STX, so index 1 is the device's response code, converted to the
                ' enum; a reply whose code character is "0" yields enum value 0.
                ans = rdt.Substring(1, 1)
            Else
                ' Any GetReceiveData result whose value is not 0, including cancel and I/O error,
                ' is reported here as a timeout.
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RID = ans

    End Function
    '
    Public Function Comm_AST(ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_AST()
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_AST = ans

    End Function
    '
    Public Function Comm_ASP(ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_ASP()
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_ASP = ans

    End Function
    '
    Public Function Comm_CAS(ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_CAS()
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_CAS = ans

    End Function
    '
    Public Function Comm_RCL(ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_RCL()
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RCL = ans

    End Function
    '
    Public Function Comm_WCL(ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WCL()
        If rtn = 0 Then
            ' This command waits up to 10000 ms of silence instead of the 500 ms used elsewhere.
            ret = GetReceiveData(rdt, 10000)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WCL = ans

    End Function
    '
    Public Function Comm_HCI(ch As Integer, mode As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        ' ch is the one-based cell number; Send_HCI sends it as ch - 1.
        rtn = Send_HCI(ch, mode)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_HCI = ans

    End Function
    '
    Public Function Comm_RMH(ch As Integer, mode As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_RMH(ch, mode)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RMH = ans

    End Function
    '
    Public Function Comm_WHC0(ch As Integer, serial As Decimal, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WHC0(ch, serial)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WHC0 = ans

    End Function
    '
    Public Function Comm_WHC1(ch As Integer, mode As Integer, line_type As Integer, coefs() As AwAdjustCoefs_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WHC1(ch, mode, line_type, coefs)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WHC1 = ans

    End Function
    '
    Public Function Comm_WHC2(ch As Integer, ByRef comment As String, name As String, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WHC2(ch, comment, name)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WHC2 = ans

    End Function
    '
    Public Function Comm_WHC3(ch As Integer, mode As Integer, stdaw() As Single, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WHC3(ch, mode, stdaw)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WHC3 = ans

    End Function
    '
    Public Function Comm_WMM(exe As Integer, mode() As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        ' mode must be indexable from 1 to MAX_CH.
        rtn = Send_WMM(exe, mode)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WMM = ans

    End Function
    '
    Public Function Comm_WCA(min As Single, max As Single, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WCA(min, max)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WCA = ans

    End Function
    '
    Public Function Comm_RNA(ch As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_RNA(ch)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RNA = ans

    End Function
    '
    Public Function Comm_WNA(ch As Integer, type As Integer, coefs() As AwAdjustCoefs_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        ' coefs must hold indices 0 to 4.
        rtn = Send_WNA(ch, type, coefs)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WNA = ans

    End Function
    '
    Public Function Comm_RTA(ch As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_RTA(ch)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RTA = ans

    End Function
    '
    Public Function Comm_WTA(ch As Integer, type As Single, coefs() As AwAdjustCoefs_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        ' type is a Single here and is converted to Integer for Send_WTA, which rounds any
        ' fraction.
        rtn = Send_WTA(ch, type, coefs)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WTA = ans

    End Function
    '
    Public Function Comm_RCS(ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_RCS()
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RCS = ans

    End Function
    '
    Public Function Comm_RMM(mode As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_RMM(mode)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RMM = ans

    End Function
    '
    Public Function Comm_RCD(ch As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_RCD(ch)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RCD = ans

    End Function
    '
    Private Function Comm_WCD0(ch As Integer, celldata As UserCellData_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WCD0(ch, celldata)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WCD0 = ans

    End Function
    '
    Private Function Comm_WCD1(ch As Integer, celldata As UserCellData_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WCD1(ch, celldata)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WCD1 = ans

    End Function
    '
    Private Function Comm_WCD2(ch As Integer, celldata As UserCellData_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WCD2(ch, celldata)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WCD2 = ans

    End Function
    '
    Private Function Comm_WCD3(ch As Integer, celldata As UserCellData_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WCD3(ch, celldata)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WCD3 = ans

    End Function
    '
    Private Function Comm_WCD4(ch As Integer, celldata As UserCellData_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WCD4(ch, celldata)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WCD4 = ans

    End Function
    '
    Public Function Comm_WRA(ch As Integer, value As ResponseTimeCalValue_t, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WRA(ch, value)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WRA = ans

    End Function
    '
    Public Function Comm_RAF(ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_RAF()
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_RAF = ans

    End Function
    '
    Public Function Comm_WAF(digit As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WAF(digit)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WAF = ans

    End Function
    '
    Public Function Comm_SCI(ch As Integer, q_span As Boolean, s_span As Boolean, adj As Boolean, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_SCI(ch, q_span, s_span, adj)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_SCI = ans

    End Function
    '
    Public Function Comm_CMF(sdt As String, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_CMF(sdt)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_CMF = ans

    End Function
    '
    Public Function Comm_CAL(mode As Integer, ByVal rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        ' rdt is ByVal here, so the reply read into it stays local and the caller's string is
        ' unchanged.
        rtn = Send_CAL(mode)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_CAL = ans

    End Function
    '
    Public Function Comm_WTM(aging As Integer, ByRef rdt As String) As EnumCOMM_RESPONSE

        Dim rtn As Integer
        Dim ans As EnumCOMM_RESPONSE
        Dim ret As Integer

        rtn = Send_WTM(aging)
        If rtn = 0 Then
            ret = GetReceiveData(rdt, 500)
            If ret = 0 Then
                ans = rdt.Substring(1, 1)
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        Else
            If rtn = 4 Then
                ans = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
            Else
                ans = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            End If
        End If
        Comm_WTM = ans

    End Function
    '
    Public Function Send_RID() As EnumCOMM_RESPONSE

        Dim cmd As String

        ' The command has no arguments; SendCommand adds the framing and check code.
        cmd = "RID:"

        Send_RID = SendCommand(cmd)

    End Function
    '
    Public Function Send_AST() As Integer

        Dim cmd As String

        cmd = "AST:"

        Send_AST = SendCommand(cmd)

    End Function
    '
    Public Function Send_ASP() As Integer

        Dim cmd As String

        cmd = "ASP:"

        Send_ASP = SendCommand(cmd)

    End Function
    '
    Public Function Send_CAS() As Integer

        Dim cmd As String

        cmd = "CAS:"

        Send_CAS = SendCommand(cmd)

    End Function
    '
    Public Function Send_RCL() As Integer

        Dim cmd As String

        cmd = "RCL:"

        Send_RCL = SendCommand(cmd)

    End Function
    '
    Public Function Send_WCL() As Integer

        Dim cmd As String

        cmd = "WCL:"
        ' Appends the current local time as 14 digits, from year to second; Comm_WCL gives this
        ' reply the longer 10000 ms wait.
        cmd += Now().ToString("yyyyMMddHHmmss")
        Send_WCL = SendCommand(cmd)

    End Function
    '
    Public Function Send_HCI(ch As Integer, mode As Integer) As Integer

        Dim cmd As String

        ' Example: ch 3 and mode 1 give "HCI:02,1". Cell numbers are one-based in the code and
        ' zero-based, two-digit on the wire.
        cmd = String.Format("HCI:{0},{1}", (ch - 1).ToString("00"), mode.ToString())
        Send_HCI = SendCommand(cmd)

    End Function
    '
    Public Function Send_RMH(ch As Integer, mode As Integer) As Integer

        Dim cmd As String

        ' Same cell and mode format as HCI.
        cmd = String.Format("RMH:{0},{1}", (ch - 1).ToString("00"), mode.ToString())
        Send_RMH = SendCommand(cmd)

    End Function
    '
    Public Function Send_WHC0(ch As Integer, serial As Decimal) As Integer

        Dim cmd As String

        ' Example: ch 1 and serial 123 give "WHC:0,00,000123".
        cmd = String.Format("WHC:0,{0},{1}", (ch - 1).ToString("00"), serial.ToString("000000"))
        Send_WHC0 = SendCommand(cmd)

    End Function
    '
    Public Function Send_WHC1(ch As Integer, mode As Integer, linetype As Integer, coefs() As AwAdjustCoefs_t) As Integer

        Dim cmd As String
        Dim aw As Integer
        Dim ai As Single
        Dim bi As Single
        Dim i As Integer

        ' The leading 1 distinguishes this message from WHC:0, WHC:2 and WHC:3.
        cmd = String.Format("WHC:1,{0},{1},{2}", (ch - 1).ToString("00"), mode.ToString(), linetype.ToString())
        '
        For i = 1 To 2
            ' Aw is sent in thousandths with four digits: 0.753 becomes 753 and then "0753". CInt
            ' rounds halves to even. a and b go through GetHexString.
            aw = CInt(coefs(i).Aw * 1000)
            ai = coefs(i).a
            bi = coefs(i).b
            cmd += String.Format(",{0},{1},{2}", aw.ToString("0000"), GetHexString(ai), GetHexString(bi))
        Next
        '
        Send_WHC1 = SendCommand(cmd)
        '
    End Function

    Public Function Send_WHC2(ch As Integer, comment As String, name As String) As Integer

        Dim cmd As String

        ' PadRight(16) fills short text to 16 characters but leaves longer text at full length.
        cmd = String.Format("WHC:2,{0},{1},{2}", (ch - 1).ToString("00"), comment.PadRight(16), name.PadRight(16))
        Send_WHC2 = SendCommand(cmd)

    End Function
    '
    Public Function Send_WHC3(ch As Integer, mode As Integer, stdaw() As Single) As Integer

        Dim cmd As String
        Dim aw As Integer
        Dim i As Integer

        cmd = String.Format("WHC:3,{0},{1}", (ch - 1).ToString("00"), mode.ToString())
        '
        For i = 1 To MAX_POINT_AW
            ' Points 1 to MAX_POINT_AW, each in thousandths: 0.33 gives "0330".
            aw = CInt(stdaw(i) * 1000)
            cmd += String.Format(",{0}", aw.ToString("0000"))
        Next
        '
        Send_WHC3 = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WMM(exe As Integer, mode() As Integer) As Integer

        Dim cmd As String
        Dim i As Integer

        cmd = "WMM:"
        ' Example: StartMode 1 gives "WMM:1" followed by MAX_CH comma-separated mode fields.
        cmd += exe.ToString()
        For i = 1 To MAX_CH
            cmd += String.Format(",{0}", mode(i).ToString())
        Next
        Send_WMM = SendCommand(cmd)

    End Function
    '
    Public Function Send_WCA(min As Single, max As Single) As Integer

        Dim cmd As String
        Dim int_min As Integer
        Dim int_max As Integer
        '
        int_min = CInt(min * 1000)
        int_max = CInt(max * 1000)
        '
        cmd = "WCA:"
        cmd += int_min.ToString("0000")
        cmd += "," + int_max.ToString("0000")
        '
        Send_WCA = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WCT(range As Single) As Integer

        Dim cmd As String
        Dim int_range As Integer
        '
        cmd = "WCT:"
        ' Scaled by 10 rather than 1000: 12.5 gives "WCT:0125".
        int_range = CInt(range * 10)
        cmd += int_range.ToString("0000")
        '
        Send_WCT = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_RNA(ch As Integer) As Integer

        Dim cmd As String

        ' Only the zero-based cell field is sent.
        cmd = String.Format("RNA:{0}", (ch - 1).ToString("00"))
        Send_RNA = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WNA(ch As Integer, type As Integer, coefs() As AwAdjustCoefs_t) As Integer

        Dim cmd As String
        Dim aw As Integer
        Dim i As Integer

        ' The line type, then five Aw, a, b groups from coefs(0) to coefs(4), the same count that
        ' Comm_CellAwAdjust_Quick_Get_Send reads back.
        cmd = String.Format("WNA:{0},{1}", (ch - 1).ToString("00"), type.ToString())
        '   
        For i = 0 To 4
            aw = CInt(coefs(i).Aw * 1000)
            cmd += "," + aw.ToString("0000")
            cmd += "," + GetHexString(coefs(i).a)
            cmd += "," + GetHexString(coefs(i).b)
        Next
        '
        Send_WNA = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_RTA(ch As Integer) As Integer

        Dim cmd As String

        cmd = String.Format("RTA:{0}", (ch - 1).ToString("00"))
        Send_RTA = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WTA(ch As Integer, type As Integer, coefs() As AwAdjustCoefs_t) As Integer

        Dim cmd As String
        Dim aw As Integer
        Dim i As Integer

        ' Same layout as WNA, for the stability sets that RTA reads back.
        cmd = String.Format("WTA:{0},{1}", (ch - 1).ToString("00"), type.ToString())
        '   
        For i = 0 To 4
            aw = CInt(coefs(i).Aw * 1000)
            cmd += "," + aw.ToString("0000")
            cmd += "," + GetHexString(coefs(i).a)
            cmd += "," + GetHexString(coefs(i).b)
        Next
        '
        Send_WTA = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_RCS() As Integer

        Dim cmd As String

        cmd = "RCS:"
        Send_RCS = SendCommand(cmd)

    End Function
    '
    Public Function Send_RMM(mode As Integer) As Integer

        Dim cmd As String

        ' mode is the value CommTask picks from CalMode.
        cmd = String.Format("RMM:{0}", mode.ToString)
        Send_RMM = SendCommand(cmd)

    End Function
    '
    Public Function Send_RCD(ch As Integer) As Integer

        Dim cmd As String

        cmd = String.Format("RCD:{0}", (ch - 1).ToString("00"))
        Send_RCD = SendCommand(cmd)

    End Function
    '
    Public Function Send_WCD0(ch As Integer, celldata As UserCellData_t) As Integer

        Dim cmd As String
        Dim datbuf(2) As Integer

        datbuf(0) = (ch - 1)
        ' SerialNo is sent with six digits, the same width WHC:0 uses.
        datbuf(1) = celldata.SerialNo
        cmd = String.Format("WCD:0,{0},{1}", datbuf(0).ToString("00"), datbuf(1).ToString("000000"))
        Send_WCD0 = SendCommand(cmd)

    End Function
    '
    Public Function Send_WCD1(ch As Integer, celldata As UserCellData_t) As Integer

        Dim cmd As String
        Dim aw As Integer
        Dim ai As Single
        Dim bi As Single
        Dim i As Integer
        Dim datbuf(2) As Integer

        datbuf(0) = (ch - 1)
        datbuf(1) = celldata.Quick_LineType
        cmd = String.Format("WCD:1,{0},{1}", datbuf(0).ToString("00"), datbuf(1).ToString())
        For i = 1 To 2
            ' Assigning the product to an Integer rounds it the way CInt does. Indices 1 and 2
            ' match the sets that Comm_CellDataGetSend fills.
            aw = celldata.Quick_Coefs(i).Aw * 1000
            ai = celldata.Quick_Coefs(i).a
            bi = celldata.Quick_Coefs(i).b
            cmd += String.Format(",{0},{1},{2}", aw.ToString("0000"), GetHexString(ai), GetHexString(bi))
        Next
        Send_WCD1 = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WCD2(ch As Integer, celldata As UserCellData_t) As Integer

        Dim cmd As String
        Dim aw As Integer
        Dim ai As Single
        Dim bi As Single
        Dim i As Integer
        Dim datbuf(2) As Integer

        datbuf(0) = (ch - 1)
        datbuf(1) = celldata.Stability_LineType
        cmd = String.Format("WCD:2,{0},{1}", datbuf(0).ToString("00"), datbuf(1).ToString())
        For i = 1 To 2
            ' Same rounding and indices as the quick sets in WCD:1.
            aw = celldata.Stability_Coefs(i).Aw * 1000
            ai = celldata.Stability_Coefs(i).a
            bi = celldata.Stability_Coefs(i).b
            cmd += String.Format(",{0},{1},{2}", aw.ToString("0000"), GetHexString(ai), GetHexString(bi))
        Next
        Send_WCD2 = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WCD3(ch As Integer, celldata As UserCellData_t) As Integer

        Dim cmd As String
        Dim datbuf(4) As Integer

        datbuf(0) = (ch - 1)
        ' Values go in thousandths, and " 0000" puts a literal space before four digits, so 0.12
        ' becomes " 0120". The third value has a second format section, so -0.05 becomes "-0050"
        ' and stays five characters wide.
        datbuf(1) = celldata.Measure5MinValue * 1000
        datbuf(2) = celldata.MeasureTimeValue * 1000
        datbuf(3) = celldata.ResponseTimeAdjValue * 1000
        cmd = String.Format("WCD:3,{0},{1},{2},{3},{4},{5}", _
                            datbuf(0).ToString("00"), _
                            datbuf(1).ToString(" 0000"), _
                            datbuf(2).ToString(" 0000"), _
                            datbuf(3).ToString(" 0000;-0000"), _
                            celldata.Comment.PadRight(16), _
                            celldata.OperatorName.PadRight(16))
        Send_WCD3 = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WCD4(ch As Integer, celldata As UserCellData_t) As Integer

        Dim cmd As String
        Dim datbuf(7) As Integer

        datbuf(0) = (ch - 1)
        ' Three quick points and then three stability points, each in thousandths with four
        ' digits; these are the fields that Comm_CellDataGetSend reads from field 21 onward.
        datbuf(1) = celldata.Quick_StdAw(1) * 1000
        datbuf(2) = celldata.Quick_StdAw(2) * 1000
        datbuf(3) = celldata.Quick_StdAw(3) * 1000
        datbuf(4) = celldata.Stability_StdAw(1) * 1000
        datbuf(5) = celldata.Stability_StdAw(2) * 1000
        datbuf(6) = celldata.Stability_StdAw(3) * 1000
        cmd = String.Format("WCD:4,{0},{1},{2},{3},{4},{5},{6}", _
                            datbuf(0).ToString("00"), _
                            datbuf(1).ToString("0000"), _
                            datbuf(2).ToString("0000"), _
                            datbuf(3).ToString("0000"), _
                            datbuf(4).ToString("0000"), _
                            datbuf(5).ToString("0000"), _
                            datbuf(6).ToString("0000"))
        Send_WCD4 = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WRA(ch As Integer, value As ResponseTimeCalValue_t) As Integer

        Dim cmd As String
        Dim datbuf(4) As Integer

        ' All three values use the two-section format, so each is five characters: 0.2 gives "
        ' 0200" and -0.2 gives "-0200".
        datbuf(0) = (ch - 1)
        datbuf(1) = value.Measure5MinValue * 1000
        datbuf(2) = value.MeasureTimeValue * 1000
        datbuf(3) = value.AdjValue * 1000
        cmd = String.Format("WRA:{0},{1},{2},{3}", _
                            datbuf(0).ToString("00"), _
                            datbuf(1).ToString(" 0000;-0000"), _
                            datbuf(2).ToString(" 0000;-0000"), _
                            datbuf(3).ToString(" 0000;-0000"))
        Send_WRA = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_RAF() As Integer

        Dim cmd As String

        cmd = "RAF:"
        Send_RAF = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WAF(digit As Integer) As Integer

        Dim cmd As String

        cmd = "WAF:"
        ' digit is appended without padding.
        cmd += digit.ToString()
        Send_WAF = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_SCI(ch As Integer, bqSpan As Boolean, bsSpan As Boolean, bAdj As Boolean) As Integer

        Dim cmd As String
        Dim datbuf(4) As Integer

        datbuf(0) = ch - 1
        datbuf(1) = 0
        datbuf(2) = 0
        datbuf(3) = 0
        ' Example: ch 1 with quick span and adjust set gives "SCI:00,1,0,1".
        If (bqSpan = True) Then
            datbuf(1) = 1
        End If
        If (bsSpan = True) Then
            datbuf(2) = 1
        End If
        If (bAdj = True) Then
            datbuf(3) = 1
        End If
        cmd = String.Format("SCI:{0},{1},{2},{3}", _
                            datbuf(0).ToString("00"), _
                            datbuf(1).ToString(), _
                            datbuf(2).ToString(), _
                            datbuf(3).ToString())
        Send_SCI = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_CMF(sdt As String) As Integer

        Dim cmd As String

        cmd = "CMF:"
        ' sdt is the MAX_CH-character finish string built by Comm_MeasureFinish, sent unchanged.
        cmd += sdt
        Send_CMF = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_CAL(mode As Integer) As Integer

        Dim cmd As String

        cmd = String.Format("CAL:{0}", mode.ToString())
        Send_CAL = SendCommand(cmd)
        '
    End Function
    '
    Public Function Send_WTM(aging As Integer) As Integer

        Dim cmd As String

        ' The "00" format pads to two digits but does not cut: 5 gives "05" and 120 gives "120".
        cmd = String.Format("WTM:{0}", aging.ToString("00"))
        Send_WTM = SendCommand(cmd)
        '
    End Function
    '
    Private Function SendCommand(ByRef cmd As String) As Integer

        Dim snd_dt As String
        Dim bcc As String

        ' All three buffers are cleared before sending, so leftovers from an earlier exchange are
        ' not taken as this command's reply.
        AllReceiveData = ""
        ReceiveData = ""
        ReceiveBuff = ""
        '
        snd_dt = STX + cmd + ETX
        ' The check code covers STX, the command and ETX. It is placed after ETX, and EOT ends the
        ' frame.
        bcc = CalcBcc(snd_dt)
        snd_dt = snd_dt + bcc + EOT

        Usb.Send(snd_dt)
        ' The USB send status becomes the return value, which the Comm_XXX wrappers test for 0 and
        ' 4.
        SendCommand = Usb.SendStatus
        '
    End Function
    '
    ''' <summary>
    ''' STX から ETX までの全文字の XOR を、大文字の16進2桁で返す。
    ''' </summary>
    Public Function CalcBcc(ByVal dt As String) As String
        ' Example: for "AB", 0x41 XOR 0x42 is 0x03, giving "03". "X2" sets only a minimum of two
        ' digits, so a character above U+00FF can give a wider result.
        Dim bcc As Integer = 0
        For Each c As Char In dt
            bcc = bcc Xor AscW(c)
        Next
        Return bcc.ToString("X2")
    End Function
    '
    Public Sub ReceiveString(ByRef ReceiveDt As String)
        '
        ReceiveDt = ReceiveData
        ' Hands over the partial text gathered so far and clears it, so the same text is not
        ' returned twice.
        ReceiveData = ""
        '
    End Sub
    '
    Public Function GetReceiveData(ByRef rdt As String, ByRef tm As Integer) As Integer

        Dim ret As Integer
        Dim snd_dt As String
        Dim res As EnumCOMM_RESPONSE

        ' A cancel left over from an earlier wait is cleared so it cannot end this one.
        CommCancelFlag = False
        StartCommTimeoutTimer(tm)

        Do

            ' DoEvents lets form events, including those of TmrCommTimeout, run during the wait.
            System.Windows.Forms.Application.DoEvents()

            snd_dt = ""
            ret = Usb.Receive(snd_dt)
            ' A failed receive ends the wait with COMM_RES_IO_ERROR, unless a cancel is already
            ' set, in which case it counts as a cancel. The I/O error path jumps straight to the
            ' return, past the timer stop and buffer clearing below.
            If (Usb.ReceiveStatus <> 0) Then
                If (CommCancelFlag = True) Then
                    Exit Do
                End If
                rdt = ""
                res = EnumCOMM_RESPONSE.COMM_RES_IO_ERROR
                GoTo Label1
            End If

            If (ret <> 0) Then
                ' Each chunk restarts the timer, so tm limits the gap between chunks, not the time
                ' for the whole reply.
                CommReceive(snd_dt)
                StartCommTimeoutTimer(tm)
            End If

        Loop While ((ReceiveBuff = "") And (CommTimeoutFlag = False) And (CommCancelFlag = False))
        '
        StopCommTimeoutTimer()
        '
        If (CommCancelFlag = True) Then
            ' Cancel takes priority over timeout when both are set, and ReceiveBuff is left as it
            ' is on cancel.
            rdt = ""
            res = EnumCOMM_RESPONSE.COMM_RES_CANCEL
        Else
            If (CommTimeoutFlag = True) Then
                rdt = ""
                res = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            Else
                ' A frame is returned only if neither flag is set; rdt then holds the whole frame
                ' from STX to EOT.
                rdt = ReceiveBuff
                res = EnumCOMM_RESPONSE.COMM_RES_OK
            End If
            ' Clearing ReceiveBuff after a timeout or a delivered frame leaves it empty for the
            ' next wait.
            ReceiveBuff = ""
        End If
Label1:
        GetReceiveData = res

    End Function
    '
    Public Sub CommReceive(ByRef rdt As String)
        '
        Dim st As Integer
        Dim ed As Integer

        ' InStr is one-based and finds the first STX and the first EOT. Once STX comes before EOT,
        ' the span between them, both included, becomes the frame, and the rest of ReceiveData,
        ' including bytes after EOT, is dropped. Example: "zz", STX, "00", ETX, two BCC characters
        ' and EOT give st 3 and ed 9, so Mid takes 7 characters.
        AllReceiveData += rdt
        ReceiveData += rdt
        st = InStr(ReceiveData, STX)
        ed = InStr(ReceiveData, EOT)
        If ((st <> 0) And (ed <> 0)) Then
            If (st < ed) Then
                ReceiveBuff = Mid(ReceiveData, st, ed - st + 1)
                ReceiveData = ""
            End If
        End If
        '

    End Sub
    '
    Private Sub StartCommTimeoutTimer(ByRef tm As Integer)

        Dim tim As Timer

        tim = FrmMain.TmrCommTimeout
        ' Disabling before setting Interval and re-enabling restarts the countdown. The flag is
        ' cleared first so that a timeout from an earlier wait cannot end the new one.
        tim.Enabled = False
        CommTimeoutFlag = False
        tim.Interval = tm
        tim.Enabled = True

    End Sub
    '
    Private Sub StopCommTimeoutTimer()

        ' Only disables the timer; CommTimeoutFlag keeps its value until the next start.
        FrmMain.TmrCommTimeout.Enabled = False

    End Sub

End Module
