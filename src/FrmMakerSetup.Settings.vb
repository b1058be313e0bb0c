' A maker setup form that shows stored maker settings in its controls, writes edited values back
' into MakerSetData and persists them through the Reg_Save routines. Load fills the alarm limits,
' quick-mode time choice and cell temperature range. Shown fills the quick and stability
' adjustment grids, rebuilds the channel selectors and asks Comm to switch CalMode to 2, and
' Closing switches it back to 0. The file buttons move cell line types and coefficient arrays
' between dialogs and MakerCellData_FileLoad/FileSave, with Button_Disable and Button_Enable
' around the work.
Partial Public Class FrmMakerSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' myFormLoadFlag is set only after every control has been filled from MakerSetData.
    ''' </summary>
    Private Sub FrmMaker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' NumericUpDown.Value is Decimal, so the stored Single values are converted; a stored
        ' value outside the control's Minimum/Maximum throws ArgumentOutOfRangeException.
        UdCalCoefsAlarm_Min.Value = System.Convert.ToDecimal(MakerSetData.CalCoefsAlarm_Min)
        UdCalCoefsAlarm_Max.Value = System.Convert.ToDecimal(MakerSetData.CalCoefsAlarm_Max)

        ' A stored 0 selects Default and any other value selects Custom, matching the 0/1 written
        ' by BtnQuickModeTimeSelectSet_Click.
        If (MakerSetData.QuickModeTimeSelect = 0) Then
            OptQuickModeTime_Default.Checked = True
        Else
            OptQuickModeTime_Custom.Checked = True
        End If

        UdCellTempMonitor.Value = CDec(MakerSetData.CellTempMonitorRange)

        myFormLoadFlag = True
    End Sub

    ''' <summary>
    ''' Runs after Load; each stored line type is used directly as a combo index, so it must lie
    ''' within that combo's item count.
    ''' </summary>
    Private Sub FrmMakerSetup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim chNo As Integer

        With MakerSetData
            CboAwAdjust_QuickMode_LineType.SelectedIndex = .AwAdjust_QuickMode_LineType
            ' The stored arrays are zero-based and the text box arrays one-based, so channel 0
            ' fills box 1 and channel 5 fills box 6; "0.000" gives three decimals, e.g. 0.5 shows
            ' as "0.500".
            For chNo = 0 To 5
                TxtAwAdjust_QuickMode_Aw(chNo + 1).Text = .AwAdjust_QuickMode_Aw(chNo).ToString("0.000")
                TxtAwAdjust_QuickMode_Adj(chNo + 1).Text = .AwAdjust_QuickMode_Adjust(chNo).ToString("0.000")
            Next

            CboAwAdjust_StabilityMode_LineType.SelectedIndex = .AwAdjust_StabilityMode_LineType
            For chNo = 0 To 5
                TxtAwAdjust_StabilityMode_Aw(chNo + 1).Text = .AwAdjust_StabilityMode_Aw(chNo).ToString("0.000")
                TxtAwAdjust_StabilityMode_Adj(chNo + 1).Text = .AwAdjust_StabilityMode_Adjust(chNo).ToString("0.000")
            Next

            ' Make_CboChSelect fills the selectors before any index is set, since index 0 needs at
            ' least one item; every selection is reset to 0 on each show rather than restored.
            Make_CboChSelect()
            .ChSelect_Quick = 0
            .ChSelect_Stability = 0
            .ChSelect_CellLoad = 0
            .ChSelect_CellSave = 0
            CboChSelect_Quick.SelectedIndex = .ChSelect_Quick
            CboChSelect_Stability.SelectedIndex = .ChSelect_Stability
            CboChSelect_CellLoad.SelectedIndex = .ChSelect_CellLoad
            CboChSelect_CellSave.SelectedIndex = .ChSelect_CellSave
        End With

        'モード設定変更モードへ変更
        Comm.CalMode = 2
        ' The mode is applied by raising CalMode_SendRequest; Closing sends 0 the same way, so
        ' mode 2 lasts while the form is open.
        Comm.CalMode_SendRequest = True
    End Sub

    Private Sub FrmMakerSetup_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' e.Cancel is never set, so the close always proceeds after the mode request.
        Comm.CalMode = 0
        Comm.CalMode_SendRequest = True
    End Sub

    Private Sub FrmMakerSetup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus like Tab, and Shift+Enter moves backward; Handled stops the key going
        ' further.
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(Not e.Shift)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The new limits are saved to storage before MakerSetup_Set_CalCoefsAlarm runs, so they stay
    ''' stored whatever it returns; a return of 0 passes 1 to the message routine, any other value
    ''' passes 0.
    ''' </summary>
    Private Sub BtnCalCoefsAlarmSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalCoefsAlarmSet.Click
        Dim ret As Integer
        Call Button_Disable()
        MakerSetData.CalCoefsAlarm_Min = Convert.ToSingle(UdCalCoefsAlarm_Min.Value)
        MakerSetData.CalCoefsAlarm_Max = Convert.ToSingle(UdCalCoefsAlarm_Max.Value)
        '記録装置に書き込み
        Call Reg_Save_MakerSetup_CalCoefsAlarm()

        If MakerSetup_Set_CalCoefsAlarm() = 0 Then
            ret = 1
            Call DispMessage_Finish_MakerSetup_Set_CalCoefsAlarm(ret)
        Else
            ret = 0
            Call DispMessage_Finish_MakerSetup_Set_CalCoefsAlarm(ret)
        End If
        Call Button_Enable()
    End Sub

    ''' <summary>
    ''' Saves without disabling buttons or showing a message.
    ''' </summary>
    Private Sub BtnCellTempMonitorSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCellTempMonitorSet.Click
        MakerSetData.CellTempMonitorRange = Convert.ToSingle(UdCellTempMonitor.Value)

        '記録装置に書き込み
        Call Reg_Save_MakerSetup_CellTempMonitor()
    End Sub
    Private Sub BtnQuickModeTimeSelectSet_Click(sender As Object, e As EventArgs) Handles BtnQuickModeTimeSelectSet.Click

        If (OptQuickModeTime_Default.Checked = True) Then
            MakerSetData.QuickModeTimeSelect = 0
        Else
            MakerSetData.QuickModeTimeSelect = 1
        End If

        '記録装置に書き込み
        Call Reg_Save_MakerSetup_QuickMode_TimeSelect()

        'メッセージ表示
        Call DispMessage_Finish_QuickModeTimeSelect()
    End Sub

    ''' <summary>
    ''' CheckFileExists keeps the dialog from returning a name that does not exist.
    ''' </summary>
    Private Sub BtnFileLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFileLoad.Click
        Dim i As Integer
        Dim result As DialogResult

        Call Button_Disable()

        With DlgFileLoad
            .InitialDirectory = "C:\AW_Multi\Data"  'デフォルトフォルダ
            .DefaultExt = ".awmaker"                'デフォルト拡張子
            .FileName = "*.awmaker"
            .Filter = My.Resources.MAKER_CELL_DATA_FILE_FILTER
            .AddExtension = True                    'ファイル名に自動的に拡張子を付ける
            .CheckFileExists = True                 '存在しないファイルは表示されない
        End With

        'ダイアログ表示
        result = DlgFileLoad.ShowDialog()

        'メニュー 「設定ファイルを開く...」
        Select Case result
            ' Labels 1 to 5 are cleared first, so if the load returns -1 they stay empty instead
            ' of showing earlier values.
            Case Windows.Forms.DialogResult.OK
                'クリア
                For i = 1 To 5
                    LblQuickAw(i).Text = ""
                    LblQuickCoefs_a(i).Text = ""
                    LblQuickCoefs_b(i).Text = ""
                    LblStabilityAw(i).Text = ""
                    LblStabilityCoefs_a(i).Text = ""
                    LblStabilityCoefs_b(i).Text = ""
                Next

                'FILE LOAD
                If MakerCellData_FileLoad(DlgFileLoad.FileName _
                , CellQuickLineType _
                , QuickModeCoefs _
                , CellStabilityLineType _
                , StabilityModeCoefs) <> -1 Then
                    'Cell Data表示
                    Call Disp_MakerCellData()

                    ' Set only when the load did not return -1.
                    myCellDataLoadFlag = True
                End If

            ' Cancel leaves the labels and data untouched.
            Case Windows.Forms.DialogResult.Cancel
                'メニュー 「設定ファイルを開く...」は選択されていない
        End Select

        Call Button_Enable()
    End Sub
    '****************************************************************************************************
    '* 機能説明   Cellデータファイルの保存
    '* 機能説明２ Maker用
    '****************************************************************************************************
    Private Sub BtnFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFileSave.Click
        Dim result As DialogResult
        Dim InitialFileName As String = "*.awmaker"

        Call Button_Disable()

        With DlgFileSave
            .AddExtension = True                '拡張子を自動的に付ける
            .Filter = My.Resources.MAKER_CELL_DATA_FILE_FILTER
            .FilterIndex = 0
            .InitialDirectory = "C:\AW_Multi\Data"
            .FileName = InitialFileName                   'デフォルトのファイル名,
            .Title = My.Resources.DLGMSG_TITLE_FILESAVE
        End With

        'ダイアログ表示
        result = DlgFileSave.ShowDialog()

        'メニュー 「設定ファイルを保存...」
        Select Case result
            Case Windows.Forms.DialogResult.OK
                ' The chosen folder is stored and persisted before the save is attempted, so it is
                ' kept even when writing fails.
                DataSaveFolder = System.IO.Path.GetDirectoryName(DlgFileSave.FileName)

                '記録装置に書き込み
                Call Reg_Save_DataSaveFolder()

                'レジスタの保存処理 (戻り 0=OK,1=ERR)
                Select Case MakerCellData_FileSave(DlgFileSave.FileName _
                    , CellQuickLineType _
                    , QuickModeCoefs _
                    , CellStabilityLineType _
                    , StabilityModeCoefs)
                    ' Only 0 and 1 produce a message; any other return value shows nothing.
                    Case 0 'OK
                        'メッセージ表示
                        Call DispMessage_Finish_CellData_SaveFile()
                    Case 1 'ERR
                        'メッセージ表示
                        Call DispMessage_Error_FileSave()
                End Select

            ' Results other than OK and Cancel show no message.
            Case Windows.Forms.DialogResult.Cancel
                'メッセージ表示
                Call DispMessage_Cancel_FileSave()
        End Select

        ' Buttons are re-enabled on every path through the dialog.
        Call Button_Enable()
    End Sub


End Class
