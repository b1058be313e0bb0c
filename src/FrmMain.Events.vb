' Main measurement window logic: it picks the UI language, connects to the device, fills the
' screen from saved settings and the device's reply, and then hands communication to a background
' task. The task is steered only through shared request flags such as
' MeasureCondition_SendRequest, AllStart_SendRequest and CommLoop, which the button handlers set.
' The flag FormLoad ties loading, showing and closing together, so a start-up failure closes the
' window without the exit prompt. Every dialog handler follows the same order: confirm if cells
' are connected, cancel measurement, pause TmrTick, show and dispose the dialog, then restart
' TmrTick.
Imports System.Management
Imports System.IO
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "コントロール"
#End Region

#Region "変数定義"
    'ファイル
    Dim FileWriter(16) As StreamWriter
    ''' <summary>
    ''' Each per-channel array has upper bound 16, so it holds 17 elements (0 to 16), matching the
    ''' 1-based channel loops in this file.
    ''' </summary>
    Dim Finish_CellAw(16) As Single
    Dim Finish_CellTemp(16) As Single
    Dim Led_ErrorStatus(16) As Boolean

#End Region


    ''' <summary>
    ''' The culture is set before InitializeComponent, so it is already in effect while the controls
    ''' are built.
    ''' </summary>
    Public Sub New()
        ' On a matching system the saved language is restored and both languages stay selectable;
        ' on any other system English is forced and saved back to the registry.
        If CheckOSVersion_Japanese() = True Then
            Reg_Load_Language()
            My.Application.ChangeUICulture(SetData.Language)
            My.Application.ChangeCulture(SetData.Language)
            SetData.EnglishOnly = False
        Else
            SetData.Language = "en-US"
            Reg_Save_Language()
            My.Application.ChangeUICulture(SetData.Language)
            My.Application.ChangeCulture(SetData.Language)
            SetData.EnglishOnly = True
        End If
        InitializeComponent()
    End Sub

#Region "OS判定(日本語か否か)"
    ''' <summary>
    ''' Queries WMI for the operating system and returns True only if some instance reports an
    ''' OSLanguage equal to the fixed code; an empty collection gives False.
    ''' </summary>
    Private Function CheckOSVersion_Japanese() As Boolean
        Dim flag As Boolean = False
        Dim moc1 As New ManagementClass("Win32_OperatingSystem")
        Dim mocs As ManagementObjectCollection = moc1.GetInstances()
        For Each mo As ManagementObject In mocs
            If mo("OSLanguage") = "1041" Then
                flag = True
                Exit For
            End If
        Next mo
        mocs.Dispose()
        moc1.Dispose()
        Return flag
    End Function
#End Region

#Region "FrmMain ロード時処理"
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim I As Integer
        Dim strVersion As String

        Call Load_Registry()
        Call SetLanguage()

        ' Kept False until loading finishes, so a close during load skips the exit confirmation
        ' and shutdown in FrmMain_Closing.
        FormLoad = False

        'アセンブリのバージョン情報を取得
        strVersion = Get_VersionString()

        '表題に自動取得したバージョンをセット
        Me.Text = String.Format("{0} {1}", My.Resources.APP_TITLE, strVersion)

        ' Creates the data folder at start-up if it is not already there.
        If Directory.Exists("C:\AW_Multi\Data") = False Then MkDir("C:\AW_Multi\Data")

        '計測データバッファクリア
        For I = 1 To MAX_CH
            ' ReDim with an upper bound makes SEC_OF_DAY+1 measurement slots and 1801 judge slots
            ' per channel, and it discards any old data.
            ReDim CellStatus(I).MeasureData(SEC_OF_DAY)
            ReDim CellStatus(I).JudgeData(1800)
            Disp_Bar(I)
        Next

        'グラフ初期化
        Call Graph_Init()

        ' The maker setup button is shown only when the stored password equals the fixed string.
        If SystemPassword = "sst" Then
            BtnMakerSetup.Visible = True
        Else
            BtnMakerSetup.Visible = False
        End If

        'メインの計測中、グラフ用のフラグは全てFALSE
        MeasureFlag = False

        'Tickタイマースタート
        TmrTick.Start()

        FormLoad = True

    End Sub
