' Runs multi-channel Aw calibration. Load fills the combo boxes and reads saved settings, and
' Shown copies SetData into the common controls and into every per-channel MultiPointMeasure
' control, then shows channel 1. A timer tick drives Disp_Update, which advances each used
' channel's cell-data request state, passes connection state and Aw readings into its
' MultiPointMeasure, steps that control's measurement status, drives the buzzer and blinks the
' channel buttons. A channel's Set event copies its coefficients into CellStatus and Comm and
' waits for a send flag to clear, and its FileSave event writes its data to a CSV file. Back works
' only while every channel is idle: it writes the controls back to SetData, saves them and closes,
' and closing sets CalMode to 0 with a send request.
Option Strict On

Imports System.ComponentModel
Imports System.Text.Encoding


Public Class FrmCalAw_Multi

  ''' <summary>
  ''' Shown and BtnAllSet are wired here with AddHandler rather than Handles; Shown runs after Load,
  ''' so the settings read in Load are ready when Shown pushes them into the controls.
  ''' </summary>
  Public Sub New()
    ' この呼び出しはデザイナーで必要です。
    InitializeComponent()

    AddHandler Me.Shown, AddressOf FrmCalAw_Multi_Shown
    AddHandler BtnAllSet.Click, AddressOf BtnAllSet_Click
  End Sub

  '---------------------------------------------------------------------------
  '   Form Load 
  '---------------------------------------------------------------------------
  Private Sub FrmCalAw_Multi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    ' Kept False through both Load and Shown, so any LineType_Changed raised while the channel
    ' controls are filled skips the reset send; Shown sets it at its very end.
    mFormLoadFlag = False

    '* ComboBox Initialize 
    Make_CboLineType_List()
    ' Items are added without clearing the list first, so this must run only once per form
    ' instance.
    Make_Operator()

    '* Registry Load 
    Call Reg_Load_CalMode()
    ' These run in Load, before the Shown handler reads SetData into the controls.
    Call Reg_Load_LineType()
    Call Reg_Load_StdAw()
    Call Reg_Load_SerialNo()
    Call Reg_Load_SampleTime()
    Call Reg_Load_StabilityModeCondition()

  End Sub

  '---------------------------------------------------------------------------
  '   Form Shown
  '---------------------------------------------------------------------------
  Private Sub FrmCalAw_Multi_Shown(sender As Object, e As System.EventArgs)
    Dim idx As Integer
    Dim pt As Integer

    '* Aw校正モードへ (RMM は CalMeasureMode で読む)
    If SetData.CalMode = enum_CalMode.Quick Then
      OptCalMode_Quick.Checked = True
    Else
      OptCalMode_Stability.Checked = True
    End If
    ' Also assigned directly, because setting Checked to the value it already has raises no
    ' CheckedChanged.
    CalMeasureMode = SetData.CalMode
    ' CalMode 1 with a send request marks calibration as active; the Closing handler sends CalMode
    ' 0 the same way.
    CalMode = 1
    CalMode_SendRequest = True

    '* 共通設定
    CboLineType.SelectedIndex = SetData.LineType(0)
    ' StdAw00 is declared with an upper bound of 3 and is used from index 1, so MAX_POINT_AW must
    ' not exceed 3.
    For idx = 1 To MAX_POINT_AW
      StdAw00(idx) = SetData.StdAw(0, idx)
      ' Shown with three decimals, e.g. 0.5 becomes "0.500"; the Validated handler uses the same
      ' format.
      TxtStdAw(idx).Text = StdAw00(idx).ToString("0.000")
    Next
    ' A NumericUpDown throws when it is given a value outside its Minimum..Maximum, so saved
    ' values must stay within the control's range.
    UdSampleTime.Value = SetData.SampleTime(0)
    If SetData.StabilityModeCondition = enum_StabilityModeCondition.SampleTime Then
      OptSampleTime.Checked = True
    Else
      OptStabilityTime.Checked = True
    End If
    UdJudgeTime.Value = SetData.StabilityModeJudgeTime
    ' Option Strict requires the explicit Single-to-Decimal conversion for the NumericUpDown.
    UdJudgeRange.Value = CDec(SetData.StabilityModeJudgeRange)
    If SetData.CalibrationSoundPlay = EnumOnOff.OFF Then
      OptSoundPlay_OFF.Checked = True
    Else
      OptSoundPlay_ON.Checked = True
    End If

    '* 各CH
    For idx = 1 To MAX_CH
      ' Only channels up to DeviceInfo.UseCH get a visible button, but all MAX_CH channel controls
      ' still receive their settings below.
      OptNo(idx).Visible = (idx <= DeviceInfo.UseCH)
      With MltMeasure(idx)
        For pt = 1 To MAX_POINT_AW
          .StdAw(pt) = SetData.StdAw(idx, pt)
        Next
        .LineType = SetData.LineType(idx)
        .MeasureTime = SetData.SampleTime(idx)
        .JudgeTime = SetData.JudgeTime(idx)
        .JudgeRange = SetData.JudgeRange(idx)
        .SerialNo = SetData.SerialNo(idx)
        .CalMode = SetData.CalMode
        .StabilityModeCondition = SetData.StabilityModeCondition
      End With
    Next

    ' Setting Checked in code raises no Click, so SelectCH and the visible channel control are set
    ' explicitly here, as OptNo_Click would set them.
    OptNo(1).Checked = True
    SelectCH = 1
    Call Disp_MltMeasure(1)

    ' Set last, so loading the line types above sends no coefficient reset.
    mFormLoadFlag = True
  End Sub

  '---------------------------------------------------------------------------
  '   All Set Button: 共通設定を全CHへ
  '---------------------------------------------------------------------------
  Private Sub BtnAllSet_Click(sender As Object, e As System.EventArgs)
    Dim idx As Integer
    Dim pt As Integer

    ' Copies the common values to all MAX_CH channels, hidden ones included; SetData is not
    ' touched until Back reads the channel controls.
    For idx = 1 To MAX_CH
      With MltMeasure(idx)
        .LineType = CboLineType.SelectedIndex
        For pt = 1 To MAX_POINT_AW
          ' The standard Aw values come from StdAw00, not the text boxes, so text that has not
          ' passed validation is not copied.
          .StdAw(pt) = StdAw00(pt)
        Next
        .MeasureTime = UdSampleTime.Value
        .JudgeTime = CInt(UdJudgeTime.Value)
        .JudgeRange = CSng(UdJudgeRange.Value)
      End With
    Next
  End Sub

  '---------------------------------------------------------------------------
  '   Form Close Initialize
  '---------------------------------------------------------------------------
  Private Sub FrmCal_Aw_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    ' Runs on every close, including the Me.Close at the end of BtnBack_Click, so calibration mode
    ' is always reset and any buzzer sound is stopped.
    CalMode = 0
    CalMode_SendRequest = True
    Sound_Stop()

  End Sub

  '---------------------------------------------------------------------------
  '   Priate Constant 
  '---------------------------------------------------------------------------
  Dim mFormLoadFlag As Boolean
  ''' <summary>
  ''' Counts timer ticks and wraps at 2, so mTimeCount_ZeroFlag is raised on every second tick.
  ''' </summary>
  Dim mTimeCount As Integer
  Dim mTimeCount_ZeroFlag As Boolean            ' 1Sec Timing 
  Dim mBuzzerOnFlag As Boolean                  ' Something Buzzer On = True
  ''' <summary>
  ''' Upper bound 16 gives indexes 0..16; channels use 1..16 and index 0 is unused.
  ''' </summary>
  Dim BlinkFlag(16) As Boolean                  ' OptNo(n).Blink = BliknFlag(n)
  ''' <summary>
  ''' Flipped at the end of every Disp_Update, so flagged channel buttons alternate between red and
  ''' white from tick to tick.
  ''' </summary>
  Dim BlinkTiming As Boolean
  Dim StdAw00(3) As Single
  ''' <summary>
  ''' Shared by both TxtStdAw handlers to hold the control name split at "_".
  ''' </summary>
  Dim splitdt() As String                       ' Split 配列 

  '---------------------------------------------------------------------------
  '   Operator Selected 
  '---------------------------------------------------------------------------
  Private Sub OptCalMode_Quick_CheckedChanged(sender As Object, e As System.EventArgs) Handles OptCalMode_Quick.CheckedChanged
    If OptCalMode_Quick.Checked = True Then
      ' The literal 0 here and 1 in the Stability handler must match enum_CalMode.Quick and
      ' Stability, because MltMeasure_Set_Click compares CalMeasureMode with enum_CalMode.Quick.
      CalMeasureMode = 0
      GrpStabilityModeCondition.Enabled = False
      ' Updates all MAX_CH channels, whereas MltMeasure_StabilityModeCondition_Set only touches
      ' channels up to UseCH.
      For idx As Integer = 1 To MAX_CH
        MltMeasure(idx).CalMode = CalMeasureMode
      Next
    End If

  End Sub

  Private Sub OptCalMode_Stability_CheckedChanged(sender As Object, e As System.EventArgs) Handles OptCalMode_Stability.CheckedChanged
    If OptCalMode_Stability.Checked = True Then
      CalMeasureMode = 1
      GrpStabilityModeCondition.Enabled = True
      For idx As Integer = 1 To MAX_CH
        MltMeasure(idx).CalMode = CalMeasureMode
      Next
    End If

  End Sub

  Private Sub OptSampleTime_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptSampleTime.CheckedChanged
    If OptSampleTime.Checked Then
      ' Written to SetData at once rather than on Back; Back writes it again from the radio
      ' buttons in any case.
      SetData.StabilityModeCondition = enum_StabilityModeCondition.SampleTime
      Call MltMeasure_StabilityModeCondition_Set(SetData.StabilityModeCondition)
    End If

  End Sub

  Private Sub OptStabilityTime_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptStabilityTime.CheckedChanged
    If OptStabilityTime.Checked Then
      SetData.StabilityModeCondition = enum_StabilityModeCondition.StabilityTime
      Call MltMeasure_StabilityModeCondition_Set(SetData.StabilityModeCondition)
    End If

  End Sub

  '---------------------------------------------------------------------------
  '   LineType Selected 
  '---------------------------------------------------------------------------
  Private Sub CboLineType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CboLineType.SelectedIndexChanged
    Dim idx As Integer
    Dim uselntp As Integer

    ' Number of editable standard points: index 0 gives 1 and index 2 gives 3; with no selection
    ' (-1) the first loop runs zero times and every point is disabled.
    uselntp = CboLineType.SelectedIndex + 1
    For idx = 1 To uselntp
      LblStdPointNo(idx).Enabled = True
      TxtStdAw(idx).Enabled = True
      TxtStdAw(idx).ReadOnly = False
      TxtStdAw(idx).TabStop = True
    Next
    For idx = uselntp + 1 To MAX_POINT_AW
      With LblStdPointNo(idx)
        ' Only the disable path resets the label colour; the enable path leaves BackColor as it
        ' is.
        .BackColor = System.Drawing.SystemColors.Control
        .Enabled = False
      End With
      With TxtStdAw(idx)
        .Enabled = False
        .ReadOnly = True
        .TabStop = False
      End With
    Next
  End Sub

  '---------------------------------------------------------------------------
  '   Back Button Call
  '---------------------------------------------------------------------------
  Private Sub BtnBack_Click(sender As System.Object, e As System.EventArgs) Handles BtnBack.Click
    Dim idx As Integer
    Dim pt As Integer

    '* All MltMeasure_No Not Measureing Check 
    For idx = 1 To MAX_CH
      ' No0 is the idle status; if any channel is not idle, Back returns silently, and Disp_Update
      ' has already disabled the button in that state.
      If MltMeasure(idx).MeasureStatus <> enum_MeasureStatus.No0 Then
        Exit Sub
      End If
    Next

    '* Save Registry
    SetData.LineType(0) = CboLineType.SelectedIndex
    SetData.SampleTime(0) = CInt(UdSampleTime.Value)
    For idx = 1 To MAX_POINT_AW
      SetData.StdAw(0, idx) = StdAw00(idx)
    Next
    If OptCalMode_Quick.Checked Then
      SetData.CalMode = enum_CalMode.Quick
    Else
      SetData.CalMode = enum_CalMode.Stability
    End If
    If OptSampleTime.Checked Then
      SetData.StabilityModeCondition = enum_StabilityModeCondition.SampleTime
    Else
      SetData.StabilityModeCondition = enum_StabilityModeCondition.StabilityTime
    End If
    SetData.StabilityModeJudgeTime = CInt(UdJudgeTime.Value)
    SetData.StabilityModeJudgeRange = CSng(UdJudgeRange.Value)
    If OptSoundPlay_OFF.Checked Then
      SetData.CalibrationSoundPlay = EnumOnOff.OFF
    Else
      SetData.CalibrationSoundPlay = EnumOnOff.ON
    End If

    ' Per-channel settings are read back from the channel controls, so edits made there or through
    ' All Set are kept only through this path.
    For idx = 1 To MAX_CH
      With MltMeasure(idx)
        For pt = 1 To MAX_POINT_AW
          SetData.StdAw(idx, pt) = .StdAw(pt)
        Next
        SetData.LineType(idx) = .LineType
        SetData.SampleTime(idx) = CInt(.MeasureTime)
        SetData.JudgeTime(idx) = .JudgeTime
        SetData.JudgeRange(idx) = .JudgeRange
        SetData.SerialNo(idx) = CLng(.SerialNo)
      End With
    Next

    Call Reg_Save_CalMode()
    Call Reg_Save_LineType()
    Call Reg_Save_StdAw()
    Call Reg_Save_SerialNo()
    Call Reg_Save_SampleTime()
    Call Reg_Save_Setup()
    Call Reg_Save_StabilityModeCondition()
    Call Reg_Save_CalibrationSoundPlay()

    ' Rebuilds OperatorInfo from the combo box and saves it before the form closes.
    Call Update_OperatorInfo()

    ' Closing raises the Closing handler, which resets CalMode and stops the sound.
    Me.Close()
  End Sub

  '---------------------------------------------------------------------------
  '   CH OptNo RadioButton 
  '---------------------------------------------------------------------------
  Private Sub OptNo_Click(sender As System.Object, e As System.EventArgs) _
              Handles OptNo01.Click,
                      OptNo02.Click,
                      OptNo03.Click,
                      OptNo04.Click,
                      OptNo05.Click,
                      OptNo06.Click,
                      OptNo07.Click,
                      OptNo08.Click,
                      OptNo09.Click,
                      OptNo10.Click,
                      OptNo11.Click,
                      OptNo12.Click,
                      OptNo13.Click,
                      OptNo14.Click,
                      OptNo15.Click,
                      OptNo16.Click
    Dim sel_ch As Integer
    ' Each OptNo button's Tag must hold its channel number 1..16; any other value makes MltMeasure
    ' return Nothing and Disp_MltMeasure fail.
    sel_ch = CInt(DirectCast(sender, RadioButton).Tag)
    SelectCH = sel_ch               ' BtnGetCellData.Enabled Control
    Call Disp_MltMeasure(sel_ch)
  End Sub

  '---------------------------------------------------------------------------
  '   Get Cell Data 
  '---------------------------------------------------------------------------
  Dim SelectCH As Integer
  Private Sub BtnGetCellData_Click(ByVal sender As System.Object, e As System.EventArgs) Handles BtnGetCellData.Click
    Dim cn As Integer
    Dim sel_ch As Integer
    Dim mltms As MultiPointMeasure

    sel_ch = SelectCH
    ' The channel number is mapped to the index used for CellStatus; the two numbering schemes are
    ' not interchangeable.
    cn = Comm_CH_To_CN_Convert(sel_ch)

    ' mltms refers to the channel control itself, so setting its SerialNo and Comment updates that
    ' channel directly.
    mltms = MltMeasure(sel_ch)
    With CellStatus(cn).CellData
      mltms.SerialNo = .SerialNo
      mltms.Comment = .Comment
    End With
  End Sub

  Private Sub Disp_MltMeasure(ByVal Index As Integer)
    Dim idx As Integer

    ' Hides every channel control and then shows the requested one; SuspendLayout and ResumeLayout
    ' group the seventeen visibility changes into a single layout pass.
    Me.SuspendLayout()
    For idx = 1 To MAX_CH
      MltMeasure(idx).Visible = False
    Next
    ' For an Index outside 1..16, MltMeasure returns Nothing and this line throws
    ' NullReferenceException.
    MltMeasure(Index).Visible = True
    Me.ResumeLayout()
  End Sub

  Private Sub MltMeasure_StabilityModeCondition_Set(ByVal condition As Integer)
    Dim usech As Integer

    With DeviceInfo
      ' Only channels up to UseCH are updated; the remaining channels keep the condition set in
      ' Shown.
      For usech = 1 To .UseCH
        MltMeasure(usech).StabilityModeCondition = condition
      Next
    End With
  End Sub

  '---------------------------------------------------------------------------
  '   Make Control Setup 
  '---------------------------------------------------------------------------
  '
  '   Make CboLineType_List
  '
  '------------------------------------------------------------------------------
  Private Sub Make_CboLineType_List()
    With CboLineType
      .Items.Clear()
      ' Item order fixes the meaning of SelectedIndex (0..2), which is stored in SetData.LineType
      ' and used as point count minus one.
      .Items.Add(My.Resources.USER_LINE_TYPE_0)
      .Items.Add(My.Resources.USER_LINE_TYPE_1)
      .Items.Add(My.Resources.USER_LINE_TYPE_2)
    End With
  End Sub

  '---------------------------------------------------------------------------
  '   Make Operator Member 
  '---------------------------------------------------------------------------
  Private Sub Make_Operator()

    Dim op As String

    For Each op In OperatorInfo.OperatorNames
      CboOperatorName.Items.Add(op)
    Next

  End Sub

  Private Function OptNo(ByVal Index As Integer) As RadioButton
    Const PREFIX As String = "OptNo" ' PREFIX+ch.ToString("00")が、コントロール名
    Dim ctrlName As String
    ' Zero-padded name, e.g. channel 5 becomes "OptNo05"; ControlCollection.Item returns Nothing
    ' for an unknown name, so a missing button leads to a null reference in the caller.
    ctrlName = PREFIX + Index.ToString("00")

    'ctrlNameの名前のコントロールが、フォームFrmCalAw_Multi上に存在する前提
    Return DirectCast(GrpSample.Controls.Item(ctrlName), RadioButton)

  End Function

  '---------------------------------------------------------------------------
  '   Get MultiPointMeasure
  '---------------------------------------------------------------------------
  Private Function MltMeasure(ByVal Index As Integer) As MultiPointMeasure
    ' Maps 1..16 to the sixteen designer controls; any other index returns Nothing.
    Select Case Index
      Case 1 : Return MltMeasure_No01
      Case 2 : Return MltMeasure_No02
      Case 3 : Return MltMeasure_No03
      Case 4 : Return MltMeasure_No04
      Case 5 : Return MltMeasure_No05
      Case 6 : Return MltMeasure_No06
      Case 7 : Return MltMeasure_No07
      Case 8 : Return MltMeasure_No08
      Case 9 : Return MltMeasure_No09
      Case 10 : Return MltMeasure_No10
      Case 11 : Return MltMeasure_No11
      Case 12 : Return MltMeasure_No12
      Case 13 : Return MltMeasure_No13
      Case 14 : Return MltMeasure_No14
      Case 15 : Return MltMeasure_No15
      Case 16 : Return MltMeasure_No16
    End Select

    ' Index 1～16にはない場合は、Nothingを帰す
    Return Nothing
  End Function


  '---------------------------------------------------------------------------
  '   Get StdPointLbl & StdAwTxt 
  '---------------------------------------------------------------------------
  Private Function LblStdPointNo(ByVal Index As Integer) As Label
    Const PREFIX As String = "LblStdPoint_" ' PREFIX+Index.ToString()が、コントロール名
    Dim ctrlName As String
    ' No zero padding here, e.g. 2 becomes "LblStdPoint_2"; TxtStdAw follows the same pattern and
    ' the Validating handlers parse the index back from it.
    ctrlName = PREFIX + Index.ToString()

    'ctrlNameの名前のコントロールが、フォームFrmCalAw_Multi上に存在する前提
    Return DirectCast(GrpNo00.Controls.Item(ctrlName), Label)

  End Function

  Private Function TxtStdAw(ByVal Index As Integer) As TextBox
    Const PREFIX As String = "TxtStdAw_" ' PREFIX+Index.ToString()が、コントロール名
    Dim ctrlName As String
    ctrlName = PREFIX + Index.ToString()

    'ctrlNameの名前のコントロールが、フォームFrmCalAw_Multi上に存在する前提
    Return DirectCast(GrpNo00.Controls.Item(ctrlName), TextBox)

  End Function

  '---------------------------------------------------------------------------
  '   Timer 500msec Cycle(Thread Independence)
  '---------------------------------------------------------------------------
  Private Sub TmrInterval_Tick(sender As Object, e As System.EventArgs) Handles TmrInterval.Tick

    'Timer UpDate 
    mTimeCount += 1
    ' Every second tick, mTimeCount wraps to 0 and raises the one-second flag.
    If mTimeCount >= 2 Then
      mTimeCount = 0
      mTimeCount_ZeroFlag = True
    End If

    'Disp UpDate
    'NOTE
    'TmrInterval.Enabled = Falseまたは、 Application.DoEvents()を、２つの理由のどちらかのために挿入する必要があります。
    '1.TmrInterval_Tick の実行時間が長い場合（１秒以上等）
    '2.Sleep関数等で、長い時間、待つ場合

    Call Disp_Update()
    ' Cleared straight after Disp_Update, so only one pass in two sees the flag; a channel in No3
    ' therefore gains one SampleTime per two ticks.
    mTimeCount_ZeroFlag = False

  End Sub

  '---------------------------------------------------------------------------
  '   Timer Disp Update Procedure 
  '---------------------------------------------------------------------------
  Private Sub Disp_Update()
    Dim idx As Integer
    Dim cn As Integer
    ' True means at least one used channel is measuring, which disables Back, GrpNo00 and
    ' GrpCalMode at the end.
    Dim BtnBack_EnFlag As Boolean  ' = False Enaled

    ' UI Initialize
    BtnBack_EnFlag = False

    With DeviceInfo
      For idx = 1 To .UseCH
        cn = Comm_CH_To_CN_Convert(idx)
        With CellStatus(cn)
          'Not BtnBack on Below Cycle
          If .Connect Then
            If .PrevConnect = False Then .CellDataGet_ProcNo = enum_CellDataGet_ProcNo_t.GetCellDataRequest
          ElseIf .PrevConnect Then
            .CellDataGet_ProcNo = enum_CellDataGet_ProcNo_t.InitializeState
          End If
          .PrevConnect = .Connect

          ' Example sequence: the connecting tick sets GetCellDataRequest; on the same pass the
          ' send flag is raised and the state becomes WaitResponse; on later ticks it stays there
          ' until CellDataGet_SendRequest(idx) reads False, then Complete, then ProcNo0 on the
          ' next tick.
          Select Case .CellDataGet_ProcNo
            Case enum_CellDataGet_ProcNo_t.GetCellDataRequest
              ' The send flag is indexed by channel number, while CellStatus is indexed by the
              ' converted cn.
              CellDataGet_SendRequest(idx) = True
              .CellDataGet_ProcNo = enum_CellDataGet_ProcNo_t.CellDataWaitResponse
            Case enum_CellDataGet_ProcNo_t.CellDataWaitResponse
              If CellDataGet_SendRequest(idx) = False Then
                .CellDataGet_ProcNo = enum_CellDataGet_ProcNo_t.GetCellDataComplete
              End If
            Case enum_CellDataGet_ProcNo_t.GetCellDataComplete
              .CellDataGet_ProcNo = enum_CellDataGet_ProcNo_t.ProcNo0
          End Select
        End With

        ' BtnGetCellData follows only the selected channel: enabled when that channel is idle and
        ' connected; if SelectCH is above UseCH, it is not updated here at all.
        If SelectCH = idx Then
          If MltMeasure(idx).MeasureStatus = enum_MeasureStatus.No0 Then
            BtnGetCellData.Enabled = CellStatus(cn).Connect
          Else
            BtnGetCellData.Enabled = False
          End If
        End If

        With MltMeasure(idx)
          .CellConnect = CellStatus(cn).Connect
          ' While disconnected, the channel keeps the last Aw value it received.
          If CellStatus(cn).Connect Then .Aw_MeasureValue = CellStatus(cn).CellAw

          '   Initijalize for Start
          Select Case .MeasureStatus
            Case enum_MeasureStatus.No1
              .DispMeasurePoint()

            Case enum_MeasureStatus.No3
              If mTimeCount_ZeroFlag Then .SampleTime += 1

            Case enum_MeasureStatus.No4
              .SamplePoint += 1
              If .SamplePoint <= .SamplePointMax Then
                .Measure_Restart()
              Else
                .Measure_Finish()
              End If

            Case enum_MeasureStatus.No0
          End Select


          ' Relies on No0 being the lowest status value, so any non-idle status locks the
          ' settings.
          If .MeasureStatus > enum_MeasureStatus.No0 Then   '> Initialize State = True
            BtnBack_EnFlag = True
          End If
          ' Only used channels are refreshed; BlinkFlag for channels above UseCH keeps its
          ' previous value, which starts as False.
          BlinkFlag(idx) = .MessageVisible

        End With
      Next
    End With

    'BuzzerSound State Disp
    If OptSoundPlay_ON.Checked Then
      mBuzzerOnFlag = False
      For idx = 1 To DeviceInfo.UseCH
        If MltMeasure(idx).BuzzerFlag Then mBuzzerOnFlag = True
      Next
      If mBuzzerOnFlag Then
        Sound_Play(AudioPlayMode.BackgroundLoop)
      Else
        Sound_Stop()
      End If
    Else
      Sound_Stop()
    End If

    '* Blink Initialize Proc
    Call OptNo_Blink()

    ' Toggled after OptNo_Blink, so the next tick draws the opposite colour.
    BlinkTiming = Not BlinkTiming

    BtnBack.Enabled = (BtnBack_EnFlag = False)
    GrpNo00.Enabled = (BtnBack_EnFlag = False)
    GrpCalMode.Enabled = (BtnBack_EnFlag = False)

  End Sub

  '---------------------------------------------------------------------------
  '   OptNo Blink Procedure  
  '---------------------------------------------------------------------------
  Private Sub OptNo_Blink()
    Dim idx As Integer

    ' A flagged channel that is not selected switches to Standard style and alternates red and
    ' white; a selected or unflagged channel returns to System style.
    For idx = 1 To MAX_CH
      If BlinkFlag(idx) Then
        If OptNo(idx).Checked = False Then
          OptNo(idx).FlatStyle = FlatStyle.Standard
          If BlinkTiming Then
            OptNo(idx).BackColor = System.Drawing.Color.Red
          Else
            OptNo(idx).BackColor = System.Drawing.Color.White
          End If
        Else
          OptNo(idx).FlatStyle = FlatStyle.System
        End If
      Else
        OptNo(idx).FlatStyle = FlatStyle.System
      End If
    Next
  End Sub

  '---------------------------------------------------------------------------
  '   ComboBox Operator Name  
  '---------------------------------------------------------------------------
  Private Sub CboOperatorName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CboOperatorName.KeyDown
    If e.KeyCode = Keys.Enter Then
      ' Enter adds the name only when IsAscNum accepts the text; otherwise an error is shown and
      ' the list is left unchanged.
      If IsAscNum(CboOperatorName.Text) = False Then
        DispMessage_Error_String()
        Exit Sub
      End If
      Call OperatorName_Add(CboOperatorName.Text)
    End If
  End Sub

  Private Sub CboOperatorName_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CboOperatorName.Validating
    If IsAscNum(CboOperatorName.Text) = False Then
      DispMessage_Error_String()
      ' Cancelling keeps focus in the combo box until the text passes IsAscNum.
      e.Cancel = True
    Else
      Call OperatorName_Add(CboOperatorName.Text)
    End If
  End Sub

  Private Sub OperatorName_Add(ByVal Name As String)
    '事前条件：Nameに登録された名前が存在している必要はない。
    '事後条件：CBOに登録された名前が存在するか、新たに登録される。そして、その名前が選択される
    Dim cbo As ComboBox
    cbo = CboOperatorName

    ' Trimmed before the lookup, so " ABC " and "ABC" match one entry; IndexOf compares by Equals,
    ' so the match is case-sensitive.
    cbo.Text = Trim(Name)
    If cbo.Items.IndexOf(cbo.Text) = -1 Then
      '*  CboOperatorName.Text case IndexOf Add Name Not Found  = -1
      cbo.Items.Add(cbo.Text)
      cbo.SelectedItem = cbo.Text
    Else
      '*  CboOperatorName.Text case  CboOperatorName ReAdd Name Found
      cbo.SelectedItem = cbo.Text
    End If
    cbo = Nothing

  End Sub

  Private Sub Update_OperatorInfo()
    With OperatorInfo         '  OperatorInfo_t
      '  データのクリア 
      If CboOperatorName.Items.Count > 0 Then
        .OperatorNames = Nothing
        .OperatorNames = New Collection
        For idx = 0 To CboOperatorName.Items.Count - 1
          If Trim(CboOperatorName.Items(idx).ToString) <> "" Then
            .OperatorNames.Add(CboOperatorName.Items(idx))
          End If
        Next
      End If
      ' LastOperator takes the combo box text as typed, without trimming.
      .LastOperator = CboOperatorName.Text
      '  レジストリに保存
      Call Reg_Save_OperatorInfo()
    End With
  End Sub

  Private Sub TxtStdAw_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) _
     Handles TxtStdAw_3.Validating _
           , TxtStdAw_2.Validating _
           , TxtStdAw_1.Validating
    Dim Idx As Integer
    Dim getTxt_StdAw As TextBox
    getTxt_StdAw = DirectCast(sender, TextBox)
    ' "TxtStdAw_2" splits into "TxtStdAw" and "2", giving index 2.
    splitdt = getTxt_StdAw.Name.Split(New Char() {"_"c}) '分割
    Idx = CInt(splitdt(1))
    Dim num As Single
    ' Numeric text is stored in StdAw00; empty text is accepted but leaves StdAw00 unchanged; any
    ' other text cancels validation and keeps focus. No range check is applied.
    If IsNumeric(getTxt_StdAw.Text) Then
      num = CSng(getTxt_StdAw.Text)
      StdAw00(Idx) = num
    Else
      If getTxt_StdAw.Text <> "" Then
        e.Cancel = True
      End If
    End If
  End Sub

  Private Sub TxtStdAw_Validated(sender As Object, e As System.EventArgs) _
   Handles TxtStdAw_3.Validated _
         , TxtStdAw_2.Validated _
         , TxtStdAw_1.Validated

    Dim idx As Integer
    Dim getTxt_StdAw As TextBox

    getTxt_StdAw = DirectCast(sender, TextBox)
    splitdt = getTxt_StdAw.Name.Split(New Char() {"_"c}) '分割
    idx = CInt(splitdt(1))
    ' Runs only after Validating succeeds, and rewrites the box from StdAw00: "0.75" becomes
    ' "0.750", and an emptied box shows its previous value again.
    TxtStdAw(idx).Text = StdAw00(idx).ToString("0.000")

  End Sub

  '---------------------------------------------------------------------------
  '   MultiPointMeasure_Lineタイプ変更時、AWcoefリセット、メーター感度変更送信
  '---------------------------------------------------------------------------
  Private Sub MltMeasure_LineType_Changed(sender As Object, e As System.EventArgs) Handles _
          MltMeasure_No01.LineType_Changed, _
          MltMeasure_No02.LineType_Changed, _
          MltMeasure_No03.LineType_Changed, _
          MltMeasure_No04.LineType_Changed, _
          MltMeasure_No05.LineType_Changed, _
          MltMeasure_No06.LineType_Changed, _
          MltMeasure_No07.LineType_Changed, _
          MltMeasure_No08.LineType_Changed, _
          MltMeasure_No09.LineType_Changed, _
          MltMeasure_No10.LineType_Changed, _
          MltMeasure_No11.LineType_Changed, _
          MltMeasure_No12.LineType_Changed, _
          MltMeasure_No13.LineType_Changed, _
          MltMeasure_No14.LineType_Changed, _
          MltMeasure_No15.LineType_Changed, _
          MltMeasure_No16.LineType_Changed
    Dim ch As Integer

    'Initialize 時は、AWcoefリセット、メーター感度変更送信しない
    If mFormLoadFlag = True Then
      ' The sender's Tag gives the channel, and CN_Number is set before the reset request is
      ' raised.
      ch = CInt(DirectCast(sender, MultiPointMeasure).Tag)
      CN_Number = Comm_CH_To_CN_Convert(ch)
      CoefsReset_SendRequest = True   '更新送信リクエスト Lineタイプ変更によるリセット
      ' Spins on the UI thread until CoefsReset_SendRequest reads False; meanwhile no other UI
      ' event, including the timer tick, runs.
      Do
      Loop While CoefsReset_SendRequest
    End If

  End Sub

  '---------------------------------------------------------------------------
  '       Set Button Clicked
  '---------------------------------------------------------------------------
  Private Sub MltMeasure_Set_Click(sender As Object, e As System.EventArgs) Handles _
          MltMeasure_No01.Set_Click, _
          MltMeasure_No02.Set_Click, _
          MltMeasure_No03.Set_Click, _
          MltMeasure_No04.Set_Click, _
          MltMeasure_No05.Set_Click, _
          MltMeasure_No06.Set_Click, _
          MltMeasure_No07.Set_Click, _
          MltMeasure_No08.Set_Click, _
          MltMeasure_No09.Set_Click, _
          MltMeasure_No10.Set_Click, _
          MltMeasure_No11.Set_Click, _
          MltMeasure_No12.Set_Click, _
          MltMeasure_No13.Set_Click, _
          MltMeasure_No14.Set_Click, _
          MltMeasure_No15.Set_Click, _
          MltMeasure_No16.Set_Click
    Dim ch As Integer
    Dim pt As Integer

    ch = CInt(DirectCast(sender, MultiPointMeasure).Tag)
    CN_Number = Comm_CH_To_CN_Convert(ch)   '<Set_Click 時のみ必要
    With CellStatus(CN_Number).CellData     '     As UserCellData_t
      '* SerialNoと LineTypeの更新
      .SerialNo = CInt(MltMeasure(ch).SerialNo)
      .OperatorName = CboOperatorName.Text

      .Comment = MltMeasure(ch).Comment

      ' CalMeasureMode is the mode the buttons on this form set and WHC1/WHC3 send.
      If CalMeasureMode = enum_CalMode.Quick Then
        .Quick_LineType = MltMeasure(ch).LineType
        '   AwCoefs Save 
        For pt = 1 To 2
          .Quick_Coefs(pt).Aw = MltMeasure(ch).AwCoefs_Aw(pt)
          .Quick_Coefs(pt).a = MltMeasure(ch).AwCoefs_a(pt)
          .Quick_Coefs(pt).b = MltMeasure(ch).AwCoefs_b(pt)
        Next
        For pt = 1 To MAX_POINT_AW
          .Quick_StdAw(pt) = MltMeasure(ch).StdAw(pt)
        Next
      Else
        .Stability_LineType = MltMeasure(ch).LineType
        '   AwCoefs Save 
        For pt = 1 To 2
          .Stability_Coefs(pt).Aw = MltMeasure(ch).AwCoefs_Aw(pt)
          .Stability_Coefs(pt).a = MltMeasure(ch).AwCoefs_a(pt)
          .Stability_Coefs(pt).b = MltMeasure(ch).AwCoefs_b(pt)
        Next
        For pt = 1 To MAX_POINT_AW
          .Stability_StdAw(pt) = MltMeasure(ch).StdAw(pt)
        Next
      End If
    End With

    '   AwCoef Save Setting
    With MltMeasure(ch)
      ' Comm is filled with the channel's serial number, line type, coefficients, standard values,
      ' comment and operator before the send flag is raised.
      Comm.AwCal_SerialNo = .SerialNo
      Comm.AwCal_LineType = .LineType
      For pt = 1 To 2
        Comm.AwCal_Coefs(pt).Aw = .AwCoefs_Aw(pt)
        Comm.AwCal_Coefs(pt).a = .AwCoefs_a(pt)
        Comm.AwCal_Coefs(pt).b = .AwCoefs_b(pt)
      Next
      For pt = 1 To MAX_POINT_AW
        Comm.AwCal_StdAw(pt) = .StdAw(pt)
      Next
      Comm.AwCal_Comment = .Comment
      Comm.AwCal_Name = CboOperatorName.Text
    End With

    Comm.CoefsSet_SendRequest = True        '更新送信リクエスト Setボタンクリック時
    ' Blocks the UI thread in the same way as the line-type reset until Comm.CoefsSet_SendRequest
    ' reads False; the finish message then follows.
    Do
    Loop While Comm.CoefsSet_SendRequest
    Call DispMessage_Finish_Set_AwCoefs(1)  ' = cn Label 工夫してた

  End Sub

  '---------------------------------------------------------------------------
  '   AwCoefs Save Procedure 
  '---------------------------------------------------------------------------
  Private Sub MltMeasure_FileSave_Click(sender As Object, e As System.EventArgs) Handles _
          MltMeasure_No01.FileSave_Click, _
          MltMeasure_No02.FileSave_Click, _
          MltMeasure_No03.FileSave_Click, _
          MltMeasure_No04.FileSave_Click, _
          MltMeasure_No05.FileSave_Click, _
          MltMeasure_No06.FileSave_Click, _
          MltMeasure_No07.FileSave_Click, _
          MltMeasure_No08.FileSave_Click, _
          MltMeasure_No09.FileSave_Click, _
          MltMeasure_No10.FileSave_Click, _
          MltMeasure_No11.FileSave_Click, _
          MltMeasure_No12.FileSave_Click, _
          MltMeasure_No13.FileSave_Click, _
          MltMeasure_No14.FileSave_Click, _
          MltMeasure_No15.FileSave_Click, _
          MltMeasure_No16.FileSave_Click
    Dim ch As Integer
    Dim title As String

    ch = CInt(DirectCast(sender, MultiPointMeasure).Tag)

    ' The operator and date rows are added before the dialog opens, so they are added even when
    ' the user cancels.
    With MltMeasure(ch)
      ' The operator name is quoted only in FileData, the text written to the file below.
      .Result_Insert(My.Resources.FILE_TITLE_OPERATOR_NAME + "," + CboOperatorName.Text)
      .Result_Insert(My.Resources.TITLE_CALIB_DATE + "," + DateTimePicker.Text)
      .FileData_Insert(My.Resources.FILE_TITLE_OPERATOR_NAME + ",""" + CboOperatorName.Text + """")
      .FileData_Insert(My.Resources.TITLE_CALIB_DATE + "," + DateTimePicker.Text)
    End With

    ' Channel numbers are not zero-padded, e.g. channel 3 gives "AwCal_<14-digit
    ' timestamp>_No3.csv" and channel 12 gives "_No12".
    title = String.Format("AwCal_{0}_No{1}", Now.ToString("yyyyMMddHHmmss"), ch.ToString) + ".csv"

    With DlgFileSave
      ' Save check by Overwrite message  
      .AddExtension = True
      .Filter = My.Resources.CSV_FILE_FILTER
      ' filter select  default
      .FilterIndex = 1
      ' Directory  Setup
      .InitialDirectory = "C:\AW_Multi\Data"
      ' Comment Default 
      .FileName = title
      ' Title 
      .Title = My.Resources.CSV_FILE_SAVE_TITLE

      ' Display Dialog 
      Select Case .ShowDialog()
        ' The success message appears only after the writer has closed; any exception disposes the
        ' writer and shows the file-save error instead.
        Case DialogResult.OK
          Dim sw As IO.StreamWriter = Nothing
          Try
            ' The append flag is False, so choosing an existing file replaces it. Text is written
            ' as Shift-JIS.
            sw = My.Computer.FileSystem.OpenTextFileWriter(DlgFileSave.FileName, False, GetEncoding("Shift-JIS"))
            sw.Write(MltMeasure(ch).FileSaveData)
            sw.Close()
            Call DispMessage_Finish_CalData_FileSave()
          Catch ex As Exception
            If sw IsNot Nothing Then sw.Dispose()
            Call DispMessage_Error_FileSave()
          End Try

        ' Cancel shows its own message; no other dialog result is handled.
        Case DialogResult.Cancel
          Call DispMessage_Cancel_FileSave()

      End Select
    End With

  End Sub

End Class
