Imports System.Drawing
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks

''' <summary>
''' FrmMain's jobs from the program's start: Show runs Load and Shown (device check, RID, comm task),
''' the 500 ms timer's handler is run tick by tick, and the instrument stand-in plays the cells.
''' </summary>
Public Class MainWindowTests
    Inherits ProgramTestBase

    ' Under Mono "C:\AW_Multi\Data\x.csv" is one file name in the working folder.
    Private Const DataDir As String = "C:\AW_Multi\Data\"
    Private mForm As FrmMain

    Public Sub New()
        For Each f As String In Directory.GetFiles(WorkDir, "*.csv")
            File.Delete(f)
        Next
        ReDim CellStatus(16)
        ' The instrument ages a cell for the WTM minutes that the program sends at its start: none here.
        SetData.QuickModeAgingTime = 0
        Reg_Save_QuickModeTimeSet()
        ' No finish sound but in the buzzer's test (Mono's SoundPlayer runs a thread of its own).
        SetData.MeasureFinishSoundTypeSelect = 2
        Reg_Save_MeasureFinishSound()
    End Sub

    <Fact>
    Public Sub Start_ChecksTheDeviceReadsRidShowsTheConditionsAndRunsTheCommTask()
        ShowMain()
        Assert.EndsWith("[Device Version：V1.00]", mForm.Text)
        Assert.Equal("16CH", mForm.LblUseCh.Text)
        Assert.Equal(My.Resources.START_MODE_CH, mForm.LblStartMode.Text)
        Assert.False(mForm.GrpAllStart.Enabled)
        Assert.Equal("No.1【S】", mForm.GrpNo01.Text)
        Assert.Equal(EnumCOMM_RESPONSE.COMM_RES_OK, MeasureCondition_CommResult)
        Assert.Equal(TaskStatus.Running, MyCommTask.Status)
        WaitFor(Function() Temp > 0)
        Tick(2)
        Assert.Equal("24.8", mForm.LblTemp.Text)
        Assert.Equal("45.5", mForm.LblHumi.Text)
    End Sub

    <Fact>
    Public Sub Start_WithoutTheDevice_SaysSoAndClosesWithoutTheExitQuestion()
        File.Delete(DeviceFile)
        Using answers As New MessageAnswerer(DialogResult.OK)
            ShowMain()
            Assert.Equal(1, answers.Texts.Count)
            Assert.Contains(My.Resources.DLGMSG_ERROR_DEVICENONE, answers.Texts(0))
        End Using
        Assert.True(mForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub EachChannel_CellsFinishByStabilityRangeAndAt300sQuick_LeavingTheirCsvFiles()
        ' Channel 1 shows cell 3 and channel 2 cell 1 (16-channel map); each starts by its own key.
        SetData.JudgeTime(1) = 1
        SetData.LogInterval(1) = 10
        SetData.MeasureMode(2) = 0
        Reg_Save_Setup()
        ShowMain()
        SetCells("3 0.753 25.1 start" & vbLf & "1 0.412 24.0 start" & vbLf)
        TickUntilConnected(1, 2)
        Assert.Equal(Color.Lime, mForm.LblLed_No01.BackColor)
        Tick(2 * 20)
        ' A change of 0.007 is beyond the judge range: stable again one judge time (60 s) later.
        SetCells("3 0.760 25.1 start" & vbLf & "1 0.412 24.0 start" & vbLf)
        WaitFor(Function() CellStatus(3).CellAw > 0.755)
        Tick(2 * 59)
        Assert.False(CellStatus(3).BuzzerFlag)
        Tick(2)
        Assert.True(CellStatus(3).BuzzerFlag)
        Assert.Equal(Color.Red, mForm.LblLed_No01.BackColor)

        Dim lines As String() = ReadCsv("*_No1.csv")
        Assert.Equal("AW-Multi", lines(0))
        Assert.Matches("^FileName,\d{14}_No1\.csv$", lines(1))
        Assert.Contains("MeasureMode,Stability", lines)
        Assert.Contains("StabilityTime[min.],1", lines)
        Assert.Contains("ToleranceAw,0.0010", lines)
        Dim rows As String() = lines.Where(Function(l) Regex.IsMatch(l, "^\d{4}/\d\d/\d\d \d\d:\d\d:\d\d,")).ToArray()
        Assert.True(rows.Length >= 8)
        Assert.Equal("0.753,25.1,24.8,45.5", rows(0).Substring(20))
        Assert.Equal("WaterActivity[aw],0.760", lines(lines.Length - 4))
        Assert.Equal("Humi[%RH],45.5", lines.Last())

        ' Quick mode: one row and the footer at 300 s of measuring.
        Tick(2 * (300 - CellStatus(1).ElapsedTime))
        Assert.DoesNotContain(ReadCsv("*_No2.csv"), Function(l) l.StartsWith("WaterActivity"))
        Tick(2)
        lines = ReadCsv("*_No2.csv")
        Assert.Contains("MeasureMode,Quick", lines)
        Assert.Equal(1, lines.Count(Function(l) l.EndsWith(",0.412,24.0,24.8,45.5")))
        Assert.Equal("WaterActivity[aw],0.412", lines(lines.Length - 4))
        Assert.Equal(Color.Red, mForm.LblLed_No02.BackColor)
    End Sub

    <Fact>
    Public Sub AllChannels_StartStopAndTheAutomaticStopWhenEveryCellHasFinished()
        SetData.StartMode = 1
        Reg_Save_StartMode()
        SetData.JudgeTime(1) = 1
        Reg_Save_Setup()
        ShowMain()
        Assert.Equal(My.Resources.START_MODE_ALL, mForm.LblStartMode.Text)
        SetCells("3 0.5 25" & vbLf)
        TickUntilConnected(1)
        mForm.BtnAllStart.PerformClick()
        WaitFor(Function() CellStatus(3).Status = 6)
        Tick(2 * 10)
        mForm.BtnAllStop.PerformClick()
        WaitFor(Function() CellStatus(3).Status = 3)
        Tick(2)
        Assert.True(mForm.BtnAllStart.Enabled)
        Assert.False(mForm.BtnAllStop.Enabled)

        mForm.BtnAllStart.PerformClick()
        WaitFor(Function() CellStatus(3).Status = 6)
        Assert.True(mForm.BtnAllStop.Enabled)
        AllStop_CommResult = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
        TickUntil(Function() CellStatus(3).Status = 8, 70)
        Tick(2)
        ' Every connected cell has finished: the program sends All Stop by itself.
        Assert.False(MeasureFlag)
        Assert.False(mForm.BtnAllStop.Enabled)
        WaitFor(Function() AllStop_CommResult = EnumCOMM_RESPONSE.COMM_RES_OK)
        Assert.Equal("Humi[%RH],45.5", ReadCsv("*_No1.csv").Last())
    End Sub

    <Fact>
    Public Sub DialogsMeasureCancel_ACellStillPluggedInGetsANewLogFile()
        SetData.LogInterval(1) = 5
        Reg_Save_Setup()
        ShowMain()
        SetCells("3 0.5 25 start" & vbLf)
        TickUntilConnected(1)
        ' What each dialog button of the window does before its dialog opens (the files are closed,
        ' CAS sent); while the dialog is open the timer stands and the instrument detects the cell again.
        CallPrivate(mForm, "AllCell_MeasureCancel")
        Threading.Thread.Sleep(2500)
        WaitFor(Function() CellStatus(3).Status = 6)
        TickUntilConnected(1)
        Tick(2 * 10)
        Assert.Equal(Color.Lime, mForm.LblLed_No01.BackColor)
        Assert.Equal(2, DataFiles("*_No1*.csv").Length)
    End Sub

    <Fact>
    Public Sub SoundStop_SilencesTheFinishBuzzer()
        ' The buzzer plays the default sound file, a Windows file that the README's start puts in place.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Ring01.wav"),
                  "C:\Windows\Media\Ring01.wav", True)
        SetData.MeasureFinishSoundTypeSelect = 0
        Reg_Save_MeasureFinishSound()
        SetData.JudgeTime(1) = 1
        Reg_Save_Setup()
        ShowMain()
        SetCells("3 0.5 25 start" & vbLf)
        TickUntilConnected(1)
        TickUntil(Function() CellStatus(3).Status = 8, 70)
        Assert.True(SoundPlayFlag)
        Assert.True(mForm.BtnSoundStop.Enabled)
        mForm.BtnSoundStop.PerformClick()
        Assert.False(SoundPlayFlag)
        Assert.False(mForm.BtnSoundStop.Enabled)
        Tick(2)
        Assert.False(SoundPlayFlag)
        Assert.False(mForm.BtnSoundStop.Enabled)
    End Sub

    <Fact>
    Public Sub LiveValuesAndGraph_ShowTheChosenChannelOnTheAwAxisSavedInTheRegistry()
        ShowMain()
        SetCells("3 0.753 25.1 start" & vbLf)
        TickUntilConnected(1)
        Dim points As Integer = mForm.Chart1.Series(0).Points.Count
        Tick(2 * 5)
        Assert.Equal(points + 5, mForm.Chart1.Series(0).Points.Count)
        Assert.Equal(0.753, mForm.Chart1.Series(0).Points.Last().YValues(0), 3)
        Assert.True(mForm.Chart1.Series(0).Enabled)
        ' The measured Aw blinks: it shows on every second tick.
        If CInt(GetField(mForm, "TimeCount")) <> 0 Then Tick(1)
        Assert.Equal("0.753", mForm.LblMeasureData_No01.Text)
        Assert.Equal("25.1", mForm.LblCellTemp_No01.Text)

        mForm.CboDispGraphCh.SelectedIndex = 1
        Assert.False(mForm.Chart1.Series(0).Enabled)
        Assert.True(mForm.Chart1.Series(1).Enabled)
        mForm.CboAwAxis.SelectedIndex = 2
        Assert.Equal(0.4, mForm.Chart1.ChartAreas(0).AxisY.Minimum)
        Assert.Equal("2", GetSetting("AW-Multi", "SYSTEM", "GraphAwAxisMinimumSelect"))
    End Sub

    <Fact>
    Public Sub FileNaming_UserTextWithNumberAndDate_AndTheBulkFile()
        SetData.JudgeTime(2) = 1
        Reg_Save_Setup()
        ShowMain()
        mForm.BtnDispGraphChange.PerformClick()
        Assert.True(mForm.PnlFileSetting.Visible)
        mForm.ChkAddUserText_No01.Checked = True
        mForm.TxtUserFileName_No01.Text = "run/A"
        mForm.ChkAddDateTime.Checked = True
        mForm.CboDateTimeBeforeAfter.SelectedIndex = 0
        Assert.Matches("^\d{14}_run_A_No1\.csv$", mForm.LblFileNameSample_No01.Text)
        mForm.CboDateTimeBeforeAfter.SelectedIndex = 1
        ' A character the file system refuses shows red and is replaced in the file's name.
        Assert.Matches("^run_A_\d{14}_No1\.csv$", mForm.LblFileNameSample_No01.Text)
        Assert.Equal(Color.Red, mForm.TxtUserFileName_No01.ForeColor)
        mForm.ChkBulkSave_No02.Checked = True
        mForm.TxtBulkSaveFileName.Text = "Batch7"
        CallPrivate(mForm, "TxtBulkSaveFileName_Validating", mForm.TxtBulkSaveFileName, New ComponentModel.CancelEventArgs())

        SetCells("3 0.5 25 start" & vbLf & "1 0.6 24 start" & vbLf)
        TickUntilConnected(1, 2)
        Assert.Matches("^FileName,run_A_\d{14}_No1\.csv$", ReadCsv("run_A_*_No1.csv")(1))
        TickUntil(Function() CellStatus(1).Status = 8, 70)
        Assert.Empty(DataFiles("*_No2.csv"))
        Dim lines As String() = ReadCsv("Batch7.csv")
        Assert.Equal({"AW-Multi", "FileName,Batch7.csv", "", "No.2"}, lines.Take(4))
        Assert.Contains("MeasureMode,Stability", lines)
        Assert.Equal(1, lines.Count(Function(l) l.EndsWith(",0.600,24.0,24.8,45.5")))
    End Sub

    <Fact>
    Public Sub BulkFile_ThatNoNameCanOpen_IsReportedAndTheCellStillFinishes()
        SetData.JudgeTime(2) = 1
        Reg_Save_Setup()
        ShowMain()
        mForm.ChkBulkSave_No02.Checked = True
        ' Longer than a file name may be, so name(1), name(2) and so on cannot be opened either.
        mForm.TxtBulkSaveFileName.Text = "Batch" & New String("L"c, 245)
        CallPrivate(mForm, "TxtBulkSaveFileName_Validating", mForm.TxtBulkSaveFileName, New ComponentModel.CancelEventArgs())

        SetCells("1 0.6 24 start" & vbLf)
        TickUntilConnected(2)
        Using answers As New MessageAnswerer(DialogResult.OK)
            TickUntil(Function() CellStatus(1).Status = 8, 70)
            Assert.Equal({My.Resources.DLGMSG_TITLE_FILESAVE & ": " & My.Resources.DLGMSG_ERROR_FILESAVE}, answers.Texts)
        End Using
        Assert.Equal(Color.Red, mForm.LblLed_No02.BackColor)
        Assert.Empty(DataFiles("Batch*"))
    End Sub

    <Fact>
    Public Sub Exit_AsksThenSavesTheFileSettingsForTheNextStart()
        ShowMain()
        mForm.ChkAddUserText_No03.Checked = True
        mForm.TxtUserFileName_No03.Text = "Lot7"
        mForm.ChkAddNo.Checked = False
        Using answers As New MessageAnswerer(DialogResult.No)
            mForm.BtnExit.PerformClick()
            Assert.Equal({My.Resources.DLGMSG_TITLE_QUERY_APPLICATION_EXIT & ": " & My.Resources.DLGMSG_QUERY_APPLICATION_EXIT}, answers.Texts)
        End Using
        Assert.False(mForm.IsDisposed)
        Using answers As New MessageAnswerer(DialogResult.Yes)
            mForm.BtnExit.PerformClick()
        End Using
        Assert.True(mForm.IsDisposed)
        Assert.True(MyCommTask.IsCompleted)

        ShowMain()
        Assert.True(mForm.ChkAddUserText_No03.Checked)
        Assert.Equal("Lot7", mForm.TxtUserFileName_No03.Text)
        Assert.False(mForm.ChkAddNo.Checked)
    End Sub

    <Fact>
    Public Sub CommError_ClosesTheWindowWithItsMessageAndNoQuestion()
        ShowMain()
        ' The instrument unplugged: the status poll's send fails with an I/O error and the comm task ends.
        File.Delete(DeviceFile)
        WaitFor(Function() MyCommTask.IsCompleted)
        Using answers As New MessageAnswerer(DialogResult.OK)
            Tick(1)
            Assert.Equal({My.Resources.DLGMSG_TITLE_ERROR_COMM & ": " & My.Resources.DLGMSG_ERROR_COMM_IO}, answers.Texts)
        End Using
        Assert.True(mForm.IsDisposed)
    End Sub

    ''' <summary>Shows the main window as the program's start does: Load, then Shown.</summary>
    Private Sub ShowMain()
        mForm = New FrmMain()
        mForm.Show()
        ' The tests run the 500 ms timer's handler themselves.
        mForm.TmrTick.Stop()
        ' The comm task's first pass sends the conditions (WMM, WTM) before it polls the cells.
        WaitFor(Function() mForm.IsDisposed OrElse Not MeasureCondition_SendRequest)
    End Sub

    ''' <summary>Runs the window's 500 ms timer handler n times; a cell that finishes is reported to the
    ''' instrument (CMF), which reports it finished (8) before the next tick, as it does in real time.</summary>
    Private Sub Tick(ByVal n As Integer)
        For i As Integer = 1 To n
            CallPrivate(mForm, "TmrTick_Tick", Nothing, EventArgs.Empty)
            For cn As Integer = 1 To 16
                Dim c As Integer = cn
                If CellStatus(c).BuzzerFlag AndAlso CellStatus(c).Status = 6 Then WaitFor(Function() CellStatus(c).Status = 8)
            Next
        Next
    End Sub

    ''' <summary>Waits for the channels' first readings (with no aging a cell comes in measuring), then ticks
    ''' at the comm task's pace until their cell data is read and their log files opened.</summary>
    Private Sub TickUntilConnected(ParamArray chs As Integer())
        WaitFor(Function() chs.All(Function(ch) CellStatus(Comm_CH_To_CN_Convert(ch)).CellAw > 0))
        WaitFor(Function()
                    Tick(1)
                    Threading.Thread.Sleep(30)
                    Return chs.All(Function(ch) CellStatus(Comm_CH_To_CN_Convert(ch)).CellDataGet_ProcNo = 4)
                End Function)
    End Sub


    Private Sub TickUntil(ByVal done As Func(Of Boolean), ByVal seconds As Integer)
        For i As Integer = 1 To seconds * 2
            If done() Then Return
            Tick(1)
        Next
        Assert.True(done())
    End Sub

    ''' <summary>The lines of the one log file in the data folder that matches the pattern.</summary>
    Private Shared Function ReadCsv(ByVal pattern As String) As String()
        Return File.ReadAllLines(DataFiles(pattern).Single(), Encoding.GetEncoding("Shift-JIS"))
    End Function

    Private Shared Function DataFiles(ByVal pattern As String) As String()
        Return Directory.GetFiles(WorkDir).Where(Function(f) Path.GetFileName(f) Like DataDir & pattern).ToArray()
    End Function

    Public Overrides Sub Dispose()
        If mForm IsNot Nothing AndAlso Not mForm.IsDisposed Then
            Using answers As New MessageAnswerer(DialogResult.Yes)
                mForm.Close()
            End Using
        End If
        CommErrorFlag = False
        Sound_Stop()
        MyBase.Dispose()
    End Sub
End Class