#End Region

#Region "FrmMain 表示時処理"
    Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim I As Integer
        Dim strVersion As String

        ' A failed device check or info read sets FormLoad to False before Close, so
        ' FrmMain_Closing neither asks for confirmation nor closes the USB device.
        If Comm_DeviceCheck() <> 0 Then
            FormLoad = False
            Me.Close()
            Exit Sub
        End If

        If Get_DeviceInfo() <> 0 Then
            FormLoad = False
            Me.Close()
            Exit Sub
        End If

        'アセンブリのバージョン情報を取得
        strVersion = Get_VersionString()

        '表題にバージョンとデバイスのバージョンをセット
        Me.Text = String.Format("{0} {1} [Device Version：{2}]", My.Resources.APP_TITLE, strVersion, DeviceInfo.Version)

        Call Disp_MeasureCondition()

        'ファイル設定表示
        With FileSetting
            TxtUserFileNameAll.Text = .UserText_All
            ChkAddNo.Checked = .AddNo
            ChkAddDateTime.Checked = .AddDateTime
            ' The saved index selects whether the date and time go before or after the name.
            CboDateTimeBeforeAfter.SelectedIndex = .DateTimeBeforeAfter
            For I = 1 To MAX_CH
                ChkAddUserText(I).Checked = .AddUserText(I)
                TxtUserFileName(I).Enabled = ChkAddUserText(I).Checked
                TxtUserFileName(I).Text = .UserText(I)
                ' Rebuilds the sample file name for this channel after its options are loaded.
                Make_FileNameSample(I)
                ChkBulkSave(I).Checked = .BulkSaveFlag(I)
            Next
            TxtBulkSaveFileName.Text = .BulkSaveFileName
        End With

        CboDispGraphCh.SelectedIndex = 0
        CboAwAxis.SelectedIndex = SetData.GraphAwAxisMinimumSelect

        QuickAgingTime = SetData.QuickModeAgingTime

        '通信タスク開始
        MeasureCondition_SendRequest = True
        CommLoop = True
        MyCommTask = New Task(AddressOf CommTask)
        MyCommTask.Start()
    End Sub
#End Region

#Region "FrmMain 終了時処理"
    Private Sub FrmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If FormLoad = True Then
            ' After a communication error the app only shows the error and closes the device; no
            ' confirmation is asked and file settings are not saved.
            If CommErrorFlag = False Then
                If DispMessage_Query_ApplicationExit() = MsgBoxResult.Yes Then
                    CommLoop = False
                    ' Spins until the communication task leaves the Running state after CommLoop
                    ' is cleared, so the USB device is not closed while the task still uses it.
                    Do While MyCommTask.Status = TaskStatus.Running
                    Loop
                    UsbModule.Usb_DeviceClose()
                    Reg_Save_FileSetting()
                Else
                    ' Answering No cancels the close and leaves the task running.
                    e.Cancel = True
                End If
            Else
                DispMessage_Error_CommIo()
                UsbModule.Usb_DeviceClose()
            End If
        End If
    End Sub
#End Region

#Region "言語設定表示"
    Private Sub SetLanguage()
        If SetData.EnglishOnly = True Then
            MnuLanguage.Enabled = False
        Else
            MnuLanguage.Enabled = True
        End If

        ' Any language other than the two listed leaves both menu checks unchanged.
        Select Case SetData.Language
            Case "ja-JP"
                MnuLanguage_English.Checked = False
                MnuLanguage_Japanese.Checked = True
            Case "en-US"
                MnuLanguage_Japanese.Checked = False
                MnuLanguage_English.Checked = True
        End Select
    End Sub
#End Region

