' A dialog for editing measurement conditions: the start mode, the finish sound, the number of
' display digits, the quick-mode times, and each channel's measure mode, judge time, judge range
' and log interval. Shown copies values from the shared SetData into the controls, and BtnSet
' copies them back and calls the Reg_Save_ routines. Channel controls are found by name at run
' time through helper functions that turn a row index into a two-digit suffix and search inside
' the matching GrpNo group box. Row 0 is a template row that BtnAllSet copies to rows 1 through
' MAX_CH. The radio handlers enable a row's judge and log inputs for stability mode and disable
' them for quick mode.
Imports System.IO

Partial Public Class FrmMeasureCondition
    Inherits System.Windows.Forms.Form

    Private Sub FrmMeasureCondition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Forms with 8 or fewer channels use the short layout, and any larger channel count gets
        ' the taller one.
        If DeviceInfo.UseCH <= 8 Then
            Height = 454
        Else
            Height = 754
        End If

    End Sub

    Private Sub FrmMeasureCondition_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim I As Integer

        ' Each stored value must be a valid index for its ComboBox, because an out-of-range
        ' SelectedIndex throws ArgumentOutOfRangeException.
        CboStartMode.SelectedIndex = SetData.StartMode

        LblMeasureFinishSoundFileName.Text = Path.GetFileName(SetData.MeasureFinishSoundFile)
        CboMeasureFinishSoundTypeSelect.SelectedIndex = SetData.MeasureFinishSoundTypeSelect

        ' A mode of 0 selects quick, and any other value selects stability. Row 0 is the template
        ' row that All Set copies from.
        If SetData.MeasureMode(0) = 0 Then
            OptQuick(0).Checked = True
        Else
            OptStability(0).Checked = True
        End If

        ' Assigning NumericUpDown.Value outside the control's Minimum and Maximum throws, so
        ' stored settings must stay within the designer ranges.
        UdJudgeTime(0).Value = SetData.JudgeTime(0)
        UdJudgeRange(0).Value = CDec(SetData.JudgeRange(0))
        UdLogInterval(0).Value = SetData.LogInterval(0)

        If SetData.AwDispDigit = 0 Then
            Opt2Digit.Checked = True
        Else
            Opt3Digit.Checked = True
        End If

        ' When QuickModeTimeSelect is 1, the quick-time group is shown and loaded from SetData.
        ' Otherwise the group is hidden and the aging and measure times are forced to 1 and 5.
        ' These defaults matter because BtnSet copies UdQuickModeAgingTime into
        ' Comm.QuickAgingTime even while the group is hidden.
        If MakerSetData.QuickModeTimeSelect = 1 Then
            GrpQuickModeTimeSet.Visible = True

            UdQuickModeAgingTime.Value = SetData.QuickModeAgingTime
            UdQuickModeMeasureTime.Value = SetData.QuickModeMeasureTime
            UdQuickModeLogIntervalTime.Value = SetData.QuickModeLogIntervalTime

        Else
            GrpQuickModeTimeSet.Visible = False

            UdQuickModeAgingTime.Value = 1
            UdQuickModeMeasureTime.Value = 5
            UdQuickModeLogIntervalTime.Value = CDec(SetData.QuickModeLogIntervalTime)
        End If

        ' Every row up to MAX_CH is loaded, including hidden channels, because BtnSet writes all
        ' rows back. Loading them here keeps the stored values of unused channels unchanged across
        ' a save.
        For I = 1 To MAX_CH Step 1
            If SetData.MeasureMode(I) = 0 Then
                OptQuick(I).Checked = True
            Else
                OptStability(I).Checked = True
            End If

            UdJudgeTime(I).Value = SetData.JudgeTime(I)
            UdJudgeRange(I).Value = CDec(SetData.JudgeRange(I))
            UdLogInterval(I).Value = SetData.LogInterval(I)
        Next

        ' Rows 1 to UseCH are shown and the rest are hidden. For example, UseCH 4 shows GrpNo01 to
        ' GrpNo04. If UseCH is MAX_CH or more, the hiding loop does not run.
        For I = 1 To DeviceInfo.UseCH Step 1
            GrpNo(I).Visible = True
        Next

        For I = DeviceInfo.UseCH + 1 To MAX_CH Step 1
            GrpNo(I).Visible = False
        Next

    End Sub

    Private Sub BtnRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRef.Click

        With DlgSoundFileOpen
            ' Only .wav files are offered, and the dialog opens in the folder of the currently
            ' stored sound file.
            .InitialDirectory = System.IO.Path.GetDirectoryName(SetData.MeasureFinishSoundFile)
            .Filter = "waveファイル|*.wav"
            .FilterIndex = 0
            .Multiselect = False

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The chosen path goes into SetData at once, not when Set is pressed, so Cancel
                ' does not undo a new sound file.
                SetData.MeasureFinishSoundFile = .FileName
                LblMeasureFinishSoundFileName.Text = Path.GetFileName(SetData.MeasureFinishSoundFile)
                ' Black clears the red colour that BtnSoundStart sets when the file is missing.
                LblMeasureFinishSoundFileName.ForeColor = System.Drawing.Color.Black

            End If
        End With

    End Sub

    Private Sub BtnSoundStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoundStart.Click

        ' A missing file only turns the label red. Playback is still requested below.
        If System.IO.File.Exists(SetData.MeasureFinishSoundFile) = False Then
            LblMeasureFinishSoundFileName.ForeColor = System.Drawing.Color.Red
        End If

        SoundPlayFlag = False
        Sound_Play(AudioPlayMode.Background)

    End Sub

    Private Sub BtnAllSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllSet.Click

        Dim I As Integer

        ' Row 0 is copied into every row up to MAX_CH, hidden channels included. Setting Checked
        ' raises each row's CheckedChanged handler, which updates that row's enabled state to
        ' match.
        For I = 1 To MAX_CH Step 1
            OptStability(I).Checked = OptStability(0).Checked
            OptQuick(I).Checked = OptQuick(0).Checked
            UdJudgeTime(I).Value = UdJudgeTime(0).Value
            UdJudgeRange(I).Value = UdJudgeRange(0).Value
            UdLogInterval(I).Value = UdLogInterval(0).Value
        Next

    End Sub

    Private Sub BtnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSet.Click

        Dim I As Integer

        ' The sound, digit and quick-time settings are saved before the confirmation query, so
        ' they are kept even if the user answers No.
        SetData.MeasureFinishSoundTypeSelect = CboMeasureFinishSoundTypeSelect.SelectedIndex
        Reg_Save_MeasureFinishSound()

        If Opt2Digit.Checked = True Then
            SetData.AwDispDigit = 0
        Else
            SetData.AwDispDigit = 1
        End If
        Reg_Save_AwDispDigit()


        ' The quick times are written only while the group is visible. Otherwise SetData keeps its
        ' earlier values and the forced 1 and 5 shown in the hidden controls are not saved.
        If MakerSetData.QuickModeTimeSelect = 1 Then
            SetData.QuickModeAgingTime = CInt(UdQuickModeAgingTime.Value)
            SetData.QuickModeMeasureTime = CInt(UdQuickModeMeasureTime.Value)
            SetData.QuickModeLogIntervalTime = CInt(UdQuickModeLogIntervalTime.Value)
            Reg_Save_QuickModeTimeSet()
        End If

        ' Only a Yes answer commits the channel settings and closes the form. Any other answer
        ' leaves the dialog open with its edits intact.
        If DispMessage_Query_MeasureConditionSet() = MsgBoxResult.Yes Then
            SetData.StartMode = CboStartMode.SelectedIndex

            ' Stability is written as 1 and quick as 0, which mirrors how Shown reads the mode.
            If OptStability(0).Checked = True Then
                SetData.MeasureMode(0) = 1
            Else
                SetData.MeasureMode(0) = 0
            End If
            SetData.JudgeTime(0) = CInt(UdJudgeTime(0).Value)
            SetData.JudgeRange(0) = CSng(UdJudgeRange(0).Value)
            SetData.LogInterval(0) = CInt(UdLogInterval(0).Value)

            ' This value comes from the control even when the group is hidden, so in that case it
            ' is the forced 1 set in Shown.
            Comm.QuickAgingTime = CInt(UdQuickModeAgingTime.Value)

            ' All MAX_CH rows are written, hidden ones too, using the values Shown loaded into
            ' them.
            For I = 1 To MAX_CH Step 1
                If OptStability(I).Checked = True Then
                    SetData.MeasureMode(I) = 1
                Else
                    SetData.MeasureMode(I) = 0
                End If
                SetData.JudgeTime(I) = CInt(UdJudgeTime(I).Value)
                SetData.JudgeRange(I) = CSng(UdJudgeRange(I).Value)
                SetData.LogInterval(I) = CInt(UdLogInterval(I).Value)
            Next

            ' The saves run only after every field is updated. DialogResult OK lets the caller
            ' tell a committed close from a cancel.
            Reg_Save_StartMode()
            Reg_Save_Setup()

            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click

        ' Cancel discards the channel edits. Settings already saved by BtnSet before a No answer,
        ' and any sound file picked with Ref, stay in effect.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' Row 0 has its own handlers because its radios are not in the Handles lists of the indexed
    ''' handlers. Each handler acts only when its own button becomes checked. The unchecked event
    ''' from the partner button is ignored, since the partner's handler applies the opposite state.
    ''' </summary>
    Private Sub OptStability_00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptStability_00.CheckedChanged

        If OptStability(0).Checked = True Then
            LblJudgeTimeTitle(0).Enabled = True
            LblJudgeTimeUnit(0).Enabled = True
            LblJudgeRangeTitle(0).Enabled = True
            LblLogIntervalTitle(0).Enabled = True
            LblLogIntervalUnit(0).Enabled = True

            UdJudgeTime(0).Enabled = True
            UdJudgeRange(0).Enabled = True
            UdLogInterval(0).Enabled = True
        End If

    End Sub

    Private Sub OptQuick_00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptQuick_00.CheckedChanged

        If OptQuick(0).Checked = True Then
            LblJudgeTimeTitle(0).Enabled = False
            LblJudgeTimeUnit(0).Enabled = False
            LblJudgeRangeTitle(0).Enabled = False
            LblLogIntervalTitle(0).Enabled = False
            LblLogIntervalUnit(0).Enabled = False

            UdJudgeTime(0).Enabled = False
            UdJudgeRange(0).Enabled = False
            UdLogInterval(0).Enabled = False
        End If

    End Sub

    Private Sub OptStability_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles OptStability_01.CheckedChanged, OptStability_02.CheckedChanged, OptStability_03.CheckedChanged, _
        OptStability_04.CheckedChanged, OptStability_08.CheckedChanged, OptStability_07.CheckedChanged, _
        OptStability_06.CheckedChanged, OptStability_05.CheckedChanged, OptStability_16.CheckedChanged, OptStability_15.CheckedChanged, _
        OptStability_14.CheckedChanged, OptStability_13.CheckedChanged, OptStability_12.CheckedChanged, _
        OptStability_11.CheckedChanged, OptStability_10.CheckedChanged, OptStability_09.CheckedChanged

        Dim Index As Integer

        ' The row number comes from the radio's Tag. It must match the two-digit suffix in the
        ' control's name, or the wrong row is enabled.
        Index = CInt(CType(sender, RadioButton).Tag)

        If OptStability(Index).Checked = True Then
            LblJudgeTimeTitle(Index).Enabled = True
            LblJudgeTimeUnit(Index).Enabled = True
            LblJudgeRangeTitle(Index).Enabled = True
            LblLogIntervalTitle(Index).Enabled = True
            LblLogIntervalUnit(Index).Enabled = True

            UdJudgeTime(Index).Enabled = True
            UdJudgeRange(Index).Enabled = True
            UdLogInterval(Index).Enabled = True
        End If

    End Sub

    Private Sub OptQuick_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles OptQuick_01.CheckedChanged, OptQuick_02.CheckedChanged, OptQuick_03.CheckedChanged, OptQuick_04.CheckedChanged, _
        OptQuick_08.CheckedChanged, OptQuick_07.CheckedChanged, OptQuick_06.CheckedChanged, OptQuick_05.CheckedChanged, _
        OptQuick_16.CheckedChanged, OptQuick_15.CheckedChanged, OptQuick_14.CheckedChanged, OptQuick_13.CheckedChanged, _
        OptQuick_12.CheckedChanged, OptQuick_11.CheckedChanged, OptQuick_10.CheckedChanged, OptQuick_09.CheckedChanged

        Dim Index As Integer

        ' Works like the stability handler but disables the row's inputs. Disabled inputs keep
        ' their values, and BtnSet still saves them.
        Index = CInt(CType(sender, RadioButton).Tag)

        If OptQuick(Index).Checked = True Then
            LblJudgeTimeTitle(Index).Enabled = False
            LblJudgeTimeUnit(Index).Enabled = False
            LblJudgeRangeTitle(Index).Enabled = False
            LblLogIntervalTitle(Index).Enabled = False
            LblLogIntervalUnit(Index).Enabled = False

            UdJudgeTime(Index).Enabled = False
            UdJudgeRange(Index).Enabled = False
            UdLogInterval(Index).Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Builds a name such as GrpNo03 for index 3 and searches only the form's direct children. If
    ''' no control has that name, Controls.Item returns Nothing, and every row helper that calls
    ''' this then fails.
    ''' </summary>
    Private Function GrpNo(ByVal Index As Integer) As GroupBox

        Dim ObjCtrlName As String
        ObjCtrlName = String.Format("GrpNo{0}", Index.ToString("00"))
        Return CType(Me.Controls.Item(ObjCtrlName), GroupBox)

    End Function

    ''' <summary>
    ''' Row controls use an underscore before the suffix, for example OptStability_03. They must be
    ''' direct children of their row's GrpNo box, because only that box is searched.
    ''' </summary>
    Private Function OptStability(ByVal Index As Integer) As RadioButton

        Dim ObjCtlName As String
        ObjCtlName = String.Format("OptStability_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), RadioButton)

    End Function

    Private Function OptQuick(ByVal Index As Integer) As RadioButton

        Dim ObjCtlName As String
        ObjCtlName = String.Format("OptQuick_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), RadioButton)

    End Function

    Private Function LblJudgeTimeTitle(ByVal Index As Integer) As Label

        Dim ObjCtlName As String
        ObjCtlName = String.Format("LblJudgeTimeTitle_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), Label)

    End Function

    ''' <summary>
    ''' The NumericUpDown lookups follow the same pattern. Their values are Decimal, which is why
    ''' callers convert them with CInt or CSng.
    ''' </summary>
    Private Function UdJudgeTime(ByVal Index As Integer) As NumericUpDown

        Dim ObjCtlName As String
        ObjCtlName = String.Format("UdJudgeTime_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), NumericUpDown)

    End Function

    Private Function LblJudgeTimeUnit(ByVal Index As Integer) As Label

        Dim ObjCtlName As String
        ObjCtlName = String.Format("LblJudgeTimeUnit_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), Label)

    End Function

    Private Function LblJudgeRangeTitle(ByVal Index As Integer) As Label

        Dim ObjCtlName As String
        ObjCtlName = String.Format("LblJudgeRangeTitle_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), Label)

    End Function

    Private Function UdJudgeRange(ByVal Index As Integer) As NumericUpDown

        Dim ObjCtlName As String
        ObjCtlName = String.Format("UdJudgeRange_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), NumericUpDown)

    End Function

    Private Function LblLogIntervalTitle(ByVal Index As Integer) As Label

        Dim ObjCtlName As String
        ObjCtlName = String.Format("LblLogIntervalTitle_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), Label)

    End Function

    Private Function UdLogInterval(ByVal Index As Integer) As NumericUpDown

        Dim ObjCtlName As String
        ObjCtlName = String.Format("UdLogInterval_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), NumericUpDown)

    End Function

    Private Function LblLogIntervalUnit(ByVal Index As Integer) As Label

        Dim ObjCtlName As String
        ObjCtlName = String.Format("LblLogIntervalUnit_{0}", Index.ToString("00"))
        Return CType(GrpNo(Index).Controls.Item(ObjCtlName), Label)

    End Function

End Class
