''' <summary>
''' A form that runs response-time measurements on up to 16 channels, each held in its own
''' ResponseTime control, of which only the selected channel's control is shown. Shown puts the
''' shared calibration mode into response-time mode and loads each channel's settings, and Closing
''' writes them back and returns the mode to 0. Each TmrInterval tick runs Disp_Update, which steps
''' each connected channel's cell-data fetch, copies live readings into its control, and mirrors its
''' saved flags into the form's arrays. Those arrays decide whether Back asks before leaving, which
''' channel buttons blink, and whether the buzzer sounds.
''' </summary>
Public Class FrmResponseTime_Multi
    ''' <summary>
    ''' Per-channel "CSV saved" flags, read from index 1 with element 0 unused; Disp_Update copies
    ''' each control's CsvFileSaveFlag in here for BtnBack to check.
    ''' </summary>
    Dim mCsvFileSaveFlag(16) As Boolean
    Dim mCellSaveFlag(16) As Boolean
    Dim mBuzzerOnFlag As Boolean
    ''' <summary>
    ''' True while a channel has finished (Status 4) but its CSV or cell data is still unsaved;
    ''' OptNo_Blink reads it.
    ''' </summary>
    Dim BlinkFlag(16) As Boolean
    ''' <summary>
    ''' Flipped at the end of each Disp_Update, so flagged buttons alternate red and white from one
    ''' tick to the next.
    ''' </summary>
    Dim BlinkTiming As Boolean
    ''' <summary>
    ''' Channel whose control is visible; the save buttons act on this channel.
    ''' </summary>
    Dim SelectCH As Integer

    ''' <summary>
    ''' Every channel starts as saved, so a channel that never measured does not trigger the
    ''' unsaved-data queries in BtnBack.
    ''' </summary>
    Private Sub FrmResponseTime_Multi_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Index As Integer

        For Index = 1 To MAX_CH
            mCsvFileSaveFlag(Index) = True
            mCellSaveFlag(Index) = True
        Next
        Reg_Load_Setup()
    End Sub
    Private Sub FrmResponseTime_Multi_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim Index As Integer

        ' CalMode 2 with CalMode_SendRequest raised switches the shared mode; Closing sets it back
        ' to 0 the same way.
        CalMode = 2
        CalMeasureMode = 0
        CalMode_SendRequest = True


        ' Index 0 of the SetData response-time arrays holds the panel defaults, while indexes 1 to
        ' MAX_CH hold each channel's own settings.
        UdMeasureTime.Value = SetData.ResponseTimeCal_MeasureTime(0)
        UdLoggingTime.Value = SetData.ResponseTimeCal_LogInterval(0)
        If SetData.ResponseTimeCal_CellType(0) = 0 Then
            OptCellType_SHT3x.Checked = True
        Else
            OptCellType_AD.Checked = True
        End If
        If SetData.CalibrationSoundPlay = EnumOnOff.OFF Then
            OptSoundPlay_OFF.Checked = True
        Else
            OptSoundPlay_ON.Checked = True
        End If


        ' Only channels in use get a button, e.g. UseCH 4 shows OptNo01 to OptNo04 and hides the
        ' rest up to MAX_CH.
        For Index = 1 To DeviceInfo.UseCH
            OptNo(Index).Visible = True
        Next
        For Index = DeviceInfo.UseCH + 1 To MAX_CH
            OptNo(Index).Visible = False
        Next

        For Index = 1 To MAX_CH
            With ResTime(Index)
                .CellType = SetData.ResponseTimeCal_CellType(Index)
                .MeasureTime = SetData.ResponseTimeCal_MeasureTime(Index)
                .LoggingTime = SetData.ResponseTimeCal_LogInterval(Index)
                .SoundPlayFlag = OptSoundPlay_ON.Checked
            End With
        Next

        SelectCH = 1
        Disp_ResTime(1)

    End Sub

    ''' <summary>
    ''' Timer and sound stop first, so no further tick can restart the buzzer while the form closes.
    ''' </summary>
    Private Sub FrmResponseTime_Multi_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing

        TmrInterval.Stop()
        Sound_Stop()

        SetData.ResponseTimeCal_MeasureTime(0) = UdMeasureTime.Value
        SetData.ResponseTimeCal_LogInterval(0) = UdLoggingTime.Value
        ' Cell type is stored as 0 for SHT3x and 1 otherwise, matching how Shown reads it back.
        If OptCellType_SHT3x.Checked = True Then
            SetData.ResponseTimeCal_CellType(0) = 0
        Else
            SetData.ResponseTimeCal_CellType(0) = 1
        End If

        Dim Index As Integer
        For Index = 1 To MAX_CH
            With ResTime(Index)
                SetData.ResponseTimeCal_MeasureTime(Index) = .MeasureTime
                SetData.ResponseTimeCal_LogInterval(Index) = .LoggingTime
                SetData.ResponseTimeCal_CellType(Index) = .CellType
            End With
        Next

        ' Runs only after both the panel defaults and every channel's values have been copied into
        ' SetData.
        Reg_Save_Setup()


        CalMode = 0
        CalMode_SendRequest = True

    End Sub


    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' Array.IndexOf from index 1 skips element 0 and returns -1 when no channel is unsaved;
        ' OrElse then skips the query, and any answer other than vbNo continues. The sound choice
        ' is persisted only on this path.
        If (Array.IndexOf(mCsvFileSaveFlag, False, 1) < 0) OrElse (DispMessage_Query_CSVDataNotSave() <> vbNo) Then
            '全てのCSVデータが保存された
            If (Array.IndexOf(mCellSaveFlag, False, 1) < 0) OrElse (DispMessage_Query_ResponseTimeAdjValueNotSave() <> vbNo) Then
                If OptSoundPlay_OFF.Checked = True Then
                    SetData.CalibrationSoundPlay = EnumOnOff.OFF
                Else
                    SetData.CalibrationSoundPlay = EnumOnOff.ON
                End If
                Reg_Save_CalibrationSoundPlay()
                Me.Close()
            End If
        End If

    End Sub

    Private Sub OptNo_Click(sender As Object, e As EventArgs) Handles OptNo16.Click, OptNo15.Click, OptNo14.Click, OptNo13.Click, OptNo12.Click, OptNo11.Click, OptNo10.Click,
                                                                    OptNo09.Click, OptNo08.Click, OptNo07.Click, OptNo06.Click, OptNo05.Click, OptNo04.Click, OptNo03.Click, OptNo02.Click, OptNo01.Click
        ' Each channel button's Tag holds its channel number, e.g. Tag "3" selects channel 3.
        Dim Index As Integer = CInt(CType(sender, RadioButton).Tag)

        SelectCH = Index
        Disp_ResTime(Index)

    End Sub

    ''' <summary>
    ''' All controls are hidden and then the chosen one is shown; suspending layout keeps the form
    ''' from relaying out after each change.
    ''' </summary>
    Private Sub Disp_ResTime(Index As Integer)
        Dim i As Integer
        Me.SuspendLayout()
        For i = 1 To MAX_CH
            ResTime(i).Visible = False
        Next
        ResTime(Index).Visible = True
        Me.ResumeLayout()
    End Sub

    Private Function OptNo(Index As Integer) As RadioButton
        Dim Name As String
        ' Builds the control name with two digits, e.g. 7 gives "OptNo07", and looks it up by key
        ' in GrpSample.
        Name = String.Format("OptNo{0}", Index.ToString("00"))
        OptNo = CType(GrpSample.Controls(Name), RadioButton)
    End Function
    ''' <summary>
    ''' Maps channels 1 to 16 onto their controls; any other index gives Nothing.
    ''' </summary>
    Private Function ResTime(Index As Integer) As ResponseTime
        Select Case Index
            Case 1
                ResTime = ResponseTime_No01
            Case 2
                ResTime = ResponseTime_No02
            Case 3
                ResTime = ResponseTime_No03
            Case 4
                ResTime = ResponseTime_No04
            Case 5
                ResTime = ResponseTime_No05
            Case 6
                ResTime = ResponseTime_No06
            Case 7
                ResTime = ResponseTime_No07
            Case 8
                ResTime = ResponseTime_No08
            Case 9
                ResTime = ResponseTime_No09
            Case 10
                ResTime = ResponseTime_No10
            Case 11
                ResTime = ResponseTime_No11
            Case 12
                ResTime = ResponseTime_No12
            Case 13
                ResTime = ResponseTime_No13
            Case 14
                ResTime = ResponseTime_No14
            Case 15
                ResTime = ResponseTime_No15
            Case 16
                ResTime = ResponseTime_No16
            Case Else
                ResTime = Nothing
        End Select

    End Function

    Private Sub TmrInterval_Tick(sender As Object, e As EventArgs) Handles TmrInterval.Tick
        Disp_Update()
    End Sub

    Private Sub Disp_Update()
        Dim Index As Integer
        Dim CN As Integer

        For Index = 1 To DeviceInfo.UseCH
            ' Channel numbers are mapped to CN indexes, because CellStatus is indexed by CN and
            ' not by channel.
            CN = Comm_CH_To_CN_Convert(Index)

            With CellStatus(CN)

                ' On a connect edge the fetch sequence restarts at step 1; on a disconnect edge it
                ' drops to 0. PrevConnect keeps this to one action per change.
                If .Connect = True Then
                    If .PrevConnect = False Then
                        .CellDataGet_ProcNo = 1
                    End If
                Else
                    If .PrevConnect Then .CellDataGet_ProcNo = 0
                End If
                .PrevConnect = .Connect

                ' Step 1 raises this channel's CellDataGet_SendRequest; step 2 waits until that
                ' flag is cleared elsewhere; step 3 moves to 4. Steps 0 and 4 are idle.
                Select Case .CellDataGet_ProcNo
                    Case 1
                        CellDataGet_SendRequest(Index) = True
                        .CellDataGet_ProcNo = 2
                    Case 2
                        If CellDataGet_SendRequest(Index) = False Then
                            .CellDataGet_ProcNo = 3
                        End If
                    Case 3
                        .CellDataGet_ProcNo = 4
                    Case 0
                    Case 4
                End Select

                ' For the shown channel, each save button is enabled only once the measurement has
                ' reached Status 4 and that data is not yet saved.
                If SelectCH = Index Then
                    If ResTime(Index).Status = 4 Then
                        BtnSaveCsvFile.Enabled = Not ResTime(Index).CsvFileSaveFlag
                        BtnSaveCell.Enabled = Not ResTime(Index).CellSaveFlag
                    Else
                        BtnSaveCell.Enabled = False
                        BtnSaveCsvFile.Enabled = False
                    End If
                End If


            End With
            With ResTime(Index)
                ' Readings are copied only while connected, so a disconnected channel keeps its
                ' last values. Temp and Humi are the same shared values for every channel.
                .CellConnect = CellStatus(CN).Connect
                If CellStatus(CN).Connect = True Then
                    .CellAw = CellStatus(CN).CellAw
                    .CellTemp = CellStatus(CN).CellTemp
                    .Temp = Temp
                    .Humi = Humi
                End If
                If .Status = 4 Then
                    If Not .CsvFileSaveFlag Or Not .CellSaveFlag Then
                        BlinkFlag(Index) = True
                    Else
                        BlinkFlag(Index) = False
                    End If
                Else
                    BlinkFlag(Index) = False
                End If
                ' Mirrors the control's flags every tick, so BtnBack sees the current save state.
                mCellSaveFlag(Index) = .CellSaveFlag
                mCsvFileSaveFlag(Index) = .CsvFileSaveFlag
            End With
        Next
        ' The buzzer loops while any channel in use has BuzzerFlag set, and stops once none has or
        ' sound is OFF.
        If OptSoundPlay_ON.Checked = True Then
            mBuzzerOnFlag = False
            For Index = 1 To DeviceInfo.UseCH
                If ResTime(Index).BuzzerFlag = True Then
                    mBuzzerOnFlag = True
                End If
            Next
            If mBuzzerOnFlag Then
                Sound_Play(AudioPlayMode.BackgroundLoop)
            Else
                Sound_Stop()
            End If
        Else
            Sound_Stop()
        End If

        OptNo_Blink()
        BlinkTiming = Not BlinkTiming
    End Sub

    ''' <summary>
    ''' A flagged, unchecked button gets Standard style so its BackColor shows, alternating with
    ''' BlinkTiming. Checked or unflagged buttons go back to System style.
    ''' </summary>
    Private Sub OptNo_Blink()
        Dim Index As Integer
        For Index = 1 To MAX_CH
            If BlinkFlag(Index) = True Then
                If OptNo(Index).Checked = False Then
                    OptNo(Index).FlatStyle = FlatStyle.Standard
                    If BlinkTiming = True Then
                        OptNo(Index).BackColor = Color.Red
                    Else
                        OptNo(Index).BackColor = Color.White
                    End If
                Else
                    OptNo(Index).FlatStyle = FlatStyle.System
                End If
            Else
                OptNo(Index).FlatStyle = FlatStyle.System
            End If
        Next


    End Sub

    Private Sub BtnSaveCell_Click(sender As Object, e As EventArgs) Handles BtnSaveCell.Click
        ' The request data goes into the shared ResponseTimeCalValue with CN_Number. The loop
        ' below then spins on the UI thread until code outside this form clears
        ' ResponseTimeCalValue_SendRequest, and the form does not respond meanwhile.
        With ResTime(SelectCH)
            If Not .CellSaveFlag Then
                'セルにデータを書き込む処理を開始する
                CN_Number = Comm_CH_To_CN_Convert(SelectCH)

                ResponseTimeCalValue.Measure5MinValue = .Measure5MinValue
                ResponseTimeCalValue.MeasureTimeValue = .MeasureTimeValue
                ResponseTimeCalValue.AdjValue = .ResponseTimeAdjValue
                ResponseTimeCalValue_SendRequest = True

                Do
                Loop While ResponseTimeCalValue_SendRequest = True

                ' Only a result of 0 marks the cell as saved. Any other result leaves CellSaveFlag
                ' False, so the button stays enabled and the channel keeps blinking.
                If ResponseTimeCalValue_CommResult = 0 Then
                    .CellSaveFlag = True
                    DispMessage_Finish_ResponseTimeAdjValue(1)
                End If
            End If

        End With
    End Sub

    Private Sub BtnSaveCsvFile_Click(sender As Object, e As EventArgs) Handles BtnSaveCsvFile.Click
        ' The default name joins the current time and the channel, as
        ' ResponseTime_<yyyyMMddHHmmss>_No<channel>.csv.
        Dim DefaultFileName As String = String.Format("ResponseTime_{0}_No{1}", Now.ToString("yyyyMMddHHmmss"), SelectCH.ToString) & ".csv"

        With DlgFileSave
            .AddExtension = True
            .Filter = My.Resources.CSV_FILE_FILTER
            .FilterIndex = 1
            .InitialDirectory = "C:\AW_Multi\Data"
            .FileName = DefaultFileName
            .Title = My.Resources.CSV_FILE_SAVE_TITLE
            Select Case .ShowDialog()
                Case Windows.Forms.DialogResult.OK
                    '出力ストリームを作成する
                    Dim sw As System.IO.StreamWriter = Nothing
                    Dim objOnly As String
                    Try
                        ' The second argument False overwrites, so picking an existing file replaces
                        ' its old content. Text is written in Shift-JIS.
                        sw = My.Computer.FileSystem.OpenTextFileWriter(DlgFileSave.FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                        ' The CSV starts with title,value header rows and an item title row. One
                        ' row follows per log entry from 1 to Log_Count: index, elapsed time, cell
                        ' temp as 0.0, Aw as 0.000 (0.8531 gives 0.853), then temp and humidity as
                        ' 0.0.
                        sw.WriteLine(My.Resources.FILE_TITLE_FILE_NAME & "," & System.IO.Path.GetFileName(DlgFileSave.FileName))

                        With ResTime(SelectCH)
                            sw.WriteLine(My.Resources.FILE_TITLE_MEASURE_TIME & "," & .MeasureTime.ToString)
                            sw.WriteLine(My.Resources.FILE_TITLE_SAVE_INTERVAL & "," & .LoggingTime.ToString)
                            sw.WriteLine(My.Resources.FILE_TITLE_CELL_TYPE & "," & CELL_TYPE(.CellType))

                            sw.WriteLine(My.Resources.FILE_TITLE_RESPONSE_TIME_FILE_SAVE_ITEM)

                            For i As Integer = 1 To .Log_Count
                                objOnly = String.Format("{0},{1},{2},{3},{4},{5}", i.ToString, .Log_ElapsedTime(i).ToString, .Log_CellTemp(i).ToString("0.0"), .Log_CellAw(i).ToString("0.000"), .Log_Temp(i).ToString("0.0"), .Log_Humi(i).ToString("0.0"))
                                sw.WriteLine(objOnly)
                            Next
                        End With

                        sw.Flush()
                        sw.Close()
                        DispMessage_Finish_CalData_FileSave()
                        ' The channel counts as saved only after the writer has closed without
                        ' error. On an exception the writer is disposed, an error is shown and the
                        ' flag stays False.
                        ResTime(SelectCH).CsvFileSaveFlag = True
                    Catch ex As Exception
                        If sw IsNot Nothing Then sw.Dispose()
                        DispMessage_Error_FileSave()
                    End Try
                Case Windows.Forms.DialogResult.Cancel
                    ' Dialog results other than OK and Cancel do nothing.
                    DispMessage_Cancel_FileSave()

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Copies the panel's cell type, measure time and logging interval to every channel up to
    ''' MAX_CH, including channels whose buttons are hidden.
    ''' </summary>
    Private Sub BtnAllSet_Click(sender As Object, e As EventArgs) Handles BtnAllSet.Click
        Dim Index As Integer
        Dim CellType As Integer

        If OptCellType_SHT3x.Checked = True Then
            CellType = 0
        Else
            CellType = 1
        End If

        For Index = 1 To MAX_CH
            With ResTime(Index)
                .CellType = CellType
                .MeasureTime = UdMeasureTime.Value
                .LoggingTime = UdLoggingTime.Value
            End With
        Next

    End Sub

    Private Sub OptCellType_SHT3x_CheckedChanged(sender As Object, e As EventArgs) Handles OptCellType_SHT3x.CheckedChanged
        If OptCellType_SHT3x.Checked = True Then
            ' Selecting SHT3x sets the minimum measure time to 5, and AD sets it to 9. If Value is
            ' below a newly raised Minimum, NumericUpDown raises Value to match.
            UdMeasureTime.Minimum = 5
        End If
    End Sub

    Private Sub OptCellType_AD_CheckedChanged(sender As Object, e As EventArgs) Handles OptCellType_AD.CheckedChanged
        If OptCellType_AD.Checked = True Then
            UdMeasureTime.Minimum = 9
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when ON is unchecked by choosing OFF, so every channel's
    ''' SoundPlayFlag follows either choice.
    ''' </summary>
    Private Sub OptSoundPlay_ON_CheckedChanged(sender As Object, e As EventArgs) Handles OptSoundPlay_ON.CheckedChanged
        Dim Index As Integer
        For Index = 1 To MAX_CH
            With ResTime(Index)
                .SoundPlayFlag = OptSoundPlay_ON.Checked
            End With
        Next
    End Sub
End Class