#Region "バージョン文字列取得"
    Private Function Get_VersionString() As String
        Dim ver As System.Version = My.Application.Info.Version
        Dim intMajor As Integer = ver.Major
        Dim intMinor As Integer = ver.Minor
        Dim intBuild As Integer = ver.Build
        Dim strVersion As String

        ' Example: version 1.2.0 gives "Ver 1.02" and 1.2.3 gives "Ver 1.02.3"; the minor number
        ' is always padded to two digits.
        If intBuild = 0 Then
            strVersion = String.Format("Ver {0}.{1}", intMajor.ToString(), intMinor.ToString("00"))
        Else
            strVersion = String.Format("Ver {0}.{1}.{2}", intMajor.ToString(), intMinor.ToString("00"), intBuild.ToString())
        End If

        Return strVersion
    End Function
#End Region

#Region "計測条件表示"
    Private Sub Disp_MeasureCondition()
        Dim strToolTip As String
        Dim I As Integer

        ' StartMode 0 means each channel starts on its own, with calibration allowed; any other
        ' value enables the all-channel start group and disables calibration.
        If SetData.StartMode = 0 Then
            LblStartMode.Text = My.Resources.START_MODE_CH
            GrpAllStart.Enabled = False
            BtnCal.Enabled = True
        Else
            LblStartMode.Text = My.Resources.START_MODE_ALL
            GrpAllStart.Enabled = True
            BtnCal.Enabled = False
        End If

        LblUseCh.Text = String.Format("{0}CH", DeviceInfo.UseCH)

        CboDispGraphCh.Items.Clear()
        ' Only the channels the device reports are shown and offered in the graph list; for
        ' example, UseCH 8 shows channels 1 to 8 and hides 9 to MAX_CH.
        For I = 1 To DeviceInfo.UseCH
            GrpNo(I).Visible = True
            CboDispGraphCh.Items.Add(String.Format("No.{0}", I.ToString()))
            GrpFileSetting(I).Visible = True
        Next
        For I = DeviceInfo.UseCH + 1 To MAX_CH
            GrpNo(I).Visible = False
            GrpFileSetting(I).Visible = False
        Next

        Select Case SetData.MeasureFinishSoundTypeSelect
            Case 0
                LblSoundCondition.Text = My.Resources.SOUND_CONDITION_CH
            Case 1
                LblSoundCondition.Text = My.Resources.SOUND_CONDITION_ALL
            Case 2
                LblSoundCondition.Text = My.Resources.SOUND_CONDITION_NONE
        End Select

        ' Setting the index after the list is rebuilt raises the change event, so one graph series
        ' is selected again.
        CboDispGraphCh.SelectedIndex = 0

        ' Tooltips are built for all MAX_CH channels, hidden ones included.
        For I = 1 To MAX_CH
            If SetData.MeasureMode(I) = 0 Then
                GrpNo(I).Text = String.Format("No.{0}【Q】", I.ToString())
                ' With QuickModeTimeSelect at 0 the tooltip shows fixed times of 1 and 5 instead
                ' of the saved quick-mode values, and no log interval.
                If MakerSetData.QuickModeTimeSelect = 0 Then
                    strToolTip = String.Format(My.Resources.TOOLTIP_MSG_AGING_TIME, (1).ToString()) & vbCrLf & _
                                 String.Format(My.Resources.TOOLTIP_MSG_MEASURE_TIME, (5).ToString())
                Else
                    strToolTip = String.Format(My.Resources.TOOLTIP_MSG_AGING_TIME, SetData.QuickModeAgingTime.ToString()) & vbCrLf & _
                                 String.Format(My.Resources.TOOLTIP_MSG_MEASURE_TIME, SetData.QuickModeMeasureTime.ToString()) & vbCrLf & _
                                 String.Format(My.Resources.TOOLTIP_MSG_LOGINTERVAL_TIME, SetData.QuickModeLogIntervalTime.ToString())
                End If
                ToolTip1.SetToolTip(GrpNo(I), strToolTip)
            Else
                GrpNo(I).Text = String.Format("No.{0}【S】", I.ToString())
                ' The judge range is shown to four decimals, for example 0.005 as "0.0050".
                strToolTip = String.Format(My.Resources.TOOLTIP_MSG_STABILITY_TIME, SetData.JudgeTime(I).ToString()) & vbCrLf & _
                             String.Format(My.Resources.TOOLTIP_MSG_TOLERANCE_AW, SetData.JudgeRange(I).ToString("0.0000")) & vbCrLf & _
                             String.Format(My.Resources.TOOLTIP_MSG_LOGINTERVAL_TIME, SetData.LogInterval(I).ToString())
                ToolTip1.SetToolTip(GrpNo(I), strToolTip)
            End If
        Next
    End Sub
