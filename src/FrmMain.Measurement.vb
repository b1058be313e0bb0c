' Runs the measurement cycle for every channel in use. Disp_Update detects cell connect and
' disconnect edges, steps a cell-data request sequence, and acts on each cell's Status to display,
' graph, log and judge readings. Work meant to happen once a second is gated on
' TimeCount_ZeroFlag, which is cleared after the channel loop. A channel's readings go either to
' its own CSV, opened by FileWriter_HeaderSave, appended by FileWriter_Save and ended by
' FileWriter_FooterSave and FileWriter_Close, or, with bulk save checked, into one shared file
' written once at finish by FileWriter_BulkSave. Controls, settings and writers are indexed by ch,
' CellStatus by the converted n.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "タイマーコントロール処理"

    ''' <summary>
    ''' The counters behind the start button, the buzzer and the automatic stop are rebuilt from
    ''' zero on each pass. The checks after the loop therefore reflect only the states the channels
    ''' have now. Per-second steps run only on a pass where TimeCount_ZeroFlag has been set True
    ''' since the last pass.
    ''' </summary>
    Private Sub Disp_Update()

        Dim idx As Integer

        Dim n As Integer
        Dim ch As Integer

        Dim fmax As Single
        Dim fmin As Single

        ' Second at which a quick-mode run finishes. It is set and read only inside the quick-mode
        ' branch.
        Dim time_limit As Integer

        'カウント初期化
        Dim mStartEndCnt As Integer
        ' Counts channels whose Status is 8 or 9 in this pass. After the loop it is compared with
        ' mCellConnectCount, the number of connected channels, to decide that every connected cell
        ' has finished.
        Dim mNoConnect As Integer
        mStartEndCnt = 0
        mNoConnect = 0
        mCellConnectCount = 0

        'データ更新
        LblTemp.Text = Temp.ToString("0.0")
        LblHumi.Text = Humi.ToString("0.0")

        '16本データ取得と表示
        For ch = 1 To DeviceInfo.UseCH
            'CHからCNへの変換
            n = Comm.Comm_CH_To_CN_Convert(ch)

            '接続検知
            With CellStatus(n)
                ' Connect is compared with PrevConnect from the previous pass to find edges.
                ' PrevConnect is updated after both branches, so each edge is handled on exactly
                ' one pass.
                If .Connect = True Then
                    'CEL接続あり
                    mCellConnectCount += 1
                    ' Rising edge, a newly attached cell. The judge samples from slot 1 on are
                    ' zeroed so values from an earlier cell don't enter the stability check, and
                    ' the finish flag is cleared for the new run.
                    If .PrevConnect = False Then
                        '新規接続
                        'Led表示初期化
                        For idx = 1 To SetData.JudgeTime(ch) * 60 - 1
                            .JudgeData(idx) = 0
                        Next
                        .MeasureFinish = False
                        Led_Green_ON(ch)
                        ' The bulk-save box stays disabled while a cell is attached and is
                        ' re-enabled on disconnect. The choice between the channel file and the
                        ' bulk file cannot change between a header and its footer.
                        ChkBulkSave(ch).Enabled = False
                        ' Starts the ProcNo sequence below on this same pass.
                        .CellDataGet_ProcNo = 1 'Cell Data 取得開始
                    End If
                Else
                    '切断検知
                    If .PrevConnect = True Then
                        'LEDの状態解除
                        If ChkBulkSave(ch).Checked = False Then
                            ' Falling edge. A per-channel file is closed here so its rows end at
                            ' the last reading. In bulk mode no per-channel header was opened,
                            ' because the box was locked while the cell was attached.
                            FileWriter_Close(ch)        'ファイルClose
                        End If
                        Led_OFF(ch)

                        ChkBulkSave(ch).Enabled = True
                        'グラフ初期化
                        Graph_ChDataClear(ch)
                        .BuzzerFlag = False
                        ' ProcNo 0 matches no case, so the sequence rests until the next connect
                        ' sets it to 1.
                        .CellDataGet_ProcNo = 0
                    End If
                End If
                .PrevConnect = .Connect

                ' The ProcNo sequence advances one step per pass. Step 1 raises the request flag
                ' in Comm, 2 waits until that flag reads False again, 3 opens the file header and
                ' seeds the temperature min/max, and 4 idles. The flag is indexed by ch, while
                ' this state lives in CellStatus(n).
                Select Case .CellDataGet_ProcNo
                    Case 1
                        '測定用データ取得をリクエスト
                        Comm.CellDataGet_SendRequest(ch) = True
                        ' Step 2 is first checked on the next pass, so at least one pass separates
                        ' the request from its check.
                        .CellDataGet_ProcNo = 2
                    Case 2
                        '測定用データ取得のレスポンス完了チェック
                        If Comm.CellDataGet_SendRequest(ch) = False Then
                            .CellDataGet_ProcNo = 3
                        End If
                    ' By this step the requested cell data is expected in CellStatus(n).CellData,
                    ' because FileWriter_HeaderSave writes its serial number and coefficients.
                    Case 3
                        'Open save file
                        If ChkBulkSave(ch).Checked = False Then
                            '一括保存しない
                            FileWriter_HeaderSave(ch)
                        End If

                        'error flag clear
                        .CellTempError = 0

                        'initial cell temp min/max
                        .CellTemp_Min = .CellTemp
                        ' Min and max start at the current cell temperature, so the footer's
                        ' spread measures only drift from here on. For example, a seed of 25.0
                        ' followed by readings of 24.7 and 25.4 gives min 24.7 and max 25.4.
                        .CellTemp_Max = .CellTemp

                        .CellDataGet_ProcNo = 4
                    Case 4
                        '何もしない
                End Select

                'Mode制御
                Select Case .Status
                    ' Statuses 0 and 3 both reset the run counters and the judge pointer, so the
                    ' next run starts at ElapsedTime 0, judge slot 0 and a fresh log interval.
                    ' Only Status 3 is counted in mStartEndCnt, which enables the start-all
                    ' button.
                    Case 0
                        .AgingCount = 0
                        .ElapsedTime = 0
                        .LogIntervalCount = 0
                        .CalCoefsAlarm_Timing = 0

                        .JudgeDataPtr = 0

                        '選択対象
                        Disp_Bar(ch)

                    Case 3
                        .AgingCount = 0
                        .ElapsedTime = 0
                        .LogIntervalCount = 0
                        .CalCoefsAlarm_Timing = 0

                        .JudgeDataPtr = 0

                        Disp_Bar(ch)

                        mStartEndCnt += 1

                    ' Aging acts only on second ticks. AgingCount cycles 0, 1, 2, 3, 0, giving
                    ' Disp_BarStream a four-step phase.
                    Case 4
                        'エージング中は1秒毎
                        If TimeCount_ZeroFlag = True Then
                            Disp_BarStream(ch, .AgingCount)

                            'Cell Temp
                            Disp_MeasureData_Temp(ch, .CellTemp)

                            .AgingCount += 1
                            If .AgingCount >= 4 Then
                                .AgingCount = 0
                            End If
                        End If

                    ' Status 5 measures without judging or finishing. It displays, graphs, keeps
                    ' min/max and logs a row every LogInterval ticks.
                    Case 5
                        'CELL表示

                        If .CalCoefsAlarm = 0 Then
                            '異常なし
                            Disp_MeasureData(ch, .CellAw, .CellTemp, True)
                        Else
                            '異常あり
                            If .CalCoefsAlarm_Timing = 0 Then
                                '初回
                                Disp_Cell(ch)
                            Else
                                ' With a coefficient alarm, CalCoefsAlarm_Timing runs 0 to 5 on
                                ' second ticks. During one second in six, Disp_Cell shows CELL in
                                ' place of Aw, blinking: visible while TimeCount is 0, blank
                                ' otherwise.
                                Disp_MeasureData(ch, .CellAw, .CellTemp, True)
                            End If
                        End If

                        ' ElapsedTime indexes this second's sample before it is incremented, so
                        ' sample k goes to MeasureData(k) and to graph x = k. The first tick
                        ' writes index 0.
                        If TimeCount_ZeroFlag = True Then
                            'グラフ曲線を追加する
                            Graph_Add(ch, .ElapsedTime, .CellAw)
                            .MeasureData(.ElapsedTime).CellAw = .CellAw

                            'To LogData
                            .MeasureData(.ElapsedTime).CellTemp = .CellTemp

                            'Cell Temp Min/Max
                            If .CellTemp < .CellTemp_Min Then
                                .CellTemp_Min = .CellTemp
                            End If

                            If .CellTemp > .CellTemp_Max Then
                                .CellTemp_Max = .CellTemp
                            End If

                            .LogIntervalCount += 1
                            ' The row is written when the counter reaches LogInterval, and the
                            ' counter then restarts. With LogInterval 10, rows come on the 10th,
                            ' 20th and 30th tick after the reset.
                            If .LogIntervalCount = SetData.LogInterval(ch) Then
                                .LogIntervalCount = 0

                                '一括保存しない
                                If ChkBulkSave(ch).Checked = False Then
                                    'ファイルに追記
                                    FileWriter_Save(ch, Dtm, .CellAw, .CellTemp, Temp, Humi)
                                End If
                            End If
                            .ElapsedTime += 1

                            If .CalCoefsAlarm > 0 Then
                                .CalCoefsAlarm_Timing += 1
                                ' Timing runs 1 to 5 and wraps to 0 when it would reach 6, which
                                ' gives the six-second alarm cycle.
                                If .CalCoefsAlarm_Timing > 5 Then
                                    .CalCoefsAlarm_Timing = 0
                                End If
                            End If

                        End If

                    ' Status 6 does the same display, graph and min/max work as Status 5, then
                    ' adds mode-specific logging and finishing before ElapsedTime is incremented.
                    Case 6
                        'CELL表示

                        If .CalCoefsAlarm = 0 Then
                            '異常なし
                            Disp_MeasureData(ch, .CellAw, .CellTemp, True)
                        Else
                            '異常あり
                            If .CalCoefsAlarm_Timing = 0 Then
                                '初回
                                Disp_Cell(ch)
                            Else
                                Disp_MeasureData(ch, .CellAw, .CellTemp, True)
                            End If
                        End If

                        If TimeCount_ZeroFlag = True Then
                            'グラフ曲線を追加する
                            Graph_Add(ch, .ElapsedTime, .CellAw)
                            .MeasureData(.ElapsedTime).CellAw = .CellAw

                            'To LogData
                            .MeasureData(.ElapsedTime).CellTemp = .CellTemp

                            'Cell Temp Min/Max
                            If .CellTemp < .CellTemp_Min Then
                                .CellTemp_Min = .CellTemp
                            End If

                            If .CellTemp > .CellTemp_Max Then
                                .CellTemp_Max = .CellTemp
                            End If

                            ' Mode 0 finishes at a fixed time. Mode 1 finishes once Aw stays
                            ' within JudgeRange across the judge window, or at 3600 s at the
                            ' latest.
                            Select Case SetData.MeasureMode(ch)
                                Case 0
                                    'Quick Mode
                                    If MakerSetData.QuickModeTimeSelect = 0 Then
                                        ' QuickModeTimeSelect 0 fixes the limit at 300 s.
                                        ' Otherwise QuickModeMeasureTime is taken as minutes, so
                                        ' 10 gives 600.
                                        time_limit = 300
                                    Else
                                        time_limit = SetData.QuickModeMeasureTime * 60
                                    End If

                                    ' The first quick-mode row is written at exactly second 300,
                                    ' whatever the interval, unless 300 is the limit, whose row
                                    ' comes from the block below.
                                    If .ElapsedTime = 300 And .ElapsedTime < time_limit Then
                                        '一括保存しない
                                        If ChkBulkSave(ch).Checked = False Then
                                            FileWriter_Save(ch, Dtm, .CellAw, .CellTemp, Temp, Humi)
                                        End If
                                    End If

                                    ' After second 300, rows follow every QuickModeLogIntervalTime
                                    ' ticks while below the limit, and the row at the limit is
                                    ' left to the next block. Example with limit 600, interval 60
                                    ' and the counter at 0 at second 300: rows come at 360, 420,
                                    ' 480 and 540. At 600 the counter hits 60 again, but only the
                                    ' limit block writes that row.
                                    If .ElapsedTime > 300 Then
                                        .LogIntervalCount += 1
                                        If .LogIntervalCount = SetData.QuickModeLogIntervalTime Then
                                            .LogIntervalCount = 0
                                            '一括保存しない
                                            If .ElapsedTime < time_limit Then
                                                If ChkBulkSave(ch).Checked = False Then
                                                    FileWriter_Save(ch, Dtm, .CellAw, .CellTemp, Temp, Humi)
                                                End If
                                            End If
                                        End If
                                    End If

                                    ' At the limit the last row is written. The finish actions
                                    ' (buzzer flag, stored final values, footer or bulk record,
                                    ' red LED) run once, guarded by MeasureFinish. With a limit
                                    ' below 300, such as 240, the run ends at 240 and every later
                                    ' row check fails its less-than-limit test.
                                    If .ElapsedTime = time_limit Then
                                        If ChkBulkSave(ch).Checked = False Then
                                            FileWriter_Save(ch, Dtm, .CellAw, .CellTemp, Temp, Humi)
                                        End If

                                        If .MeasureFinish = False Then
                                            .BuzzerFlag = True
                                            .MeasureFinish = True
                                            Finish_CellAw(ch) = .CellAw
                                            Finish_CellTemp(ch) = .CellTemp
                                            '測定結果をファイル出力
                                            If ChkBulkSave(ch).Checked = False Then
                                                '一括保存しない
                                                FileWriter_FooterSave(ch)
                                            Else
                                                FileWriter_BulkSave(ch)
                                            End If
                                            Led_Red_ON(ch)
                                        End If

                                        'ファイルClose
                                        If ChkBulkSave(ch).Checked = False Then
                                            ' This close sits outside the MeasureFinish guard and
                                            ' runs on the tick where ElapsedTime equals the limit.
                                            FileWriter_Close(ch)
                                        End If
                                    End If
                                ' Stability mode logs rows every LogInterval ticks, as in Status
                                ' 5, and puts each tick's Aw into the JudgeData ring buffer.
                                Case 1
                                    .LogIntervalCount += 1
                                    If .LogIntervalCount = SetData.LogInterval(ch) Then
                                        .LogIntervalCount = 0
                                        '一括保存しない
                                        If ChkBulkSave(ch).Checked = False Then
                                            FileWriter_Save(ch, Dtm, .CellAw, .CellTemp, Temp, Humi)
                                        End If
                                    End If

                                    .JudgeData(.JudgeDataPtr) = .CellAw
                                    'ポインタを進める
                                    .JudgeDataPtr += 1
                                    ' The buffer holds JudgeTime*60 one-second samples. JudgeTime
                                    ' 2 gives slots 0 to 119, and the pointer wraps from 119 back
                                    ' to 0.
                                    If .JudgeDataPtr >= SetData.JudgeTime(ch) * 60 Then
                                        .JudgeDataPtr = 0
                                    End If

                                    '最大値と最小値を調べてレンジチェック
                                    '設定時間は２秒以上なのでこの順番で良い
                                    fmax = .JudgeData(0)
                                    ' Min and max are taken over the whole window on every tick.
                                    ' Slots zeroed at connect and not yet overwritten still hold
                                    ' 0, so while any remain the minimum is 0 and the spread
                                    ' equals the largest Aw sampled.
                                    fmin = .JudgeData(0)
                                    For idx = 1 To SetData.JudgeTime(ch) * 60 - 1
                                        'Judge時間内の最大値と最小値を検索
                                        If fmin > .JudgeData(idx) Then
                                            fmin = .JudgeData(idx)
                                        End If
                                        If fmax < .JudgeData(idx) Then
                                            fmax = .JudgeData(idx)
                                        End If
                                    Next
                                    ' Example: a window max of 0.853 and min of 0.849 give a
                                    ' spread of 0.004, which passes a JudgeRange of 0.005. The
                                    ' finish actions run only once, through MeasureFinish.
                                    If fmax - fmin <= SetData.JudgeRange(ch) Then      'Judge範囲を満たす場合
                                        'フィニッシュLED点灯 [CH]
                                        If .MeasureFinish = False Then
                                            .BuzzerFlag = True
                                            .MeasureFinish = True
                                            Finish_CellAw(ch) = .CellAw
                                            Finish_CellTemp(ch) = .CellTemp
                                            '測定結果をファイル出力
                                            If ChkBulkSave(ch).Checked = False Then
                                                '一括保存しない
                                                FileWriter_FooterSave(ch)
                                            Else
                                                FileWriter_BulkSave(ch)
                                            End If
                                            Led_Red_ON(ch)

                                        End If

                                        'ファイルClose
                                        If ChkBulkSave(ch).Checked = False Then
                                            FileWriter_Close(ch)
                                        End If
                                    End If
                                    ' One hour of elapsed seconds ends a stability run that never
                                    ' met the range, with the same once-only finish actions.
                                    If .ElapsedTime = 60 * 60 Then
                                        'フィニッシュLED点灯 [ch]
                                        If .MeasureFinish = False Then
                                            .BuzzerFlag = True
                                            .MeasureFinish = True
                                            Finish_CellAw(ch) = .CellAw
                                            Finish_CellTemp(ch) = .CellTemp
                                            '測定結果をファイル出力
                                            If ChkBulkSave(ch).Checked = False Then
                                                '一括保存しない
                                                FileWriter_FooterSave(ch)
                                            Else
                                                FileWriter_BulkSave(ch)
                                            End If
                                            Led_Red_ON(ch)

                                        End If

                                        'ファイルClose
                                        If ChkBulkSave(ch).Checked = False Then
                                            FileWriter_Close(ch)
                                        End If
                                    End If
                            End Select

                            ' ElapsedTime is incremented after all mode checks, so those checks
                            ' see the index of the sample just stored.
                            .ElapsedTime += 1

                            If .CalCoefsAlarm > 0 Then
                                .CalCoefsAlarm_Timing += 1
                                If .CalCoefsAlarm_Timing > 5 Then
                                    .CalCoefsAlarm_Timing = 0
                                End If
                            End If
                        End If

                    ' Status 7 records the current Aw and temperature as final and ends the file
                    ' or writes the bulk record. Unlike the timed finishes, it does not raise
                    ' BuzzerFlag.
                    Case 7
                        .MeasureFinish = True
                        Finish_CellAw(ch) = .CellAw
                        Finish_CellTemp(ch) = .CellTemp

                        '測定結果をファイル出力
                        If ChkBulkSave(ch).Checked = False Then
                            '一括保存しない
                            FileWriter_FooterSave(ch)
                            'ファイルClose
                            FileWriter_Close(ch)
                        Else
                            FileWriter_BulkSave(ch)
                        End If

                        Led_Red_ON(ch)

                    ' Statuses 8 and 9 show the stored final values without blinking and count
                    ' toward mNoConnect.
                    Case 8

                        '保存された終了時のAw値を表示します
                        Disp_MeasureData(ch, Finish_CellAw(ch), Finish_CellTemp(ch), False)
                        mNoConnect += 1

                    Case 9

                        '保存された終了時のAw値を表示します
                        Disp_MeasureData(ch, Finish_CellAw(ch), Finish_CellTemp(ch), False)
                        mNoConnect += 1

                    ' Status 11 forces both connection flags True. Unless Connect is changed
                    ' elsewhere first, the next pass sees neither edge and counts the channel as
                    ' connected.
                    Case 11
                        .Connect = True
                        .PrevConnect = True
                        Disp_Error(ch, .ErrorStatus)

                    Case Else

                End Select
            End With

        Next

        ' The second flag is cleared only after all channels have run, so every channel sees the
        ' same tick. Per-second steps run once per second even when passes come faster.
        TimeCount_ZeroFlag = False

        ' Start-all is offered only while no measurement runs and at least one channel is in
        ' Status 3.
        If Comm.MeasureFlag = False And mStartEndCnt > 0 Then
            BtnAllStart.Enabled = True
        Else
            BtnAllStart.Enabled = False
        End If

        '測定終了音
        Select Case SetData.MeasureFinishSoundTypeSelect
            ' Mode 0 loops the sound while any of the MAX_CH cell entries, attached or not, still
            ' has BuzzerFlag set, and stops it when none does.
            Case 0
                '終了したCELがあれば鳴動
                BuzzerOnFlag = False
                For ch = 1 To MAX_CH
                    If CellStatus(ch).BuzzerFlag = True Then
                        BuzzerOnFlag = True
                    End If
                Next
                If BuzzerOnFlag = True Then
                    Sound_Play(AudioPlayMode.BackgroundLoop)
                    '測定終了音停止有効
                    BtnSoundStop.Enabled = True
                Else
                    Sound_Stop()
                    '測定終了音停止無効
                    BtnSoundStop.Enabled = False
                End If

            ' Mode 1 touches the sound only on passes where the connected count equals the count
            ' in Status 8 or 9. On other passes the sound keeps its previous state. With no cells
            ' connected and none finished, both counts are 0 and the check passes.
            Case 1
                '接続中の全CELが終了した時点で鳴動
                If mCellConnectCount = mNoConnect Then

                    BuzzerOnFlag = False
                    For ch = 1 To MAX_CH
                        If CellStatus(ch).BuzzerFlag = True Then
                            BuzzerOnFlag = True
                        End If
                    Next
                    If BuzzerOnFlag = True Then
                        Sound_Play(AudioPlayMode.BackgroundLoop)
                        '測定終了音停止有効
                        BtnSoundStop.Enabled = True
                    Else
                        Sound_Stop()
                        '測定終了音停止無効
                        BtnSoundStop.Enabled = False
                    End If

                End If
            ' Mode 2 never starts or stops the sound here.
            Case 2
                '鳴動なし
        End Select

        ' With StartMode 1, the whole measurement stops once the counts match while measuring.
        ' MeasureFlag is cleared first, so later passes skip this block, and Comm is asked to send
        ' the stop.
        If SetData.StartMode = 1 Then
            '接続中の全CELが終了した時点で測定を停止する
            If mCellConnectCount = mNoConnect And Comm.MeasureFlag = True Then
                Comm.MeasureFlag = False
                '測定終了
                Comm.AllStop_SendRequest = True
                BtnAllStop.Enabled = False
            End If
        End If
    End Sub

