Imports System.Reflection

''' <summary>
''' Response-time calibration (FrmResponseTime_Multi and its ResponseTime panels): a run on channel 1
''' (cell 3 in the default channel map) through the panel's own timer handlers, then its CSV and
''' its write to the cell.
''' </summary>
Public Class ResponseTimeTests
    Inherits ProgramTestBase

    Private mForm As FrmResponseTime_Multi
    Private mCn As Integer

    ''' <summary>
    ''' Opens the form with the cell connected and runs panel 1 at its minimum measure time (5 min,
    ''' SHT3x). The panel's sample timer counts ticks, so each second is one TmrSampleInterval tick
    ''' and two TmrProcess ticks, invoked here; the real timers are stopped. Aw is 0.700, then
    ''' 0.740 from 150 s, 0.748 from 330 s, and 0.752 after the tick that takes the reference.
    ''' </summary>
    Private Function RunPanel1() As ResponseTime
        Dim rt As ResponseTime = StartPanel1()
        For s As Integer = 1 To 359
            If s = 150 Then Feed(0.74F)
            If s = 330 Then Feed(0.748F)
            Tick(rt, 2)
        Next
        Tick(rt, 1)
        Feed(0.752F)
        CallPrivate(rt, "TmrProcess_Tick", Nothing, EventArgs.Empty)
        CallPrivate(mForm, "Disp_Update")
        Return rt
    End Function

    ''' <summary>
    ''' Shows the form, sets panel 1 to 5 min / 1 min and lets its cell start it (aging). The form is
    ''' shown before the comm starts: under Mono the comm thread's DoEvents (Comm.GetReceiveData)
    ''' also handles the X events of the test thread's windows, which can break either thread.
    ''' </summary>
    Private Function StartPanel1() As ResponseTime
        OpenDevice()
        mCn = Comm_CH_To_CN_Convert(1)
        mForm = New FrmResponseTime_Multi
        CalMode = 0
        mForm.Show()
        mForm.TmrInterval.Stop()
        Dim rt As ResponseTime = mForm.ResponseTime_No01
        rt.TmrProcess.Stop()
        WaitFor(Function() CalMode = 2)
        mForm.OptSoundPlay_OFF.Checked = True
        rt.MeasureTime = 5
        rt.LoggingTime = 1
        StartComm()
        Feed(0.7F)
        CallPrivate(rt, "TmrProcess_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(CInt(ResponseTime.EnumProcStatus.AGING), rt.Status)
        rt.TmrSampleInterval.Stop()
        Return rt
    End Function

    ''' <summary>Puts the reading in the device file, waits for the comm to poll it and lets the form pass it on.</summary>
    Private Sub Feed(ByVal aw As Single)
        SetCells(String.Format("{0} {1:0.000} 25.1" & vbLf, mCn, aw))
        WaitFor(Function() CellStatus(mCn).Connect AndAlso Math.Abs(CellStatus(mCn).CellAw - aw) < 0.0005)
        CallPrivate(mForm, "Disp_Update")
    End Sub


    Private Shared Sub Tick(ByVal rt As ResponseTime, ByVal processTicks As Integer)
        CallPrivate(rt, "TmrSampleInterval_Tick", Nothing, EventArgs.Empty)
        For i As Integer = 1 To processTicks
            CallPrivate(rt, "TmrProcess_Tick", Nothing, EventArgs.Empty)
        Next
    End Sub

    Public Overrides Sub Dispose()
        If mForm IsNot Nothing Then mForm.Dispose()
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub ConnectedCell_PanelReachesReferenceEndValueAndAdjustment()
        Dim rt As ResponseTime = RunPanel1()
        Assert.Equal(CInt(ResponseTime.EnumProcStatus.MEASURE_FINISH), rt.Status)
        Assert.Equal(0.748F, rt.Measure5MinValue, 3)
        Assert.Equal(0.752F, rt.MeasureTimeValue, 3)
        Assert.Equal(0.004F, rt.ResponseTimeAdjValue, 3)
        Assert.Equal("0.004", rt.LblResponseTimeAdjValue.Text)
        ' One row a minute after the 60 s aging; the last is the timeout row at 360 s.
        Assert.Equal(5, rt.Log_Count)
        Assert.Equal({1, 2, 3, 4, 5}, Enumerable.Range(1, 5).Select(Function(i) rt(i)))
        Assert.Equal({0.7F, 0.74F, 0.74F, 0.74F, 0.748F}, Enumerable.Range(1, 5).Select(Function(i) rt.Log_CellAw(i)))
        Assert.True(mForm.BtnSaveCsvFile.Enabled)
        Assert.True(mForm.BtnSaveCell.Enabled)
    End Sub

    <Fact>
    Public Sub SaveCsv_WritesTheHeaderAndOneRowPerLoggedPoint()
        Dim rt As ResponseTime = RunPanel1()
        ' The folder FrmMain makes at start-up; the dialog opens there with the program's file name.
        Dim folder As String = Path.Combine(WorkDir, "C:\AW_Multi\Data")
        Directory.CreateDirectory(folder)
        For Each old As String In Directory.GetFiles(folder, "ResponseTime_*.csv")
            File.Delete(old)
        Next
        Using answers As New MessageAnswerer(DialogResult.OK), dialog As New FileDialogAnswerer(True)
            CallPrivate(mForm, "BtnSaveCsvFile_Click", Nothing, EventArgs.Empty)
            Assert.Equal({My.Resources.DLGMSG_TITLE_FILESAVE & ": " & My.Resources.DLGMSG_FINISH_CALDATA_FILESAVE}, answers.Texts)
        End Using
        Dim csv As String = Assert.Single(Directory.GetFiles(folder, "ResponseTime_*_No1.csv"))
        Assert.Equal({
            "FileName," & Path.GetFileName(csv),
            "MeasureTime[min.],5",
            "SaveInterval[min.],1",
            "CellType,SHT3x",
            "No,ElapsedTime[min.],CellTemp[℃],WaterActivity[aw],Temp[℃],Humi[%RH]",
            "1,1,25.1,0.700,24.8,45.5",
            "2,2,25.1,0.740,24.8,45.5",
            "3,3,25.1,0.740,24.8,45.5",
            "4,4,25.1,0.740,24.8,45.5",
            "5,5,25.1,0.748,24.8,45.5"}, File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS")))
        Assert.True(rt.CsvFileSaveFlag)
    End Sub

    <Fact>
    Public Sub SaveCsv_OverAnEarlierFile_TheReplaceConfirmed_HoldsOnlyThisRun()
        RunPanel1()
        Dim csv As String = Path.Combine(WorkDir, "rt-earlier.csv")
        File.WriteAllText(csv, "earlier run" & vbCrLf)
        ' The dialog's own question on the existing file is answered OK.
        Using answers As New MessageAnswerer(DialogResult.OK), dialog As Timer = AnswerFileDialog(mForm.DlgFileSave, csv)
            CallPrivate(mForm, "BtnSaveCsvFile_Click", Nothing, EventArgs.Empty)
        End Using
        Dim lines As String() = File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS"))
        Assert.Equal("FileName,rt-earlier.csv", lines(0))
        Assert.Equal({"5,5,25.1,0.748,24.8,45.5"}, lines.Skip(9))
    End Sub

    <Fact>
    Public Sub SaveToCell_ValuesReachTheInstrumentAndReadBackThroughRcd()
        Dim rt As ResponseTime = RunPanel1()
        Using answers As New MessageAnswerer(DialogResult.OK)
            CallPrivate(mForm, "BtnSaveCell_Click", Nothing, EventArgs.Empty)
            Assert.Contains(My.Resources.DLGMSG_FINISH_RESPONSETIME_ADJVALUE, answers.Texts(0))
        End Using
        Assert.True(rt.CellSaveFlag)
        CellStatus(mCn).CellData = New UserCellData_t
        CellDataGet_SendRequest(1) = True
        WaitFor(Function() Not CellDataGet_SendRequest(1))
        With CellStatus(mCn).CellData
            Assert.Equal(0.748F, .Measure5MinValue, 3)
            Assert.Equal(0.752F, .MeasureTimeValue, 3)
            Assert.Equal(0.004F, .ResponseTimeAdjValue, 3)
        End With
    End Sub

    <Fact>
    Public Sub CellPulledMidRun_PanelCancelsKeepingItsRowsAndTheNextConnectStartsAfresh()
        Dim rt As ResponseTime = StartPanel1()
        For s As Integer = 1 To 200
            Tick(rt, 2)
        Next
        SetCells("")
        WaitFor(Function() Not CellStatus(mCn).Connect)
        CallPrivate(mForm, "Disp_Update")
        Tick(rt, 2)
        Assert.Equal(CInt(ResponseTime.EnumProcStatus.IDLE), rt.Status)
        Assert.Equal(My.Resources.MSG_STATUS_CELL_READY, rt.LblMessage.Text)
        Assert.True(rt.UdMeasureTime.Enabled)
        Assert.Equal(2, rt.Log_Count)
        Assert.True(rt.CsvFileSaveFlag)
        Feed(0.7F)
        CallPrivate(rt, "TmrProcess_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(CInt(ResponseTime.EnumProcStatus.AGING), rt.Status)
        Assert.Equal(0, rt.Log_Count)
    End Sub

    <Fact>
    Public Sub UnsavedResults_CancelledCsvStaysUnsavedAndBackAsks_ClosingSavesSettingsAndEndsCalMode()
        Dim rt As ResponseTime = RunPanel1()
        Using answers As New MessageAnswerer(DialogResult.OK), dialog As New FileDialogAnswerer(False)
            CallPrivate(mForm, "BtnSaveCsvFile_Click", Nothing, EventArgs.Empty)
            Assert.Equal({My.Resources.DLGMSG_TITLE_FILESAVE & ": " & My.Resources.DLGMSG_CANCEL_FILESAVE}, answers.Texts)
        End Using
        Assert.False(rt.CsvFileSaveFlag)
        CallPrivate(mForm, "Disp_Update")
        Using answers As New MessageAnswerer(DialogResult.No)
            CallPrivate(mForm, "BtnBack_Click", Nothing, EventArgs.Empty)
            Assert.Equal({My.Resources.DLGMSG_TITLE_QUERY_DATANOTSAVE & ": " & My.Resources.DLGMSG_QUERY_MEASUREDATA_NOTSAVE}, answers.Texts)
        End Using
        Assert.False(mForm.IsDisposed)
        Using answers As New MessageAnswerer(DialogResult.Yes)
            CallPrivate(mForm, "BtnBack_Click", Nothing, EventArgs.Empty)
            Assert.Equal(2, answers.Texts.Count)
            Assert.Contains(My.Resources.DLGMSG_QUERY_RESPONSETIME_ADJVALUE_NOTSAVE, answers.Texts(1))
        End Using
        Assert.True(mForm.IsDisposed)
        Assert.Equal("5", GetSetting("AW-Multi", "SYSTEM", "ResponseTimeCal_MeasureTime_1"))
        Assert.Equal("0", GetSetting("AW-Multi", "SYSTEM", "CalibrationSoundPlay"))
        ' The instrument stand-in is back in normal measuring (CAL:0).
        Dim standInCalMode As FieldInfo = GetType(FTD2XX).GetField("mCalMode", BindingFlags.Static Or BindingFlags.NonPublic)
        WaitFor(Function() CInt(standInCalMode.GetValue(Nothing)) = 0)
    End Sub

    ''' <summary>
    ''' Presses Save (keeping the file name the program gave) or Cancel on the program's save-file
    ''' dialog while it is alive. Mono's dialog is a CommonDialog.DialogForm holding its FileDialog
    ''' in the field "owner". Typing into the dialog is avoided: its text box then waits for an X
    ''' event that the comm thread's DoEvents can take, and hangs.
    ''' </summary>
    Private Class FileDialogAnswerer
        Implements IDisposable

        Private ReadOnly mSave As Boolean
        Private WithEvents mTimer As New Timer With {.Interval = 20}

        Public Sub New(ByVal save As Boolean)
            mSave = save
            mTimer.Start()
        End Sub

        Private Sub mTimer_Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
            Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                    Dim dlg As Object = f.GetType().GetField("owner", Flags).GetValue(f)
                    Dim button As String = If(mSave, "OnClickOpenSaveButton", "OnClickCancelButton")
                    GetType(FileDialog).GetMethod(button, Flags).Invoke(dlg, {Nothing, EventArgs.Empty})
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mTimer.Stop()
        End Sub
    End Class
End Class
