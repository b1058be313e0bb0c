' Runs a timed cell response measurement on a form, driven by two timers. TmrSampleInterval counts
' elapsed seconds in mSampleTime and raises logging and timeout flags. TmrProcess consumes those
' flags to add grid rows and then advances a state machine: IDLE, AGING, MEASURE_WAIT, MEASURE,
' MEASURE_FINISH, and back to IDLE. The caller pushes live readings in through the write-only
' properties and the CellConnect flag. It reads the captured values and logged rows back out. A
' disconnect in any active state stops sampling, and the form returns to IDLE with its settings
' controls unlocked.
Option Explicit On
Option Strict On

Public Class ResponseTime
    ''' <summary>
    ''' States are stored in mProcStatus as plain Integers. MEASURE_CANCEL is kept outside the
    ''' sequential range 0 to 4.
    ''' </summary>
    Friend Enum EnumProcStatus
        IDLE = 0
        AGING
        MEASURE_WAIT
        MEASURE
        MEASURE_FINISH
        MEASURE_CANCEL = 99
    End Enum


    Private mProcStatus As Integer
    Private mProcStatus_Prev As Integer
    ''' <summary>
    ''' Measure and log settings are held in minutes, while the matching _Limit and counter fields
    ''' are in seconds. mSampleTime counts seconds from SampleTimer_Start, including the first 60
    ''' seconds of aging.
    ''' </summary>
    Private mMeasureTime As Integer
    Private mLogInterval As Integer
    Private mCellType As Integer
    Private mSampleTime As Integer
    Private mSampleTime_Limit As Integer
    Private mLogIntervalTime As Integer
    Private mLoginterval_Limit As Integer
    ''' <summary>
    ''' Set by the sample timer when mSampleTime reaches its limit. TmrProcess turns it into
    ''' mMeasureEndFlag after writing the final row.
    ''' </summary>
    Private mSampleTimeoutFlag As Boolean
    Private mMeasureEndFlag As Boolean
    ''' <summary>
    ''' Raised once per logging interval by the sample timer and cleared by TmrProcess after it adds
    ''' a row.
    ''' </summary>
    Private mLogFlag As Boolean
    Private mCsvFileSaveFlag As Boolean
    Private mCellSaveFlag As Boolean
    Private mSoundPlayFlag As Boolean
    Private mBuzzerFlag As Boolean
    Private mCellConnect As Boolean
    Private mCellAw As Single
    Private mCellTemp As Single
    Private mTemp As Single
    Private mHumi As Single
    Private mMeasure5MinValue As Single
    Private mMeasureTimeValue As Single
    Private mResponseTimeAdjValue As Single

    ''' <summary>
    ''' Both save flags start out True and are cleared only when a measurement completes in
    ''' MyProc_Measure.
    ''' </summary>
    Private Sub ResponseTime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mCsvFileSaveFlag = True
        mCellSaveFlag = True
        '----- Cell Type -----
        mCellType = CType(EnumCellType.SHT3x, Integer)
        DgvMeasureData.Rows.Clear()
        MyDisp_CellReady()
    End Sub

    Public ReadOnly Property Status() As Integer
        Get
            Return mProcStatus
        End Get
    End Property

    Public Property CellConnect() As Boolean
        Set(value As Boolean)
            mCellConnect = value
        End Set
        Get
            Return mCellConnect
        End Get
    End Property

    Public WriteOnly Property CellAw() As Single
        Set(value As Single)
            mCellAw = value
        End Set
    End Property

    Public WriteOnly Property CellTemp() As Single
        Set(value As Single)
            mCellTemp = value
        End Set
    End Property

    Public WriteOnly Property Temp() As Single
        Set(value As Single)
            mTemp = value
        End Set
    End Property

    Public WriteOnly Property Humi() As Single
        Set(value As Single)
            mHumi = value
        End Set
    End Property

    Public Property MeasureTime() As Integer
        Set(value As Integer)
            UdMeasureTime.Value = CType(value, Decimal)
        End Set
        Get
            Return CType(UdMeasureTime.Value, Integer)
        End Get
    End Property

    Public Property LoggingTime() As Integer
        Set(value As Integer)
            UdLoggingTime.Value = CType(value, Decimal)
        End Set
        Get
            Return CType(UdLoggingTime.Value, Integer)
        End Get
    End Property

    ''' <summary>
    ''' The getter re-reads the radio buttons, so the checked option always wins over the stored
    ''' field. The setter checks the AD option for any value other than SHT3x.
    ''' </summary>
    Public Property CellType() As Integer
        Set(value As Integer)
            mCellType = value
            If mCellType = CType(EnumCellType.SHT3x, Integer) Then
                OptCellType_SHT3x.Checked = True
            Else
                OptCellType_AD.Checked = True
            End If
        End Set
        Get
            If OptCellType_SHT3x.Checked Then
                mCellType = CType(EnumCellType.SHT3x, Integer)
            Else
                mCellType = CType(EnumCellType.ADCell, Integer)
            End If
            Return mCellType
        End Get
    End Property

    Public ReadOnly Property Measure5MinValue() As Single
        Get
            Return mMeasure5MinValue
        End Get
    End Property

    Public ReadOnly Property MeasureTimeValue() As Single
        Get
            Return mMeasureTimeValue
        End Get
    End Property

    Public ReadOnly Property ResponseTimeAdjValue() As Single
        Get
            Return mResponseTimeAdjValue
        End Get
    End Property

    ''' <summary>
    ''' Counts every row in the grid, and the indexed Log_ properties below accept 1 to this count.
    ''' </summary>
    Public ReadOnly Property Log_Count() As Integer
        Get
            Return CType(DgvMeasureData.Rows.Count(), Integer)
        End Get
    End Property

    ''' <summary>
    ''' Index is 1-based and is shifted to the grid's 0-based row. Because the cells hold formatted
    ''' strings, each getter converts the text back to a number.
    ''' </summary>
    Default Public ReadOnly Property Log_ElapsedTime(ByVal Index As Integer) As Integer
        Get
            Return CType(DgvMeasureData.Item(1, Index - 1).Value(), Integer)
        End Get
    End Property

    Public ReadOnly Property Log_CellTemp(ByVal Index As Integer) As Single
        Get
            Return CType(DgvMeasureData.Item(2, Index - 1).Value(), Single)
        End Get
    End Property

    Public ReadOnly Property Log_CellAw(ByVal Index As Integer) As Single
        Get
            Return CType(DgvMeasureData.Item(3, Index - 1).Value(), Single)
        End Get
    End Property

    Public ReadOnly Property Log_Temp(ByVal Index As Integer) As Single
        Get
            Return CType(DgvMeasureData.Item(4, Index - 1).Value(), Single)
        End Get
    End Property

    Public ReadOnly Property Log_Humi(ByVal Index As Integer) As Single
        Get
            Return CType(DgvMeasureData.Item(5, Index - 1).Value(), Single)
        End Get
    End Property

    Public Property CsvFileSaveFlag() As Boolean
        Set(value As Boolean)
            mCsvFileSaveFlag = value
        End Set
        Get
            Return mCsvFileSaveFlag
        End Get
    End Property

    Public Property CellSaveFlag() As Boolean
        Set(value As Boolean)
            mCellSaveFlag = value
        End Set
        Get
            Return mCellSaveFlag
        End Get
    End Property

    ''' <summary>
    ''' Clearing the flag also silences a buzzer that is already active, and disables the stop
    ''' button.
    ''' </summary>
    Public WriteOnly Property SoundPlayFlag() As Boolean
        Set(value As Boolean)
            mSoundPlayFlag = value
            If mSoundPlayFlag = False Then
                mBuzzerFlag = False
                BtnSoundStop.Enabled = False
            End If
        End Set
    End Property

    Public ReadOnly Property BuzzerFlag() As Boolean
        Get
            Return mBuzzerFlag
        End Get
    End Property

    ''' <summary>
    ''' Runs the display refresh first, then pending log and timeout work, then one state step. The
    ''' order matters: a timeout row is added and mMeasureEndFlag is set before MyProc_Measure runs
    ''' in the same tick.
    ''' </summary>
    Private Sub TmrProcess_Tick(sender As Object, e As EventArgs) Handles TmrProcess.Tick
        ' The live readings are left frozen while idle and after the measurement has finished
        ' (state 4).
        If (0 <> mProcStatus) And (4 <> mProcStatus) Then
            MyDisp_MeasureData()
        End If

        ' At timeout the sample timer has already cleared mLogFlag, so only one row is written for
        ' the final second.
        If mLogFlag Or mSampleTimeoutFlag Then
            If mSampleTimeoutFlag = True Then
                mMeasureEndFlag = True
            End If
            mLogFlag = False
            mSampleTimeoutFlag = False
            Add_MeasureData()
        End If

        Select Case mProcStatus
            Case CType(EnumProcStatus.IDLE, Integer)
                MyProc_Idle()
            Case CType(EnumProcStatus.AGING, Integer)
                MyProc_Aging()
            Case CType(EnumProcStatus.MEASURE_WAIT, Integer)
                MyProc_MeasureWait()
            Case CType(EnumProcStatus.MEASURE, Integer)
                MyProc_Measure()
            Case CType(EnumProcStatus.MEASURE_FINISH, Integer)
                MyProc_MeasureFinish()
            Case CType(EnumProcStatus.MEASURE_CANCEL, Integer)
                MyProc_MeasureCancel()
        End Select

        ' Records the last state other than MEASURE_CANCEL. MyDisp_CellReady resets this to -1.
        If (mProcStatus_Prev <> mProcStatus) And (mProcStatus <> CType(EnumProcStatus.MEASURE_CANCEL, Integer)) Then
            mProcStatus_Prev = mProcStatus
        End If
        ' The progress bar can never exceed mSampleTime_Limit, because the sample timer stops at
        ' that count.
        PrgSampleTime.Value = mSampleTime
    End Sub

    ''' <summary>
    ''' Starts a run only once a cell reports connected. The settings controls stay locked until the
    ''' run finishes or is cancelled.
    ''' </summary>
    Private Sub MyProc_Idle()
        If mCellConnect Then
            DgvMeasureData.Rows.Clear()
            UdMeasureTime.Enabled = False
            UdLoggingTime.Enabled = False
            GrpCellType.Enabled = False
            MyDisp_Aging()
            mMeasureTime = CType(UdMeasureTime.Value, Integer)
            mLogInterval = CType(UdLoggingTime.Value, Integer)
            ' The total includes 60 seconds of aging. For example, 10 minutes gives 600 + 60 = 660
            ' seconds, so the timeout fires at mSampleTime 660.
            mSampleTime_Limit = mMeasureTime * 60
            mSampleTime_Limit += 60
            mLoginterval_Limit = mLogInterval * 60
            PrgSampleTime.Maximum = mSampleTime_Limit
            PrgSampleTime.Value = 0
            mLogIntervalTime = 0
            LblMeasure5minValue.Text = ""
            LblMeasureTimeValue.Text = ""
            LblResponseTimeAdjValue.Text = ""
            SampleTimer_Start()
            mProcStatus = CType(EnumProcStatus.AGING, Integer)
        End If
    End Sub

    ''' <summary>
    ''' Aging lasts the first 60 sampled seconds. Resetting mLogIntervalTime on every tick means
    ''' logging intervals are counted from the end of aging.
    ''' </summary>
    Private Sub MyProc_Aging()
        If mCellConnect = False Then
            SampleTimer_Stop()
            mProcStatus = CType(EnumProcStatus.MEASURE_CANCEL, Integer)
        Else
            If mSampleTime >= 60 Then
                MyDisp_Sampling()
                mProcStatus = CType(EnumProcStatus.MEASURE_WAIT, Integer)
            End If
            mLogIntervalTime = 0
        End If
    End Sub

    ''' <summary>
    ''' The first reading is captured 5 minutes after aging for SHT3x (60 + 300 = 360 s) and 9
    ''' minutes after for AD (60 + 540 = 600 s). These match the minimum measure times set by the
    ''' cell type options.
    ''' </summary>
    Private Sub MyProc_MeasureWait()
        If mCellConnect = False Then
            SampleTimer_Stop()
            mProcStatus = CType(EnumProcStatus.MEASURE_CANCEL, Integer)
        Else
            ' With the 5-minute minimum, timeout and the 360 s capture can fall on the same tick.
            ' The end flag then stays set and is consumed by MyProc_Measure on the next tick.
            If OptCellType_SHT3x.Checked Then
                If mSampleTime >= 360 Then
                    mMeasure5MinValue = mCellAw
                    LblMeasure5minValue.Text = mMeasure5MinValue.ToString("0.000")
                    mProcStatus = CType(EnumProcStatus.MEASURE, Integer)
                End If
            Else
                If mSampleTime >= 600 Then
                    mMeasure5MinValue = mCellAw
                    LblMeasure5minValue.Text = mMeasure5MinValue.ToString("0.000")
                    mProcStatus = CType(EnumProcStatus.MEASURE, Integer)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Waits for mMeasureEndFlag, which TmrProcess sets after the timeout row is logged.
    ''' </summary>
    Private Sub MyProc_Measure()
        If mCellConnect = False Then
            SampleTimer_Stop()
            mProcStatus = CType(EnumProcStatus.MEASURE_CANCEL, Integer)
        ElseIf mMeasureEndFlag Then
            mMeasureEndFlag = False
            mMeasureTimeValue = mCellAw
            LblMeasureTimeValue.Text = mMeasureTimeValue.ToString("0.000")
            ' The difference is final minus first reading. For example, 0.812 − 0.790 gives 0.022.
            mResponseTimeAdjValue = mMeasureTimeValue - mMeasure5MinValue
            LblResponseTimeAdjValue.Text = mResponseTimeAdjValue.ToString("0.000")
            mCsvFileSaveFlag = False
            mCellSaveFlag = False
            ' The buzzer is raised only if sound playback is enabled at the moment the measurement
            ' finishes.
            mBuzzerFlag = mSoundPlayFlag
            MyDisp_SampleFinish()
            mProcStatus = CType(EnumProcStatus.MEASURE_FINISH, Integer)
        End If
    End Sub

    ''' <summary>
    ''' A finished result stays on screen until the cell disconnects; only then is the form reset to
    ''' IDLE.
    ''' </summary>
    Private Sub MyProc_MeasureFinish()
        If mCellConnect = False Then
            SampleTimer_Stop()
            MyDisp_CellReady()
            UdMeasureTime.Enabled = True
            UdLoggingTime.Enabled = True
            GrpCellType.Enabled = True
            mProcStatus = (CType(EnumProcStatus.IDLE, Integer))
        End If
    End Sub

    ''' <summary>
    ''' Reached only from a disconnect during AGING, MEASURE_WAIT or MEASURE, where the sample timer
    ''' has already been stopped.
    ''' </summary>
    Private Sub MyProc_MeasureCancel()
        MyDisp_CellReady()
        UdMeasureTime.Enabled = True
        UdLoggingTime.Enabled = True
        GrpCellType.Enabled = True
        mProcStatus = (CType(EnumProcStatus.IDLE, Integer))
    End Sub

    ''' <summary>
    ''' Appends one row numbered from 1 and selects it so the grid scrolls to the newest entry.
    ''' </summary>
    Private Sub Add_MeasureData()
        Dim Row As System.Windows.Forms.DataGridViewRow
        Dim Index As Integer
        DgvMeasureData.Rows.Add()
        Index = DgvMeasureData.Rows.Count - 1
        Row = DgvMeasureData.Rows(Index)
        Row.Cells(0).Value = (Index + 1)
        ' Elapsed time is given in whole minutes since aging ended. For example, mSampleTime 660
        ' gives (660 − 60) / 60 = 10, and a non-exact quotient is rounded by CType.
        Row.Cells(1).Value = CType((mSampleTime - 60) / 60, Integer)
        Row.Cells(2).Value = mCellTemp.ToString("0.0")
        Row.Cells(3).Value = mCellAw.ToString("0.000")
        Row.Cells(4).Value = mTemp.ToString("0.0")
        Row.Cells(5).Value = mHumi.ToString("0.0")
        DgvMeasureData.CurrentCell = DgvMeasureData(0, Index)
    End Sub

    ''' <summary>
    ''' Also resets the state, sample counter and buzzer, so calling it returns the machine to a
    ''' fresh IDLE.
    ''' </summary>
    Private Sub MyDisp_CellReady()
        LblMessage.TextAlign = ContentAlignment.MiddleCenter
        LblMessage.Text = My.Resources.MSG_STATUS_CELL_READY
        LblAw.Text = ""
        LblCellTemp.Text = ""
        LblMeasure5minValue.Text = ""
        LblMeasureTimeValue.Text = ""
        LblResponseTimeAdjValue.Text = ""
        mProcStatus_Prev = -1
        mProcStatus = (CType(EnumProcStatus.IDLE, Integer))
        mSampleTime = 0
        mBuzzerFlag = False
        BtnSoundStop.Visible = False
    End Sub

    Private Sub MyDisp_Aging()
        LblMessage.TextAlign = ContentAlignment.MiddleCenter
        LblMessage.Text = My.Resources.MSG_STATUS_AGING
    End Sub


    Private Sub MyDisp_Sampling()
        LblMessage.TextAlign = ContentAlignment.MiddleCenter
        LblMessage.Text = My.Resources.MSG_STATUS_SAMPLING
    End Sub

    Private Sub MyDisp_SampleFinish()
        LblMessage.TextAlign = ContentAlignment.MiddleLeft
        LblMessage.Text = My.Resources.MSG_STATUS_SAMPLE_FINISH
        BtnSoundStop.Visible = True
        BtnSoundStop.Enabled = mSoundPlayFlag
    End Sub

    ''' <summary>
    ''' During aging only the temperature is shown, and the Aw reading is replaced by dashes.
    ''' </summary>
    Private Sub MyDisp_MeasureData()
        If (CType(EnumProcStatus.AGING, Integer)) = mProcStatus Then
            LblAw.Text = "- - - -"
            LblCellTemp.Text = mCellTemp.ToString("0.0")
        Else
            LblAw.Text = mCellAw.ToString("0.000")
            LblCellTemp.Text = mCellTemp.ToString("0.0")
        End If
    End Sub

    ''' <summary>
    ''' Toggling Enabled restarts the countdown, so the first tick comes a full second after the
    ''' start. mSampleTime then counts whole seconds.
    ''' </summary>
    Private Sub SampleTimer_Start()
        Dim tmr As Timer = TmrSampleInterval
        tmr.Enabled = False
        tmr.Interval = 1000
        tmr.Enabled = True
        mSampleTime = 0
    End Sub

    Private Sub SampleTimer_Stop()
        TmrSampleInterval.Stop()
    End Sub

    ''' <summary>
    ''' Each tick is one second. A log interval of 0 disables periodic logging, but the final row is
    ''' still written at timeout.
    ''' </summary>
    Private Sub TmrSampleInterval_Tick(sender As Object, e As EventArgs) Handles TmrSampleInterval.Tick
        If mLogInterval > 0 Then
            mLogIntervalTime += 1
            If mLogIntervalTime = mLoginterval_Limit Then
                mLogFlag = True
                mLogIntervalTime = 0
            End If
        End If
        mSampleTime += 1
        ' The count stops exactly at the limit, and the timer stops with it, so the timeout fires
        ' only once per run.
        If mSampleTime = mSampleTime_Limit Then
            mSampleTimeoutFlag = True
            mLogFlag = False
            TmrSampleInterval.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the logging interval no longer than the measure time by capping both its value and its
    ''' maximum.
    ''' </summary>
    Private Sub UdMeasureTime_ValueChanged(sender As Object, e As EventArgs) Handles UdMeasureTime.ValueChanged
        If CType(UdLoggingTime.Value, Decimal) > CType(UdMeasureTime.Value, Decimal) Then
            UdLoggingTime.Value = UdMeasureTime.Value
            UdLoggingTime.Maximum = UdMeasureTime.Value
        Else
            UdLoggingTime.Maximum = UdMeasureTime.Value
        End If
    End Sub

    ''' <summary>
    ''' The minimum measure times (5 for SHT3x, 9 for AD) match the capture delays used in
    ''' MyProc_MeasureWait.
    ''' </summary>
    Private Sub OptCellType_SHT3x_CheckedChanged(sender As Object, e As EventArgs) Handles OptCellType_SHT3x.CheckedChanged
        If OptCellType_SHT3x.Checked Then
            UdMeasureTime.Minimum = CType(5, Decimal)
        End If
    End Sub

    Private Sub OptCellType_AD_CheckedChanged(sender As Object, e As EventArgs) Handles OptCellType_AD.CheckedChanged
        If OptCellType_AD.Checked Then
            UdMeasureTime.Minimum = CType(9, Decimal)
        End If
    End Sub

    ''' <summary>
    ''' Silences the buzzer for the current result only; SoundPlayFlag is left unchanged.
    ''' </summary>
    Private Sub BtnSoundStop_Click(sender As Object, e As EventArgs) Handles BtnSoundStop.Click
        mBuzzerFlag = False
        BtnSoundStop.Enabled = False
    End Sub

End Class