#End Region

#Region "LED表示処理"
    ''' <summary>
    ''' Green marks an attached cell and leaves Led_ErrorStatus unchanged.
    ''' </summary>
    Private Sub Led_Green_ON(ByVal Index As Integer)
        LblLed(Index).BackColor = Color.Lime
    End Sub
    ''' <summary>
    ''' Red is set at every finish and records Led_ErrorStatus True. Led_Red_OFF clears that status;
    ''' Led_OFF does not.
    ''' </summary>
    Private Sub Led_Red_ON(ByVal Index As Integer)
        Led_ErrorStatus(Index) = True
        LblLed(Index).BackColor = Color.Red
    End Sub
    Private Sub Led_Red_OFF(ByVal Index As Integer)
        Led_ErrorStatus(Index) = False
        LblLed(Index).BackColor = Color.FromArgb(CType(139, Byte), CType(100, Byte), CType(0, Byte))
    End Sub
    Private Sub Led_OFF(ByVal Index As Integer)
        ' Same off colour as Led_Red_OFF; used on disconnect.
        LblLed(Index).BackColor = Color.FromArgb(CType(139, Byte), CType(100, Byte), CType(0, Byte))
    End Sub
#End Region

#Region "測定結果表示処理"
    'Temp表示
    Private Sub Disp_MeasureData_Temp(ByVal Index As Integer, ByVal temp As Single)
        'CELL TEMP表示
        LblCellTemp(Index).Text = temp.ToString("0.0")
    End Sub
    'Measure
    Private Sub Disp_MeasureData(ByVal Index As Integer, ByVal aw As Single, ByVal temp As Single, ByVal blink As Boolean)
        ' A negative aw leaves both the Aw and the cell temperature labels unchanged. AwDispDigit
        ' 0 gives two decimals plus a space, the same width as three decimals, so 0.8456 shows as
        ' "0.85 " or "0.846". With blink, the value shows while TimeCount is 0 and is blanked
        ' otherwise.
        Dim fmtstr As String

        If aw >= 0 Then
            'Aw表示
            If SetData.AwDispDigit = 0 Then
                fmtstr = "0.00 "
            Else
                fmtstr = "0.000"
            End If
            If blink = True Then
                'Aw表示点滅
                If TimeCount = 0 Then
                    '表示
                    LblMeasureData(Index).Text = aw.ToString(fmtstr)
                Else
                    '消去
                    LblMeasureData(Index).Text = ""
                End If
            Else
                LblMeasureData(Index).Text = aw.ToString(fmtstr)
                ' Refresh repaints the label at once on the steady path.
                LblMeasureData(Index).Refresh()
            End If

            'CELL TEMP表示
            LblCellTemp(Index).Text = temp.ToString("0.0")
        End If
    End Sub
    'Cell表示
    Private Sub Disp_Cell(ByVal Index As Integer)
        'CELL表示点滅
        If TimeCount = 0 Then
            '表示
            LblMeasureData(Index).Text = "CELL"
        Else
            '消去
            LblMeasureData(Index).Text = ""
        End If
    End Sub

#End Region

#Region "ログファイル処理"
    ''' <summary>
    ''' Builds a name from FileSetting, corrects it if invalid and finds a free name in the data
    ''' folder. As a side effect it opens FileWriter(ch) for appending in Shift-JIS. It returns only
    ''' the name with its extension, which the header records.
    ''' </summary>
    Private Function FileWriter_MakeFileName(ByVal ch As Integer) As String
        Dim str As String
        Dim szText As String = ""
        Dim szPostfix As String = ""
        Dim postfixNo As Integer = 0
        Dim post_file_name As String = ""
        Dim file_name As String = ""

        With FileSetting
            ' User text is used only when enabled for the channel and not empty. Text sample, date
            ' before and number added, on ch 3, gives yyyyMMddHHmmss_sample_No3. Otherwise the
            ' name is the timestamp plus _No and the channel.
            If .AddUserText(ch) = True And .UserText(ch) <> "" Then
                szText = .UserText(ch)

                If .AddDateTime = True Then
                    If .DateTimeBeforeAfter = 0 Then
                        szText = Now.ToString("yyyyMMddHHmmss_") & szText
                    Else
                        szText += Now.ToString("_yyyyMMddHHmmss")
                    End If
                End If

                If .AddNo = True Then
                    szText = String.Format("{0}_No{1}", szText, ch.ToString)
                End If

            Else
                szText = String.Format("{0}_No{1}", Now.ToString("yyyyMMddHHmmss"), ch.ToString)
            End If
        End With

        '文字列に対するファイル名の検査
        If Not IsValidFileName(szText) Then
            szText = CorrectFileName(szText)
        End If

        'ユニークなファイル名作成
        Do While My.Computer.FileSystem.FileExists("C:\AW_Multi\Data\" & szText & szPostfix & ".csv")
            ' Suffixes (1), (2) and so on are tried until no file of that name exists, so an
            ' existing file is not appended to. The existence check and the open are separate
            ' steps.
            postfixNo += 1
            szPostfix = String.Format("({0})", postfixNo)
        Loop

        post_file_name = szText & szPostfix
        file_name = "C:\AW_Multi\Data\" & post_file_name & ".csv"
        FileWriter(ch) = My.Computer.FileSystem.OpenTextFileWriter(file_name, True, System.Text.Encoding.GetEncoding("Shift-JIS"))

        str = post_file_name & ".csv"
        Return str
    End Function

    ''' <summary>
    ''' Must run before any FileWriter_Save for the channel, because it creates FileWriter(ch)
    ''' through FileWriter_MakeFileName. It then writes the header lines and the column heading and
    ''' flushes them.
    ''' </summary>
    Private Sub FileWriter_HeaderSave(ByVal ch As Integer)
        Dim str As String
        Dim file_name As String
        Dim n As Integer         'CN

        file_name = FileWriter_MakeFileName(ch)
        n = Comm.Comm_CH_To_CN_Convert(ch)

        With FileWriter(ch)
            .WriteLine("AW-Multi")
            .WriteLine(My.Resources.FILE_TITLE_FILE_NAME & "," & file_name)
            .WriteLine(My.Resources.FILE_TITLE_MEASURE_DATETIME & "," & Now.ToString(My.Resources.LOGFILE_DATETIME_FORMAT))
            .WriteLine(My.Resources.FILE_TITLE_SERIAL_NO & "," & CellStatus(n).CellData.SerialNo.ToString("000000"))


            ' Stability mode records the stability coefficients and other modes the quick ones:
            ' the line type and a and b of sets 1 to 3, at five decimals.
            If SetData.MeasureMode(ch) = 1 Then
                .WriteLine(String.Format("{0},{1},{2},{3},{4},{5},{6},{7}", My.Resources.FILE_TITLE_CELL_STABILITY_COEFS, CellStatus(n).CellData.Stability_LineType.ToString, CellStatus(n).CellData.Stability_Coefs(1).a.ToString("0.00000"), CellStatus(n).CellData.Stability_Coefs(1).b.ToString("0.00000"), CellStatus(n).CellData.Stability_Coefs(2).a.ToString("0.00000"), CellStatus(n).CellData.Stability_Coefs(2).b.ToString("0.00000"), CellStatus(n).CellData.Stability_Coefs(3).a.ToString("0.00000"), CellStatus(n).CellData.Stability_Coefs(3).b.ToString("0.00000")))

                ' CSV_CELL_COEFS_ALARM(1) is used only when the line type is 0 and coefficient 1's
                ' a lies outside CalCoefsAlarm_Min to CalCoefsAlarm_Max, with both ends counting
                ' as inside. Any other line type gets entry 0.
                If CellStatus(n).CellData.Stability_LineType = 0 Then

                    If (CellStatus(n).CellData.Stability_Coefs(1).a >= MakerSetData.CalCoefsAlarm_Min) And (CellStatus(n).CellData.Stability_Coefs(1).a <= MakerSetData.CalCoefsAlarm_Max) = True Then
                        .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_COEFS_ALARM, CSV_CELL_COEFS_ALARM(0)))
                    Else
                        .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_COEFS_ALARM, CSV_CELL_COEFS_ALARM(1)))
                    End If
                Else
                    .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_COEFS_ALARM, CSV_CELL_COEFS_ALARM(0)))
                End If
            Else
                .WriteLine(String.Format("{0},{1},{2},{3},{4},{5},{6},{7}", My.Resources.FILE_TITLE_CELL_QUICK_COEFS, CellStatus(n).CellData.Quick_LineType.ToString, CellStatus(n).CellData.Quick_Coefs(1).a.ToString("0.00000"), CellStatus(n).CellData.Quick_Coefs(1).b.ToString("0.00000"), CellStatus(n).CellData.Quick_Coefs(2).a.ToString("0.00000"), CellStatus(n).CellData.Quick_Coefs(2).b.ToString("0.00000"), CellStatus(n).CellData.Quick_Coefs(3).a.ToString("0.00000"), CellStatus(n).CellData.Quick_Coefs(3).b.ToString("0.00000")))

                If CellStatus(n).CellData.Quick_LineType = 0 Then

                    If (CellStatus(n).CellData.Quick_Coefs(1).a >= MakerSetData.CalCoefsAlarm_Min) And (CellStatus(n).CellData.Quick_Coefs(1).a <= MakerSetData.CalCoefsAlarm_Max) = True Then
                        .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_COEFS_ALARM, CSV_CELL_COEFS_ALARM(0)))
                    Else
                        .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_COEFS_ALARM, CSV_CELL_COEFS_ALARM(1)))
                    End If
                Else
                    .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_COEFS_ALARM, CSV_CELL_COEFS_ALARM(0)))
                End If
            End If

            .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_AW_DISP_DIGIT, CSV_AW_DISP_DIGIT(SetData.AwDispDigit)))
            .WriteLine(My.Resources.FILE_TITLE_MEASURE_MODE & "," & CSV_MEASURE_MODE(SetData.MeasureMode(ch)))
            If SetData.MeasureMode(ch) = 1 Then

                .WriteLine(My.Resources.FILE_TITLE_JUDGE_TIME & "," & SetData.JudgeTime(ch).ToString)
                .WriteLine(My.Resources.FILE_TITLE_JUDGE_RANGE & "," & SetData.JudgeRange(ch).ToString("0.0000"))
                .WriteLine(My.Resources.FILE_TITLE_LOG_INTERVAL & "," & SetData.LogInterval(ch).ToString)


            End If
            ' A blank line and the column heading separate the header block from the data rows.
            .WriteLine()
            str = My.Resources.FILE_TITLE_MEASURE_DATA_ITEM '項目行
            .WriteLine(str)

            .Flush()
        End With
    End Sub

    ''' <summary>
    ''' Appends one data row: time string, Aw at three decimals whatever AwDispDigit is, then cell
    ''' temperature, ambient temperature and humidity at one decimal. The flush after each row puts
    ''' it in the file at once.
    ''' </summary>
    Private Sub FileWriter_Save(ByVal ch As Integer, ByVal dtm As String, ByVal aw As Single, ByVal cell_temp As Single, ByVal temp As Single, ByVal humi As Single)
        With FileWriter(ch)
            .WriteLine(String.Format("{0},{1},{2},{3},{4}", dtm, aw.ToString("0.000"), cell_temp.ToString("0.0"), temp.ToString("0.0"), humi.ToString("0.0")))
            .Flush()
        End With
    End Sub

    ''' <summary>
    ''' Judges the cell temperature drift, then writes the footer. Min 24.8 and max 25.6 give 0.8,
    ''' which is error 0 with CellTempMonitorRange 1.0 and error 1 with 0.5. Any exception while
    ''' writing is swallowed, so the finish sequence goes on.
    ''' </summary>
    Private Sub FileWriter_FooterSave(ByVal ch As Integer)

        Dim n As Integer

        'CHからCNへの変換
        n = Comm.Comm_CH_To_CN_Convert(ch)

        'CELL TEMP minmax
        'Judge
        If CellStatus(n).CellTemp_Max - CellStatus(n).CellTemp_Min <= MakerSetData.CellTempMonitorRange Then
            CellStatus(n).CellTempError = 0
        Else
            CellStatus(n).CellTempError = 1
        End If

        Try

            With FileWriter(ch)

                .WriteLine()
                'CELL温度異常(Error/None)
                .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_TEMP_ERROR, CSV_CELL_TEMP_ERROR(CellStatus(n).CellTempError)))
                'CELL TEMP の最低値
                .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_TEMP_MIN, CellStatus(n).CellTemp_Min.ToString("0.0")))
                'CELL TEMPの最大値
                .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_TEMP_MAX, CellStatus(n).CellTemp_Max.ToString("0.0")))
                '終了時のAw値
                If SetData.AwDispDigit = 0 Then
                    ' The final Aw follows AwDispDigit here, unlike the data rows.
                    .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_AW_VALUE, CellStatus(n).CellAw.ToString("0.00 ")))
                Else
                    .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_AW_VALUE, CellStatus(n).CellAw.ToString("0.000")))
                End If

                'データ測定時のCELL 温度です。
                .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_TEMP_VALUE, CellStatus(n).CellTemp.ToString("0.0")))
                'データ測定時の温度です。
                .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_TEMP_VALUE, Temp.ToString("0.0")))
                'データ測定時の湿度です。
                .WriteLine(String.Format("{0},{1}", My.Resources.FILE_TITLE_HUMI_VALUE, Humi.ToString("0.0")))

                .Flush()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Skips a writer that was never created. Afterwards the array entry still refers to the closed
    ''' writer.
    ''' </summary>
    Private Sub FileWriter_Close(ByVal ch As Integer)
        If IsNothing(FileWriter(ch)) = False Then
            FileWriter(ch).Close()
        End If
    End Sub

    ''' <summary>
    ''' 一括保存ファイル出力
    ''' </summary>
    ''' <param name="ch">対象CH</param>
    ''' <remarks>ファイルは一括保存する.</remarks>
    Private Sub FileWriter_BulkSave(ByVal ch As Integer)
        ' Appends one record for the channel to a shared file through FileWriter(0), which is
        ' opened and closed within this call. A name that fails IsValidFileName is replaced by
        ' CollectiveSaveFile. The file heading with its name is written only when the chosen path
        ' does not exist yet.
        Dim file_name As String            'ファイル名（拡張子なし）
        Dim postfixText As String = ""     '付加固有文字列
        Dim postfixNo As Integer = 0       '付加連番
        Dim file_path As String            'ファイルパス
        Dim n As Integer                   'CNno
        Dim dtm As String                  '現在時刻
        Dim file_open_success_flag As Boolean = False   'ファイルOpen成功FLG
        Dim szLogMessage As String = ""    'Logメッセージテキスト

        '一括ファイル名取得

        'ファイル名チェック
        If IsValidFileName(FileSetting.BulkSaveFileName) = False Then
            'ファイル名なし
            file_name = "CollectiveSaveFile"
        Else
            'ファイル名設定後
            file_name = FileSetting.BulkSaveFileName
        End If

        file_path = "C:\AW_Multi\Data\" & file_name & ".csv"
        file_open_success_flag = False
        postfixNo = 0
        ' If the open fails while another program holds the file, name(1), name(2) and so on are
        ' tried. The header is decided again for each path. An open that fails on a name not yet
        ' there (folder missing, writing denied, name too long) fails for every name, so the save
        ' is reported and given up.
        Do
            Try
                'WRITE FILE CHECK
                If My.Computer.FileSystem.FileExists(file_path) Then
                    'File is Exist!
                    szLogMessage = ""
                Else
                    'File is NOT Exist!
                    szLogMessage = "AW-Multi" & vbCrLf
                    ' The two line breaks leave an empty line after the heading.
                    szLogMessage &= String.Format("{0},{1}", My.Resources.FILE_TITLE_FILE_NAME, file_name & ".csv") & vbCrLf & vbCrLf
                End If
                FileWriter(0) = My.Computer.FileSystem.OpenTextFileWriter(file_path, True, System.Text.Encoding.GetEncoding("Shift-JIS"))
                file_open_success_flag = True
            Catch ex As Exception
                If Not My.Computer.FileSystem.FileExists(file_path) Then
                    DispMessage_Error_FileSave()
                    Exit Sub
                End If
                postfixNo += 1
                postfixText = String.Format("({0})", postfixNo)
                file_path = "C:\AW_Multi\Data\" & file_name & postfixText & ".csv"
            End Try
        Loop Until file_open_success_flag = True

        'CHからCNへの変換
        n = Comm.Comm_CH_To_CN_Convert(ch)

        '[CH]
        szLogMessage &= String.Format("No.{0}", ch.ToString & vbCrLf)

        '現在時刻の取得
        dtm = Now.ToString(My.Resources.LOGFILE_DATETIME_FORMAT)

        '測定時刻
        szLogMessage &= String.Format("{0},{1}", My.Resources.FILE_TITLE_MEASURE_DATETIME, dtm) & vbCrLf
        'CELL管理No.
        szLogMessage &= String.Format("{0},{1}", My.Resources.FILE_TITLE_SERIAL_NO, CellStatus(n).CellData.SerialNo.ToString("000000")) & vbCrLf
        '測定モード
        szLogMessage &= String.Format("{0},{1}", My.Resources.FILE_TITLE_MEASURE_MODE, CSV_MEASURE_MODE(SetData.MeasureMode(ch))) & vbCrLf

        ' Stability records add judge time and range. The log interval is not written in bulk
        ' records.
        If SetData.MeasureMode(ch) = 1 Then
            'JudgeTime
            szLogMessage &= String.Format("{0},{1}", My.Resources.FILE_TITLE_JUDGE_TIME, SetData.JudgeTime(ch).ToString) & vbCrLf
            'JudgeRange
            szLogMessage &= String.Format("{0},{1}", My.Resources.FILE_TITLE_JUDGE_RANGE, SetData.JudgeRange(ch).ToString("0.0000")) & vbCrLf
        End If

        ' A bulk record holds a single data row, the values at finish, not the per-second log.
        szLogMessage &= My.Resources.FILE_TITLE_MEASURE_DATA_ITEM & vbCrLf

        '- 現在データ
        szLogMessage &= String.Format("{0},{1},{2},{3},{4}", dtm, CellStatus(n).CellAw.ToString("0.000"), CellStatus(n).CellTemp.ToString("0.0"), Temp.ToString("0.0"), Humi.ToString("0.0")) & vbCrLf

        'CELL TEMP の最低値
        szLogMessage &= String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_TEMP_MIN, CellStatus(n).CellTemp_Min.ToString("0.0")) & vbCrLf

        'CELL TEMP の最大値
        szLogMessage &= String.Format("{0},{1}", My.Resources.FILE_TITLE_CELL_TEMP_MAX, CellStatus(n).CellTemp_Max.ToString("0.0")) & vbCrLf

        ' WriteLine adds one more line break after the record's own final one, which leaves a
        ' blank line between records.
        FileWriter(0).WriteLine(szLogMessage)
        FileWriter(0).Close()

    End Sub

