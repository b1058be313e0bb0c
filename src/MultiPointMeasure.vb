' Runs a multi-point Aw calibration panel: the user picks a line type (one, two or three points),
' enters a standard Aw value per point, measures each point, and gets linear correction
' coefficients. mMeasureStatus is a state machine. It advances inside the class through the
' Start/Stop button, the message panel's OK button and the SampleTime setter. It also advances
' through the public methods DispMeasurePoint, Measure_Restart and Measure_Finish, which the class
' never calls itself. While measuring, a 500 ms timer copies the latest Aw_MeasureValue into the
' current point's box and into a ring buffer that MeasureFinish_Check uses to judge stability.
' Coefs_Cal then builds two parallel text outputs: the on-screen TxtResult and the mFileSaveData
' string exposed through FileSaveData.
Imports System.Math

Public Class MultiPointMeasure

    ''' <summary>
    ''' Transitions: Start in IDLE gives START. DispMeasurePoint gives MESSAGE_WAIT. OK on the point
    ''' message gives MEASURE and starts the timer. The SampleTime setter gives FINISH. Stop during
    ''' MEASURE gives CANCEL, and OK on the stop message returns to IDLE.
    ''' </summary>
    Public Enum EnumMeasureStatus
        MEASURE_STATUS_IDLE = 0
        MEASURE_STATUS_START
        MEASURE_STATUS_MESSAGE_WAIT
        MEASURE_STATUS_MEASURE
        MEASURE_STATUS_FINISH
        MEASURE_STATUS_CANCEL
    End Enum

    ''' <summary>
    ''' Set only by the unlock in LblMeasureAwTitle_Click and never cleared here, so later line-type
    ''' changes keep the measured-value boxes editable.
    ''' </summary>
    Private mAw_EditEnable As Boolean
    ''' <summary>
    ''' Scratch array shared by the four validation handlers; element 1 is the row number taken from
    ''' a control name such as "TxtAw_2".
    ''' </summary>
    Private mSplitdt() As String
    ''' <summary>
    ''' Indices 1 to 3 hold one value per point and index 0 is unused; values are filled by the
    ''' validation handlers and again by Coefs_Cal.
    ''' </summary>
    Private mAw_Std(3) As Single
    Private mAw_Ave(3) As Single
    ''' <summary>
    ''' One entry per segment between neighbouring points, indices 1 and 2; index 0 is never used.
    ''' </summary>
    Private mAwCoefs(2) As AwAdjustCoefs_t
    ''' <summary>
    ''' 0 selects a fixed measuring time; any other value defers to mStabilityMode_Condition, where
    ''' 0 again means fixed time and non-zero means stability judgement.
    ''' </summary>
    Private mCalMode As Integer

    Private mSamplePoint As Integer
    Private mSamplePointMax As Integer                    ' ２点又は３点校正　
    ''' <summary>
    ''' Counts in the same units as mSampleTimeLimit, which is an up-down value times 60; it is
    ''' written from outside through SampleTime, not by the timer.
    ''' </summary>
    Private mSampleTime As Integer
    Private mSampleTimeLimit As Integer
    Private mSampleTimeoutFlag As Boolean
    Private mMessageVisible As Boolean
    Private mBuzzerFlag As Boolean
    Private mStabilityMode_Condition As Integer
    ''' <summary>
    ''' Ring buffer of recent readings, sized only by the JudgeTime setter; while it is Nothing,
    ''' MeasureFinish_Check never reports a finish.
    ''' </summary>
    Private mJudgeData() As Single
    Private mJudgeDataPtr As Integer
    Private mJudgeDataPtr_Max As Integer
    Private mMeasureStatus As EnumMeasureStatus
    Private mAw_Value As Single
    Private mCellConnect As Boolean


    ''' <summary>
    ''' Built in Load with index 0 left empty, so rows are addressed 1 to MAX_POINT_AW just like
    ''' mAw_Std and mAw_Ave.
    ''' </summary>
    Private LblPointNo() As Label
    Private TxtStdAw() As TextBox
    Private TxtAw() As TextBox


    ''' <summary>
    ''' Built line by line with CRLF endings by the FileSave_* helpers and rebuilt from scratch by
    ''' FileSave_Header on every coefficient calculation.
    ''' </summary>
    Private mFileSaveData As String


    ''' <summary>
    ''' The change handler on CboLineType indexes the control arrays, so LineType should only be set
    ''' after this handler has created them.
    ''' </summary>
    Private Sub MultiPointMeasure_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim i As Integer
        Dim defaultSize1 As Size = New System.Drawing.Size(47, 19)
        Dim defaultSize2 As Size = New System.Drawing.Size(88, 19)
        Dim defaultSize3 As Size = New System.Drawing.Size(80, 19)

        CboLineType_MakeItem()

        ReDim LblPointNo(3)
        ReDim TxtStdAw(3)
        ReDim TxtAw(3)

        Dim y As Integer = 0
        Dim intervalY As Integer = 19

        SuspendLayout()

        ' Row i sits at y = 19 * (i - 1); row 3, for example, is at y = 38. The three columns
        ' start at x = 0, 47 and 132. Each name ends in "_i", which the validation handlers split
        ' off to find the array slot, so renaming these controls breaks validation.
        For i = 1 To MAX_POINT_AW
            LblPointNo(i) = New Label() With { _
                                            .Name = "LblPointNo_" & i.ToString, _
                                            .Location = New Point(0, y + (intervalY * (i - 1))), _
                                            .Size = defaultSize1, _
                                            .BorderStyle = BorderStyle.Fixed3D, _
                                            .Text = i.ToString, _
                                            .TextAlign = ContentAlignment.MiddleCenter _
                                            }


            ' TabIndex i for standard values and i + 3 for measured values makes Tab visit all
            ' standard boxes before any measured box.
            TxtStdAw(i) = New TextBox() With { _
                                            .Location = New Point(47, y + (intervalY * (i - 1))), _
                                            .Name = "TxtStdAw_" & i.ToString, _
                                            .Size = defaultSize2, _
                                            .BorderStyle = BorderStyle.Fixed3D, _
                                            .TabIndex = i, _
                                            .Text = "", _
                                            .TextAlign = HorizontalAlignment.Right _
                                            }
            AddHandler TxtStdAw(i).Validating, AddressOf TxtStdAw_Validating
            AddHandler TxtStdAw(i).Validated, AddressOf TxtStdAw_Validated


            TxtAw(i) = New TextBox() With { _
                                    .Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), _
                                    .Name = "TxtAw_" & i.ToString, _
                                    .Location = New Point(132, y + (intervalY * (i - 1))), _
                                    .Size = defaultSize3, _
                                    .BorderStyle = BorderStyle.Fixed3D, _
                                    .TabIndex = i + 3, _
                                    .MaxLength = 10, _
                                    .Text = "", _
                                    .TextAlign = HorizontalAlignment.Right _
                                    }

            AddHandler TxtAw(i).Validating, AddressOf TxtAw_Validating
            AddHandler TxtAw(i).Validated, AddressOf TxtAw_Validated

        Next

        ' The controls only become visible once added to the panel; layout is suspended around the
        ' loop so the rows are placed in one pass.
        PnlSample.Controls.AddRange(LblPointNo)
        PnlSample.Controls.AddRange(TxtStdAw)
        PnlSample.Controls.AddRange(TxtAw)

        ResumeLayout()

        ' The form always starts idle, so the first Start click takes the setup branch of
        ' BtnStartStop_Click.
        mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_IDLE

    End Sub

    Public Property CellConnect() As Boolean
        Get
            Return Me.mCellConnect
        End Get
        Set(ByVal value As Boolean)
            Me.mCellConnect = value
        End Set
    End Property
    

    ''' <summary>
    ''' Exposes the enum as its Integer value, 0 for IDLE through 5 for CANCEL.
    ''' </summary>
    Public ReadOnly Property MeasureStatus() As Integer
        Get
            Return Me.mMeasureStatus
        End Get
    End Property
    Public ReadOnly Property MessageVisible() As Boolean
        Get
            Return Me.mMessageVisible
        End Get
    End Property

    Public ReadOnly Property BuzzerFlag() As Boolean
        Get
            Return Me.mBuzzerFlag
        End Get
    End Property

    ''' <summary>
    ''' Default property, so the form can be indexed directly; writing also shows the value in the
    ''' matching box with three decimals, e.g. 0.7534 shows as "0.753". Valid indices are 0 to 3,
    ''' and 0 has no text box.
    ''' </summary>
    Default Public Property StdAw(ByVal Index As Integer) As Single
        Get
            Return mAw_Std(Index)
        End Get
        Set(ByVal value As Single)
            mAw_Std(Index) = value
            Me.TxtStdAw(Index).Text = Me.mAw_Std(Index).ToString("0.000")
        End Set
    End Property
    ''' <summary>
    ''' Latest reading; the timer tick copies it to the screen and the ring buffer, and
    ''' JudgeData_Clear fills the whole buffer with it.
    ''' </summary>
    Public WriteOnly Property Aw_MeasureValue() As Single
        Set(ByVal value As Single)
            mAw_Value = value
        End Set
    End Property

    ''' <summary>
    ''' Index 0, 1 or 2 maps to one, two or three calibration points.
    ''' </summary>
    Public Property LineType() As Integer
        Get
            Return Me.CboLineType.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            Me.CboLineType.SelectedIndex = value
        End Set
    End Property
    ''' <summary>
    ''' Both setters rerun StabilityModeCondition_Set so the enabled time controls always match the
    ''' current mode pair.
    ''' </summary>
    Public WriteOnly Property CalMode() As Integer
        Set(ByVal value As Integer)
            mCalMode = value
            StabilityModeCondition_Set()
        End Set
    End Property
    Public WriteOnly Property StabilityModeCondition() As Integer
        Set(ByVal value As Integer)
            mStabilityMode_Condition = value
            StabilityModeCondition_Set()
        End Set
    End Property
    ''' <summary>
    ''' The setter resizes the stability buffer to value * 60 entries. For example, 2 gives 120
    ''' entries with pointer limit 119. ReDim without Preserve discards earlier readings. Changing
    ''' UdStabilityJudgeTime directly does not resize the buffer.
    ''' </summary>
    Public Property JudgeTime() As Integer
        Get
            Return Me.UdStabilityJudgeTime.Value
        End Get
        Set(ByVal value As Integer)
            UdStabilityJudgeTime.Value = value
            mJudgeDataPtr_Max = (value * 60) - 1
            ReDim mJudgeData(mJudgeDataPtr_Max)
            mJudgeDataPtr = 0
        End Set
    End Property
    Public Property JudgeRange() As Single
        Get
            Return Me.UdStabilityJudgeRange.Value
        End Get
        Set(ByVal value As Single)
            UdStabilityJudgeRange.Value = value
        End Set
    End Property
    Public Property MeasureTime() As Decimal
        Get
            Return UdMeasureTime.Value
        End Get
        Set(ByVal value As Decimal)
            UdMeasureTime.Value = value
        End Set
    End Property
    ''' <summary>
    ''' The progress bar is updated only up to the limit, because a ProgressBar rejects values above
    ''' Maximum. In stability mode, MeasureFinish_Check may reset mSampleTime to 0 right after it is
    ''' assigned here.
    ''' </summary>
    Public Property SampleTime() As Integer
        Get
            Return mSampleTime
        End Get
        Set(ByVal value As Integer)
            mSampleTime = value
            If mSampleTime <= mSampleTimeLimit Then
                PrgSampleTime.Value = mSampleTime
            End If
            If MeasureFinish_Check() Then
                mSampleTimeoutFlag = True
                MeasureTimer_Stop()
                mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_FINISH
            End If
        End Set
    End Property
    Public Property SamplePoint() As Integer
        Get
            Return mSamplePoint
        End Get
        Set(ByVal value As Integer)
            mSamplePoint = value
        End Set
    End Property
    ''' <summary>
    ''' Recomputed by the line-type change handler as SelectedIndex + 1.
    ''' </summary>
    Public ReadOnly Property SamplePointMax() As Integer
        Get
            Return mSamplePointMax
        End Get
    End Property

    Public Property Cal_Visible() As Boolean
        Get
            Return Me.BtnCal.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.BtnCal.Visible = value
        End Set
    End Property

    Public ReadOnly Property Result() As String
        Get
            Return Me.TxtResult.Text
        End Get
    End Property
    Public ReadOnly Property FileSaveData() As String
        Get
            Return Me.mFileSaveData
        End Get
    End Property
    Public Property SerialNo() As Decimal
        Get
            Return Me.UdSerialNo.Value
        End Get
        Set(ByVal value As Decimal)
            Me.UdSerialNo.Value = value
        End Set
    End Property
    Public Property Comment() As String
        Get
            Return Me.TxtComment.Text
        End Get
        Set(ByVal value As String)
            Me.TxtComment.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Valid segment indices are 1 and 2; the three accessors read the same element Coefs_Cal
    ''' filled.
    ''' </summary>
    Public ReadOnly Property AwCoefs_Aw(ByVal Index As Integer) As Single
        Get
            Return Me.mAwCoefs(Index).Aw
        End Get
    End Property
    Public ReadOnly Property AwCoefs_a(ByVal Index As Integer) As Single
        Get
            Return Me.mAwCoefs(Index).a
        End Get
    End Property
    Public ReadOnly Property AwCoefs_b(ByVal Index As Integer) As Single
        Get
            Return Me.mAwCoefs(Index).b
        End Get
    End Property

    ''' <summary>
    ''' The OK on this message moves on to MEASURE only if a cell is connected.
    ''' </summary>
    Public Sub DispMeasurePoint()
        MsgBox_Info_Point(Me.mSamplePoint)
        mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_MESSAGE_WAIT
    End Sub
    ''' <summary>
    ''' Leaves mSamplePoint unchanged, so a caller moving to the next point sets SamplePoint
    ''' separately.
    ''' </summary>
    Public Sub Measure_Restart()
        mSampleTime = 0
        mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_START
    End Sub

    ''' <summary>
    ''' The message shown here sets mMsgBoxStatus to 2, so its OK runs Coefs_Cal and re-enables the
    ''' panel groups.
    ''' </summary>
    Public Sub Measure_Finish()
        MsgBox_Finish_AllPoint()
        mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_IDLE
        Me.BtnStartStop.Text = My.Resources.STR_START_BTN
        PrgBar_Reset()
    End Sub

    ''' <summary>
    ''' Both insert methods put the line at the top, before any header Coefs_Cal wrote.
    ''' </summary>
    Public Sub Result_Insert(ByVal value As String)
        CalResult_Insert(value)
    End Sub
    Public Sub FileData_Insert(ByVal value As String)
        FileSave_Insert(value)
    End Sub

    ''' <summary>
    ''' Filling every slot with the current reading makes the window's spread zero, so the stability
    ''' check restarts from a flat history instead of old readings. mJudgeData must already be sized
    ''' by JudgeTime.
    ''' </summary>
    Public Sub JudgeData_Clear()
        For i As Integer = 0 To mJudgeDataPtr_Max
            mJudgeData(i) = mAw_Value
        Next
        mJudgeDataPtr = 0
    End Sub

    ''' <summary>
    ''' Numeric text is converted to Single and stored. Empty text is accepted but leaves the
    ''' previous stored value. Any other text cancels, keeping focus in the box.
    ''' </summary>
    Private Sub TxtStdAw_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim txt As TextBox = DirectCast(sender, TextBox)
        mSplitdt = txt.Name.Split(New Char() {"_"c})
        Dim idx As Integer = mSplitdt(1)
        If IsNumeric(txt.Text) Then
            mAw_Std(idx) = txt.Text
        Else
            If txt.Text <> "" Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the box from the stored value, so an emptied box shows the old value again, e.g.
    ''' "0.000" if none was ever stored.
    ''' </summary>
    Private Sub TxtStdAw_Validated(sender As Object, e As EventArgs)
        Dim txt As TextBox = DirectCast(sender, TextBox)
        mSplitdt = txt.Name.Split(New Char() {"_"c})
        Dim idx As Integer = mSplitdt(1)
        TxtStdAw(idx).Text = mAw_Std(idx).ToString("0.000")
    End Sub

    ''' <summary>
    ''' Same rules as the standard-value pair, applied to the measured values in mAw_Ave.
    ''' </summary>
    Private Sub TxtAw_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim txt As TextBox = DirectCast(sender, TextBox)
        mSplitdt = txt.Name.Split(New Char() {"_"c})
        Dim idx As Integer = mSplitdt(1)
        If IsNumeric(txt.Text) Then
            mAw_Ave(idx) = txt.Text
        Else
            If txt.Text <> "" Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub TxtAw_Validated(sender As Object, e As EventArgs)
        Dim txt As TextBox = DirectCast(sender, TextBox)
        mSplitdt = txt.Name.Split(New Char() {"_"c})
        Dim idx As Integer = mSplitdt(1)
        TxtAw(idx).Text = mAw_Ave(idx).ToString("0.000")
    End Sub

    ''' <summary>
    ''' The item order matters: the selected index plus one is used as the point count throughout
    ''' the class.
    ''' </summary>
    Private Sub CboLineType_MakeItem()
        With Me.CboLineType
            .Items.Clear()
            .Items.Add(My.Resources.USER_LINE_TYPE_0)
            .Items.Add(My.Resources.USER_LINE_TYPE_1)
            .Items.Add(My.Resources.USER_LINE_TYPE_2)
        End With
    End Sub

    ''' <summary>
    ''' Rows up to the new point count are enabled and rows above it are disabled with their
    ''' measured text cleared. For example, index 1 gives two points, and row 3 is disabled and
    ''' emptied. Arrays keep values for hidden rows, but Coefs_Cal reads only active rows.
    ''' LineType_Changed is raised last, after the controls are consistent.
    ''' </summary>
    Private Sub CboLineType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboLineType.SelectedIndexChanged

        Dim i As Integer
        mSamplePointMax = CboLineType.SelectedIndex + 1

        For i = 1 To mSamplePointMax
            LblPointNo(i).Enabled = True
            TxtStdAw(i).Enabled = True
            TxtStdAw(i).TabStop = True
            TxtAw(i).Enabled = True
            If mAw_EditEnable Then
                TxtAw(i).ReadOnly = False
                TxtAw(i).TabStop = True
            Else
                TxtAw(i).ReadOnly = True
                TxtAw(i).TabStop = False
            End If
        Next
        For i = mSamplePointMax + 1 To MAX_POINT_AW
            LblPointNo(i).BackColor = SystemColors.Control
            LblPointNo(i).Enabled = False
            TxtStdAw(i).Enabled = False
            TxtAw(i).Enabled = False
            TxtAw(i).ReadOnly = True
            TxtAw(i).TabStop = False
            TxtAw(i).Text = ""
        Next
        RaiseEvent LineType_Changed(Me, e)

    End Sub
    ''' <summary>
    ''' Fixed-time input is enabled when mCalMode is 0 or the stability condition is 0; otherwise
    ''' only the stability time and range inputs are enabled.
    ''' </summary>
    Private Sub StabilityModeCondition_Set()
        If mCalMode = 0 Then
            LblMeasureTimeTitle.Enabled = True
            UdMeasureTime.Enabled = True
            LblMeasureTimeUnit.Enabled = True
            LblStabilityJudgeTimeTitle.Enabled = False
            UdStabilityJudgeTime.Enabled = False
            LblStabilityJudgeTimeUnit.Enabled = False
            LblStabilityJudgeRangeTitle.Enabled = False
            UdStabilityJudgeRange.Enabled = False
        Else
            If mStabilityMode_Condition = 0 Then
                LblMeasureTimeTitle.Enabled = True
                UdMeasureTime.Enabled = True
                LblMeasureTimeUnit.Enabled = True
                LblStabilityJudgeTimeTitle.Enabled = False
                UdStabilityJudgeTime.Enabled = False
                LblStabilityJudgeTimeUnit.Enabled = False
                LblStabilityJudgeRangeTitle.Enabled = False
                UdStabilityJudgeRange.Enabled = False
            Else
                LblMeasureTimeTitle.Enabled = False
                UdMeasureTime.Enabled = False
                LblMeasureTimeUnit.Enabled = False
                LblStabilityJudgeTimeTitle.Enabled = True
                UdStabilityJudgeTime.Enabled = True
                LblStabilityJudgeTimeUnit.Enabled = True
                LblStabilityJudgeRangeTitle.Enabled = True
                UdStabilityJudgeRange.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Without a buffer, nothing finishes. In the fixed-time cases, finishing only needs elapsed
    ''' time to reach the limit. In stability mode, a spread (max minus min over the whole buffer)
    ''' above the range refills the buffer and restarts time at 0. For example, readings from 0.750
    ''' to 0.758 against a range of 0.005 give a spread of 0.008 and a restart. The limit must then
    ''' pass with the readings inside the range.
    ''' </summary>
    Private Function MeasureFinish_Check() As Boolean
        Dim mMesureFinish As Boolean = False
        If Not IsNothing(mJudgeData) Then
            Dim min As Single = (From c In mJudgeData Select c).Min
            Dim max As Single = (From c In mJudgeData Select c).Max
            If mCalMode = 0 Then
                If mSampleTime >= mSampleTimeLimit Then
                    mMesureFinish = True
                End If
            Else
                If mStabilityMode_Condition = 0 Then
                    If mSampleTime >= mSampleTimeLimit Then
                        mMesureFinish = True
                    End If
                Else
                    If (max - min) > CSng(UdStabilityJudgeRange.Value) Then
                        JudgeData_Clear()
                        mSampleTime = 0
                    Else
                        If mSampleTime >= mSampleTimeLimit Then
                            mMesureFinish = True
                        End If
                    End If
                End If
            End If
        End If
        Return mMesureFinish

    End Function
    ''' <summary>
    ''' Manual path used after the unlock: coefficients come from whatever the boxes hold, then
    ''' saving and setting are enabled.
    ''' </summary>
    Private Sub BtnCal_Click(sender As Object, e As EventArgs) Handles BtnCal.Click
        Coefs_Cal()
        MyDispStatus(EnumMSGID.MSGID_FINISH_CAL_COEFS)
        BtnFileSave.Enabled = True
        BtnSet.Enabled = True
    End Sub
    ''' <summary>
    ''' Active rows are read from the boxes, and non-numeric text counts as 0. Both outputs are
    ''' rebuilt in order: header, mode line, file-only point table, then coefficients. Each segment
    ''' i is the straight line through (ave_i, std_i) and (ave_i+1, std_i+1).
    ''' </summary>
    Private Sub Coefs_Cal()

        Dim i As Integer
        Dim IdxMAX As Integer
        Dim TmpStr As String
        Dim d As Single

        '' SampleSetパネルの状態を変数に格納する。
        IdxMAX = CboLineType.SelectedIndex + 1

        For i = 1 To IdxMAX
            If IsNumeric(TxtStdAw(i).Text) Then
                mAw_Std(i) = TxtStdAw(i).Text
            Else
                mAw_Std(i) = 0.0
            End If
            If IsNumeric(TxtAw(i).Text) Then
                mAw_Ave(i) = TxtAw(i).Text
            Else
                mAw_Ave(i) = 0.0
            End If
        Next

        '校正データヘ追加する
        CalResult_Header()
        FileSave_Header()
        ''Modeを保存する
        TmpStr = String.Format("{0},{1}", My.Resources.TITLE_CALIB_MODE, USER_LINE_TYPE(CboLineType.SelectedIndex))
        CalResult_Add(TmpStr)
        FileSave_Add(TmpStr)

        ''データファイル名を保存する
        FileSave_Add(My.Resources.FILE_TITLE_MEASURE_DATA_FILE_NAME)
        '' 23 校正データヘッダーを格納する
        FileSave_Add(My.Resources.FILE_TITLE_CALDATA_ITEM_TITLE)
        ' One CSV line per point, for example "2,0.753,0.760".
        For i = 1 To IdxMAX
            TmpStr = String.Format("{0},{1},{2}", i.ToString, mAw_Std(i).ToString("0.000"), mAw_Ave(i).ToString("0.000"))
            FileSave_Add(TmpStr)
        Next
        FileSave_Add("")

        'Aw  校正式の係数を計算する (1)
        For i = 1 To 2
            mAwCoefs(i).a = 1.0
            mAwCoefs(i).b = 0.0
            mAwCoefs(i).Aw = 1.0
        Next
        ' With one point the line passes through zero: a = std / ave, e.g. 0.753 / 0.760 ≈
        ' 0.99079. Segment 2 copies segment 1. A measured value of 0 gives Infinity or NaN, as
        ' Single division does not throw.
        If IdxMAX = 1 Then
            '' １ポイントで調整したパターン
            mAwCoefs(1).a = mAw_Std(1) / mAw_Ave(1)
            mAwCoefs(1).b = 0.0
            mAwCoefs(1).Aw = 1.0
            mAwCoefs(2) = mAwCoefs(1)
        Else
            ''２、３ポイントで調整したパターン
            For i = 1 To IdxMAX - 1
                d = (mAw_Ave(i + 1) - mAw_Ave(i))
                If d <> 0 Then
                    'Aw  校正式の係数を計算する (2)
                    If i = (IdxMAX - 1) Then
                        mAwCoefs(i).Aw = 1.0
                    Else
                        mAwCoefs(i).Aw = mAw_Ave(i + 1)
                    End If
                    'Aw  校正式の係数を計算する (3)
                    mAwCoefs(i).a = (mAw_Std(i + 1) - mAw_Std(i)) / d
                    'Aw  校正式の係数を計算する (4)
                    mAwCoefs(i).b = mAw_Std(i) - mAwCoefs(i).a * mAw_Ave(i)
                End If
            Next
        End If

        CalResult_Add(My.Resources.TITLE_CALIB_COEFS)
        FileSave_Add(My.Resources.TITLE_CALIB_COEFS)

        ' One-point calibration prints only segment 1 even though segment 2 holds a copy; a and b
        ' get five decimals and Aw three.
        If IdxMAX = 1 Then
            '1point Calib
            TmpStr = String.Format("a1,{0}", mAwCoefs(1).a.ToString("0.00000"))
            CalResult_Add(TmpStr)
            FileSave_Add(TmpStr)
            TmpStr = String.Format("b1,{0}", mAwCoefs(1).b.ToString("0.00000"))
            CalResult_Add(TmpStr)
            FileSave_Add(TmpStr)
            TmpStr = String.Format("Aw1,{0}", mAwCoefs(1).Aw.ToString("0.000"))
            CalResult_Add(TmpStr)
            FileSave_Add(TmpStr)
        Else
            For i = 1 To IdxMAX - 1
                TmpStr = String.Format("a{0},{1}", i.ToString, mAwCoefs(i).a.ToString("0.00000"))
                CalResult_Add(TmpStr)
                FileSave_Add(TmpStr)
                TmpStr = String.Format("b{0},{1}", i.ToString, mAwCoefs(i).b.ToString("0.00000"))
                CalResult_Add(TmpStr)
                FileSave_Add(TmpStr)
                TmpStr = String.Format("Aw{0},{1}", i.ToString, mAwCoefs(i).Aw.ToString("0.000"))
                CalResult_Add(TmpStr)
                FileSave_Add(TmpStr)
            Next
        End If
        CalResult_Add("")
        FileSave_Add("")
    End Sub

    Private Sub CalResult_Clear()

        TxtResult.Text = ""
        ' Refresh repaints immediately because these helpers run inside longer click handlers that
        ' would otherwise delay painting.
        TxtResult.Refresh()

    End Sub

    Private Sub CalResult_Header()

        CalResult_Clear()

        ' The serial number is zero-padded to six digits, e.g. 42 becomes "000042".
        CalResult_Add(My.Resources.FILE_TITLE_SERIAL_NO & "," & UdSerialNo.Value.ToString("000000"))
        CalResult_Add(My.Resources.FILE_TITLE_COMMENT & "," & TxtComment.Text)
        CalResult_Add("")

    End Sub

    Private Sub CalResult_Add(ByVal str As String)

        TxtResult.Text = TxtResult.Text & str & vbCrLf
        TxtResult.Refresh()

    End Sub
    Private Sub CalResult_Insert(ByVal str As String)

        TxtResult.Text = str & vbCrLf & TxtResult.Text
        TxtResult.Refresh()

    End Sub

    Private Sub FileSave_Clear()

        mFileSaveData = ""

    End Sub

    Private Sub FileSave_Header()

        FileSave_Clear()

        FileSave_Add(My.Resources.FILE_TITLE_SERIAL_NO & "," & UdSerialNo.Value.ToString("000000"))
        ' Unlike the screen copy, the file copy wraps the comment in double quotes so a comma
        ' inside it stays in one CSV field.
        FileSave_Add(My.Resources.FILE_TITLE_COMMENT & ",""" & TxtComment.Text & """")
        FileSave_Add("")


    End Sub

    Private Sub FileSave_Add(ByVal str As String)

        mFileSaveData &= str & vbCrLf

    End Sub
    Private Sub FileSave_Insert(ByVal str As String)

        mFileSaveData = str & vbCrLf & mFileSaveData

    End Sub
    ''' <summary>
    ''' Switching the input method off and then disabling it keeps composed input out of the comment
    ''' box.
    ''' </summary>
    Private Sub TxtComment_GotFocus(sender As Object, e As System.EventArgs) Handles TxtComment.GotFocus

        With Me.TxtComment
            .ImeMode = System.Windows.Forms.ImeMode.Off
            .ImeMode = System.Windows.Forms.ImeMode.Disable
        End With

    End Sub
    ''' <summary>
    ''' Text that IsAscNum rejects shows an error and keeps focus until corrected.
    ''' </summary>
    Private Sub TxtComment_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TxtComment.Validating

        If Not IsAscNum(Me.TxtComment.Text) Then
            DispMessage_Error_String()
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' When modData.SystemPassword matches a fixed value, measured-value editing is unlocked for
    ''' active rows and BtnCal is enabled. The flag makes later line-type changes keep this.
    ''' </summary>
    Private Sub LblMeasureAwTitle_Click(sender As Object, e As EventArgs) Handles LblMeasureAwTitle.Click
        Dim i, max As Integer
        If modData.SystemPassword = "sst" Then
            mAw_EditEnable = True
            max = CboLineType.SelectedIndex + 1
            For i = 1 To max
                TxtAw(i).ReadOnly = False
                TxtAw(i).TabStop = True
            Next
            For i = max + 1 To MAX_POINT_AW
                TxtAw(i).ReadOnly = True
                TxtAw(i).TabStop = False
            Next
            BtnCal.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' In IDLE, standard values must strictly increase across active rows: 0.330, 0.753, 0.973
    ''' passes, while 0.753 followed by 0.753 fails. A connected cell is also needed. Setup then
    ''' clears results, locks the groups and sets the limit to minutes * 60 (5 gives 300). In
    ''' MEASURE the click cancels. In any other state it only returns the status to IDLE.
    ''' </summary>
    Private Sub BtnStartStop_Click(sender As Object, e As EventArgs) Handles BtnStartStop.Click
        Dim lastAW As Single
        Select Case mMeasureStatus
            Case EnumMeasureStatus.MEASURE_STATUS_IDLE
                lastAW = TxtStdAw(1).Text
                For i As Integer = 2 To mSamplePointMax
                    If lastAW < CSng(TxtStdAw(i).Text) Then
                        lastAW = TxtStdAw(i).Text
                    Else
                        'AwÇÃê›íËíl³èÌä‘à·Ç¢
                        MsgBox_Error_StdAw_Setting()
                        Exit Sub
                    End If
                Next

                If Not mCellConnect Then
                    'ê⁄ë±ì‡íË³èÌä‘à·Ç¢
                    MsgBox_Error_NotAccept()
                    Exit Sub
                End If

                Me.LblMessage.Text = My.Resources.MSG_NO_SAMPLE
                Me.TxtResult.Text = ""
                For i As Integer = 1 To MAX_POINT_AW
                    Me.TxtAw(i).Text = ""
                Next
                Me.GrpSampleSet.Enabled = False
                Me.GrpCoefs.Enabled = False
                Me.GrpInfo.Enabled = False


                Me.BtnStartStop.Text = My.Resources.STR_STOP_BTN
                If mCalMode = 0 Then
                    mSampleTimeLimit = UdMeasureTime.Value * 60
                Else
                    If mStabilityMode_Condition = 0 Then
                        mSampleTimeLimit = UdMeasureTime.Value * 60
                    Else
                        mSampleTimeLimit = UdStabilityJudgeTime.Value * 60
                    End If
                End If
                PrgBar_Set()
                mSamplePoint = 1
                mSampleTime = 0
                mSampleTimeoutFlag = False
                mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_START

            Case EnumMeasureStatus.MEASURE_STATUS_MEASURE
                Me.GrpSampleSet.Enabled = True
                Me.GrpCoefs.Enabled = True
                Me.GrpInfo.Enabled = True
                Me.BtnStartStop.Text = My.Resources.STR_START_BTN

                ' Status becomes CANCEL before the stop message; that message's OK (status 3)
                ' returns it to IDLE.
                mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_CANCEL

                MeasureTimer_Stop()
                PrgBar_Reset()
                MsgBox_Stop_Sample()
            Case Else
                mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_IDLE
        End Select
    End Sub

    Private Sub BtnFileSave_Click(sender As Object, e As EventArgs) Handles BtnFileSave.Click
        RaiseEvent FileSave_Click(Me, e)
    End Sub
    Public Event FileSave_Click As EventHandler

    Private Sub BtnSet_Click(sender As Object, e As EventArgs) Handles BtnSet.Click
        RaiseEvent Set_Click(Me, e)
    End Sub
    Public Event Set_Click As EventHandler

    Public Event LineType_Changed As EventHandler

    ''' <summary>
    ''' Each MsgBox_* helper sets this before showing the panel, so the OK handler always acts on
    ''' the most recent message.
    ''' </summary>
    Private mMsgBoxStatus As Integer        ' 0:No Event, 1:MeasureStart, 2:MeasureFinish, 3:User Stop

    Private Sub MsgBox_Error_StdAw_Setting()

        mMsgBoxStatus = 0
        DispMsgBox(My.Resources.DLGMSG_TITLE_ERROR_STDAW_SET, My.Resources.DLGMSG_ERROR_STDAW_SET, False)

    End Sub

    Private Sub MsgBox_Error_NotAccept()

        mMsgBoxStatus = 0

        DispMsgBox(My.Resources.DLGMSG_TITLE_ERROR_CELL_DISCONNECT, My.Resources.DLGMSG_ERROR_CELL_DISCONNECT, False)

    End Sub
    ''' <summary>
    ''' Only prompts from the second point onward request the buzzer.
    ''' </summary>
    Private Sub MsgBox_Info_Point(ByVal point As Integer)
        Dim buzz As Boolean = False
        mMsgBoxStatus = 1
        If point > 1 Then
            buzz = True
        End If
        DispMsgBox(My.Resources.DLGMSG_TITLE_INFO_POINT_START, String.Format(My.Resources.DLGMSG_INFO_POINT_START, point.ToString), buzz)

    End Sub

    Private Sub MsgBox_Stop_Sample()

        mMsgBoxStatus = 3
        DispMsgBox(My.Resources.DLGMSG_TITLE_STOP_SAMPLE, My.Resources.DLGMSG_STOP_SAMPLE, False)

    End Sub
    Private Sub MsgBox_Finish_AllPoint()
        mMsgBoxStatus = 2
        DispMsgBox(My.Resources.DLGMSG_TITLE_FINISH_ALL_POINT, My.Resources.DLGMSG_FINISH_ALL_POINT, True)
    End Sub

    ''' <summary>
    ''' A non-modal panel stands in for a dialog; MessageVisible and BuzzerFlag expose its state,
    ''' and OK is the only shown way to close it.
    ''' </summary>
    Private Sub DispMsgBox(ByVal title As String, ByVal msg As String, ByVal buzz As Boolean)

        LblMessageTitle.Text = title
        LblMessage.Text = msg

        PnlMessage.Visible = True
        mMessageVisible = True
        mBuzzerFlag = buzz
        PnlMessage.Refresh()
        PnlMessage.Focus()

    End Sub

    ''' <summary>
    ''' Case 1 starts measuring only with a connected cell. Otherwise it shows the disconnect
    ''' message, which sets status 0. Status 1 is then restored so the next OK retries the start.
    ''' Case 2 computes coefficients and re-enables the groups, and case 3 returns to IDLE.
    ''' </summary>
    Private Sub BtnMessageOK_Click(sender As Object, e As EventArgs) Handles BtnMessageOK.Click

        PnlMessage.Visible = False
        mMessageVisible = False
        Select Case mMsgBoxStatus
            Case 1
                If mCellConnect Then
                    mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_MEASURE
                    MeasureTimer_Start()
                Else
                    '' 7 ê⁄ë±ì‡íË³èÌñ
                    MsgBox_Error_NotAccept()
                    mMsgBoxStatus = 1
                End If
            Case 2
                'Calibration Process
                Coefs_Cal()
                MyDispStatus(EnumMSGID.MSGID_FINISH_CAL_COEFS)
                GrpSampleSet.Enabled = True
                GrpCoefs.Enabled = True
                BtnFileSave.Enabled = True
                BtnSet.Enabled = True
                GrpInfo.Enabled = True
            Case 3
                mMeasureStatus = EnumMeasureStatus.MEASURE_STATUS_IDLE
            Case 0
        End Select

        ' Cleared for every message type, after any follow-up message has set its own buzzer flag.
        mBuzzerFlag = False

    End Sub

    Private Sub MeasureTimer_Start()
        With TmrMeasure
            ' Ticks every 500 ms; ticks only sample readings and do not advance mSampleTime.
            .Interval = 500
            .Start()
        End With
    End Sub
    Private Sub MeasureTimer_Stop()
        TmrMeasure.Stop()
    End Sub
    ''' <summary>
    ''' Needs mSamplePoint in 1 to 3 and mJudgeData sized by JudgeTime. The pointer wraps, so with
    ''' 120 entries, slot 119 is followed by slot 0.
    ''' </summary>
    Private Sub TmrMeasure_Tick(sender As Object, e As EventArgs) Handles TmrMeasure.Tick
        TxtAw(mSamplePoint).Text = mAw_Value.ToString("0.000")

        mJudgeData(mJudgeDataPtr) = mAw_Value
        mJudgeDataPtr += 1
        If mJudgeDataPtr > mJudgeDataPtr_Max Then mJudgeDataPtr = 0

    End Sub

    ''' <summary>
    ''' Maximum is the sample limit, which is why the SampleTime setter checks the limit before
    ''' setting Value.
    ''' </summary>
    Private Sub PrgBar_Set()

        With PrgSampleTime

            .Enabled = True
            .Maximum = mSampleTimeLimit
            .Minimum = 0
            .Value = 0
            .Refresh()

        End With

    End Sub

    Private Sub PrgBar_Reset()

        With PrgSampleTime

            .Value = 0
            .Enabled = False

        End With

    End Sub
    Private Sub PrgBar_Update()

        With PrgSampleTime

            .Value = mSampleTime
            .Refresh()

        End With

    End Sub

    ''' <summary>
    ''' Maps a message ID to the status label text. Several IDs blank the label, and
    ''' MSGID_STOP_SAMPLE leaves the current text unchanged.
    ''' </summary>
    Private Sub MyDispStatus(ByVal MsgId As EnumMSGID)

        Select Case MsgId

            Case EnumMSGID.MSGID_BLANK
                Me.LblSampleMessage.Text = ""

            Case EnumMSGID.MSGID_NO_SAMPLE
                Me.LblSampleMessage.Text = My.Resources.MSG_NO_SAMPLE

            Case EnumMSGID.MSGID_NO_FINISH_POINT
                Me.LblSampleMessage.Text = My.Resources.MSG_NO_FINISH_POINT

            Case EnumMSGID.MSGID_EXEC_SAMPLE
                Me.LblSampleMessage.Text = My.Resources.MSG_EXEC_SAMPLE

            Case EnumMSGID.MSGID_FINISH_SAMPLE
                Me.LblSampleMessage.Text = My.Resources.MSG_FINISH_SAMPLE

            Case EnumMSGID.MSGID_FINISH_CAL_COEFS
                Me.LblSampleMessage.Text = ""

            Case EnumMSGID.MSGID_FINISH_HUMI_COEFS
                Me.LblSampleMessage.Text = ""


            Case EnumMSGID.MSGID_ERROR_COMM
                Me.LblSampleMessage.Text = My.Resources.MSG_ERROR_COMM

            Case EnumMSGID.MSGID_ERROR_HUMI_COEFS
                Me.LblSampleMessage.Text = ""

            Case EnumMSGID.MSGID_ERROR_NOTACCEPT
                Me.LblSampleMessage.Text = ""

            Case EnumMSGID.MSGID_STOP_SAMPLE

        End Select


    End Sub

End Class