#End Region

#Region "グラフ表示CH切替"
    Private Sub CboDispGraphCh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDispGraphCh.SelectedIndexChanged
        Dim I As Integer
        ' Hides all 16 series and then shows only the chosen one; list index 0 ("No.1") maps to
        ' series 0.
        For I = 0 To 15
            Chart1.Series(I).Enabled = False
        Next
        Chart1.Series(CboDispGraphCh.SelectedIndex).Enabled = True
    End Sub
#End Region

#Region "グラフAw軸切替"
    Private Sub CboAwAxis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboAwAxis.SelectedIndexChanged
        Dim dblMinimum As Double = 0
        Dim dblMajorInterval As Double
        Dim dblMinorInterval As Double = 0
        Dim dblLabelInterval As Double = 0

        ' An index outside 0 to 3 leaves the minimum at 0 and the minor and label intervals at 0.
        Select Case CboAwAxis.SelectedIndex
            Case 0
                dblMinimum = 0
                dblMinorInterval = 0.1
                dblLabelInterval = 0.1
            Case 1
                dblMinimum = 0.2
                dblMinorInterval = 0.1
                dblLabelInterval = 0.1
            Case 2
                dblMinimum = 0.4
                dblMinorInterval = 0.05
                dblLabelInterval = 0.05
            Case 3
                dblMinimum = 0.6
                dblMinorInterval = 0.05
                dblLabelInterval = 0.05
        End Select

        ' The major step spans from the minimum up to 1; for example, index 2 gives minimum 0.4
        ' and a step of 0.6, so major lines fall at 0.4 and 1.0.
        dblMajorInterval = 1 - dblMinimum

        With Chart1.ChartAreas(0).AxisY
            .Minimum = dblMinimum
            .MajorGrid.Interval = dblMajorInterval
            .MinorGrid.Interval = dblMinorInterval
            .LabelStyle.Interval = dblLabelInterval
        End With

        SetData.GraphAwAxisMinimumSelect = CboAwAxis.SelectedIndex
        ' The choice is saved at once, so FrmMain_Shown restores it next time.
        Reg_Save_GraphAwAxisMinimumSelect()
    End Sub
#End Region