#End Region

#Region "グラフ処理"
    'グラフ初期化
    Private Sub Graph_Init()
        ' Clears all existing series, then creates one FastPoint series per channel named by its
        ' number, so channel n is Series(n - 1). Each series starts disabled.
        Chart1.ChartAreas(0).AxisX.Title = My.Resources.GRAPH_TITLE_X_AXIS
        Chart1.ChartAreas(0).AxisY.Title = My.Resources.GRAPH_TITLE_Y_AXIS

        Chart1.Series.Clear()
        For n = 1 To MAX_CH
            Chart1.Series.Add(n.ToString)
            With Chart1.Series(n - 1)
                .ChartType = DataVisualization.Charting.SeriesChartType.FastPoint
                .XValueType = DataVisualization.Charting.ChartValueType.Time
                .YValuesPerPoint = 1
                .YValueType = DataVisualization.Charting.ChartValueType.Single
                .Enabled = False
                .BorderWidth = 1
                .MarkerSize = 2
            End With
        Next

        Graph_DataClear()
    End Sub

    ''' <summary>
    ''' Clears every channel's data and returns the X view to position 0 with the fixed maximum.
    ''' </summary>
    Private Sub Graph_DataClear()
        Dim n As Integer
        Dim vaxisx As DataVisualization.Charting.Axis

        For n = 1 To MAX_CH
            Graph_ChDataClear(n)
        Next

        vaxisx = Chart1.ChartAreas(0).AxisX
        vaxisx.ScaleView.Position = 0
        vaxisx.Maximum = AXIS_TIME_60MIN '1時間
    End Sub

#End Region

End Class