#Region "デバイス情報取得"
    Private Function Get_DeviceInfo() As Integer
        Dim ret As ModConst.EnumCOMM_RESPONSE
        Dim strRecv As String
        Dim strData() As String
        Dim intResult As Integer = 0

        ' Repeats the device info request until a reply parses; only timeouts add to RetryCount
        ' and give up at 3, while other nonzero responses retry without counting.
        Do
            Application.DoEvents()
            strRecv = ""
            ret = Comm_RID(strRecv)
            If ret = ModConst.EnumCOMM_RESPONSE.COMM_RES_TIMEOUT Then
                RetryCount += 1
                If RetryCount >= 3 Then
                    DispMessage_Error_NoResponse()
                    intResult = 1
                    Exit Do
                End If
            ElseIf ret = 0 Then
                strData = strRecv.Split(","c)
                ' A valid reply has exactly 8 comma-separated fields (UBound 7), the last starting
                ' with "AWMT".
                If UBound(strData, 1) = 7 Then
                    If strData(7).StartsWith("AWMT", StringComparison.Ordinal) Then
                        ' The result is the second character of the first field, so a nonzero
                        ' digit there also makes FrmMain_Shown close the window.
                        intResult = CInt(strData(0).Substring(1, 1))
                        With DeviceInfo
                            .Version = "V" & strData(1)
                            .StartMode = CInt(strData(2))
                            .MeasureMode = CInt(strData(3))
                            .JudgeTime = CInt(strData(4))
                            .JudgeRange = CInt(strData(5))
                            .UseCH = CInt(strData(6))
                            ' Stored as an offset from 4 channels; for example, UseCH 8 gives 4.
                            .UseCH_Select = .UseCH - 4
                        End With
                    Else
                        DispMessage_Error_Info()
                        ret = ModConst.EnumCOMM_RESPONSE.COMM_RES_ERROR_FORMAT
                        intResult = 1
                        Exit Do
                    End If
                Else
                    DispMessage_Error_Info()
                    intResult = 1
                    Exit Do
                End If
            End If
        Loop While ret <> 0

        Return intResult
    End Function
#End Region

#Region "計測条件設定ボタン処理"
    Private Sub BtnMeasureConditionSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMeasureConditionSet.Click
        Dim msgret

        ' The confirmation is asked only while cells are connected; answering No leaves
        ' measurement untouched.
        If mCellConnectCount > 0 Then
            msgret = DispMessage_Query_CellReset()
            If msgret = MsgBoxResult.No Then Exit Sub
        End If

        '計測中止(内部フラグをFALSE)
        Call AllCell_MeasureCancel()

        ' The tick timer is paused while the modal dialog is open, so periodic updates do not run
        ' against changing settings.
        TmrTick.Stop()

        FrmMeasureCondition.ShowDialog()

        If FrmMeasureCondition.DialogResult = Windows.Forms.DialogResult.OK Then
            MeasureCondition_SendRequest = True
            ' Blocks the UI thread until the request flag is cleared after the new conditions are
            ' sent; MeasureCondition_CommResult then holds the outcome, where 0 means success.
            Do While MeasureCondition_SendRequest = True
            Loop
            If MeasureCondition_CommResult = 0 Then
                Call DispMessage_Finish_MeasureConditionSet(1)
            Else
                Call DispMessage_Finish_MeasureConditionSet(0)
            End If
        Else
            ' A cancelled dialog still sends a stop-all request, because measurement was already
            ' cancelled above.
            CellAllStop_SendRequest = True
        End If

        ' Disposing the default instance means the next use gets a fresh form.
        FrmMeasureCondition.Dispose()

        TmrTick.Start()

        ' Refreshes labels, channel visibility and tooltips from the possibly changed settings.
        Call Disp_MeasureCondition()

    End Sub

#End Region

#Region "全CH計測開始ボタン処理"
    Private Sub BtnAllStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllStart.Click
        'メインの計測中、グラフ用のフラグをTRUEにする
        MeasureFlag = True
        AllStart_SendRequest = True
        BtnAllStart.Enabled = False
        BtnAllStop.Enabled = True
        ' Clears the graph so the new run starts from an empty plot.
        Graph_DataClear()
    End Sub
#End Region

#Region "全CH計測停止ボタン処理"
    Private Sub BtnAllStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllStop.Click

        'メインの計測中、グラフ用のフラグをFALSEにする
        MeasureFlag = False

        AllStop_SendRequest = True

        ' Only the stop button is disabled here; the start button is not re-enabled in this
        ' handler.
        BtnAllStop.Enabled = False

    End Sub
#End Region

#Region "計測ブザーOFFボタン処理"
    Private Sub BtnSoundStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoundStop.Click
        Dim I As Integer
        For I = 1 To MAX_CH
            ' Every channel's buzzer flag is cleared before the sound stops.
            CellStatus(I).BuzzerFlag = False
        Next
        Sound_Stop()
        BtnSoundStop.Enabled = False
    End Sub
#End Region

#Region "校正メニュー表示"
    Private Sub BtnCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCal.Click
        Dim pos As Point = Windows.Forms.Cursor.Position
        ' Opens the calibration menu at the mouse position in screen coordinates.
        PopupMenu_Cal.Show(pos)
    End Sub
#End Region

#Region "メーカー設定画面表示処理"
    ''' <summary>
    ''' Follows the same confirm, cancel and pause pattern as the condition dialog, without sending
    ''' anything afterwards.
    ''' </summary>
    Private Sub BtnMakerSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMakerSetup.Click
        Dim msgret
        If mCellConnectCount > 0 Then
            msgret = DispMessage_Query_CellReset()
            If msgret = MsgBoxResult.No Then Exit Sub
        End If

        '計測中止(内部フラグをFALSE)
        Call AllCell_MeasureCancel()

        TmrTick.Stop()
        FrmMakerSetup.ShowDialog()
        FrmMakerSetup.Dispose()
        TmrTick.Start()
    End Sub
#End Region

#Region "校正ボタン処理"
    Private Sub ToolStripMenuItem_AwCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AwCal.Click
        Dim msgret
        If mCellConnectCount > 0 Then
            msgret = DispMessage_Query_CellReset()
            If msgret = MsgBoxResult.No Then Exit Sub
        End If

        '計測中止(内部フラグをFALSE)
        Call AllCell_MeasureCancel()

        TmrTick.Stop()
        FrmCalAw_Multi.ShowDialog()
        FrmCalAw_Multi.Dispose()
        ' The dialog tracked the connections itself; a cell still plugged in is taken as newly
        ' connected, so it gets a new log file.
        For ch As Integer = 1 To MAX_CH
            CellStatus(ch).PrevConnect = False
        Next
        ' The calibration may change settings, so the condition display is rebuilt before the
        ' timer restarts.
        Call Disp_MeasureCondition()
        TmrTick.Start()
    End Sub

    Private Sub ToolStripMenuItem_ResponseTimeCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_ResponseTimeCal.Click
        Dim msgret
        If mCellConnectCount > 0 Then
            msgret = DispMessage_Query_CellReset()
            If msgret = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        '計測中止(内部フラグをFALSE)
        Call AllCell_MeasureCancel()

        TmrTick.Stop()
        FrmResponseTime_Multi.ShowDialog()
        FrmResponseTime_Multi.Dispose()
        ' Same reset as after the Aw calibration, but the condition display is not rebuilt here.
        For ch As Integer = 1 To MAX_CH
            CellStatus(ch).PrevConnect = False
        Next
        TmrTick.Start()
    End Sub
#End Region

#Region "Cell管理画面表示処理"
    Private Sub BtnCellManage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCellManage.Click
        Dim msgret
        If mCellConnectCount > 0 Then
            msgret = DispMessage_Query_CellReset()
            If msgret = MsgBoxResult.No Then Exit Sub
        End If

        '計測中止(内部フラグをFALSE)
        Call AllCell_MeasureCancel()

        TmrTick.Stop()
        FrmCellManage.ShowDialog()
        FrmCellManage.Dispose()
        TmrTick.Start()
    End Sub
#End Region

#Region "グラフ表示/ファイル名設定"
    Private Sub BtnDispGraphChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDispGraphChange.Click
        ' Toggles between the graph and file-setting panels so exactly one of them is visible.
        If PnlGraph.Visible = True Then
            PnlGraph.Visible = False
            PnlFileSetting.Visible = True
        Else
            PnlFileSetting.Visible = False
            PnlGraph.Visible = True
        End If
    End Sub
#End Region

#Region "アプリケーション終了ボタン処理"
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        ' Goes through FrmMain_Closing, so the exit confirmation and shutdown steps still apply.
        Me.Close()
    End Sub
#End Region

End Class
