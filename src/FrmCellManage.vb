' Lets the operator view, load, save and initialize user cell data for one selected channel. The
' record shown on screen lives in myUserCellData, which is filled either from a file or from the
' connected cell and then written back to a file or to the cell. Cell operations set shared
' request flags and wait until they read False again, then branch on the matching result value.
' Every long action brackets itself with Button_Disable and Button_Enable, and the two save
' buttons only come back once a record has been loaded.
Imports System.ComponentModel
Imports System.IO

Public Class FrmCellManage
    ''' <summary>
    ''' Set only after a successful load from file or cell; Button_Enable reads it to decide whether
    ''' the two save buttons may be re-enabled.
    ''' </summary>
    Private myCellDataLoadFlag As Boolean
    Private mySaveFileFlag As Boolean
    ''' <summary>
    ''' The record currently displayed; both save paths copy edited form fields into it before
    ''' writing.
    ''' </summary>
    Private myUserCellData As UserCellData_t

    Private Sub FrmCellManage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        myCellDataLoadFlag = False
        mySaveFileFlag = False
        BtnCellSave.Enabled = False

        ChkQuickSpan.Checked = False
        ChkResponseTime.Checked = False

        ' Setting index 0 needs at least one entry, so an empty channel list (UseCH below 1) makes
        ' this assignment throw.
        Make_CboChSelect()
        CboChSelect.SelectedIndex = 0
    End Sub

    Private Sub FrmCellManage_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Raises a request so the cell-management calibration mode is applied while this form is
        ' on screen; the Closing handler sets it back to none.
        CalMode = EnumCALMODE.CAL_MODE_CELLMAMAGE
        CalMode_SendRequest = True
    End Sub

    Private Sub FrmCellManage_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        CalMode = EnumCALMODE.CAL_MODE_NONE
        CalMode_SendRequest = True
    End Sub

    Private Sub BtnFileLoad_Click(sender As Object, e As EventArgs) Handles BtnFileLoad.Click
        Button_Disable()

        With DlgFileLoad
            .InitialDirectory = "C:\AW_Multi\Data"
            .DefaultExt = ".awcell"
            .FileName = "*.awcell"
            .Filter = My.Resources.Resources.USER_CELL_DATA_FILE_FILTER
            .AddExtension = True
            .CheckFileExists = True
        End With

        Select Case DlgFileLoad.ShowDialog
            Case DialogResult.OK
                ' A return of -1 means the load failed, in which case the display and the load
                ' flag are left as they were.
                If UserCellData_FileLoad(DlgFileLoad.FileName, myUserCellData) <> -1 Then
                    Disp_UserCellData()
                    myCellDataLoadFlag = True
                End If

            Case DialogResult.Cancel
                '// キャンセル
        End Select

        Button_Enable()
    End Sub

    Private Sub BtnFileSave_Click(sender As Object, e As EventArgs) Handles BtnFileSave.Click
        '-------- ローカル変数 --------
        Const DefFileName As String = "*.awcell"
        '--------  --------
        With DlgFileSave
            .AddExtension = True
            .Filter = My.Resources.Resources.USER_CELL_DATA_FILE_FILTER
            .FilterIndex = 0
            .InitialDirectory = "C:\AW_Multi\Data"
            .FileName = DefFileName
            .Title = My.Resources.Resources.DLGMSG_TITLE_FILESAVE
        End With

        Dim iDlgReturn As DialogResult = DlgFileSave.ShowDialog

        Select Case iDlgReturn

            Case System.Windows.Forms.DialogResult.OK

                ' データ保存フォルダー変更チェック
                DataSaveFolder = Path.GetDirectoryName(DlgFileSave.FileName)
                ' The chosen folder is stored before the file is written, so it is kept even when
                ' the save that follows fails.
                Call Reg_Save_DataSaveFolder()

                ' Only the comment is taken from the form here; serial number and operator name
                ' are saved as last loaded.
                myUserCellData.Comment = Trim$(TxtComment.Text)
                Select Case UserCellData_FileSave(DlgFileSave.FileName, myUserCellData)
                    Case USER_DATA_FILE_RESULT.USER_DATA_FILE_OK
                        Call DispMessage_Finish_CellData_SaveFile()
                        mySaveFileFlag = True
                    Case USER_DATA_FILE_RESULT.USER_DATA_FILE_NG
                        Call DispMessage_Error_FileSave()
                End Select

            Case System.Windows.Forms.DialogResult.Cancel
                DispMessage_Cancel_FileSave()

        End Select
    End Sub

    Private Sub BtnCellLoad_Click(sender As Object, e As EventArgs) Handles BtnCellLoad.Click
        Button_Disable()

        Dim tmp_CN_Number As Integer

        ' The combo index is 0-based while channels start at 1, so index 0 asks for channel 1,
        ' which is then converted to the number that indexes CellStatus.
        tmp_CN_Number = Comm_CH_To_CN_Convert(CboChSelect.SelectedIndex + 1)
        If CellStatus(tmp_CN_Number).Connect = False Then
            Call DispMessage_Error_NotAccept()
        Else
            ' The display is cleared and the load flag dropped before the request, so after a
            ' failed read the save buttons stay disabled.
            Call CellData_Init()

            myCellDataLoadFlag = False
            ' The get request and its result are kept per channel, unlike the save and init
            ' requests, which use single flags plus CN_Number.
            CellDataGet_SendRequest(CboChSelect.SelectedIndex + 1) = True
            ' Blocks the UI thread until the request flag reads False again; the result below is
            ' valid only after that.
            Do While CellDataGet_SendRequest(CboChSelect.SelectedIndex + 1)

            Loop

            Select Case CellDataGet_CommResult(CboChSelect.SelectedIndex + 1)
                Case EnumCOMM_RESPONSE.COMM_RES_OK
                    ' On success the record comes from the cell status entry, not from the reply
                    ' value itself.
                    myUserCellData = CellStatus(tmp_CN_Number).CellData
                    Disp_UserCellData()
                    myCellDataLoadFlag = True
                Case EnumCOMM_RESPONSE.COMM_RES_ERROR_NOTACCEPT
                    Call DispMessage_Error_NotAccept()
                Case EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
                    Call DispMessage_Error_CommTimeout()
            End Select
        End If

        Button_Enable()
    End Sub

    Private Sub BtnCellSave_Click(sender As Object, e As EventArgs) Handles BtnCellSave.Click
        Button_Disable()

        Dim tmp_CN_Number As Integer

        tmp_CN_Number = Comm_CH_To_CN_Convert(CboChSelect.SelectedIndex + 1)
        If CellStatus(tmp_CN_Number).Connect = False Then
            Call DispMessage_Error_NotAccept()
        Else
            ' Edited serial, comment and operator name are merged into the loaded record, and the
            ' record is placed in CellStatus before the request, which sends from there.
            myUserCellData.SerialNo = Convert.ToInt32(UdSerialNo.Value)
            myUserCellData.Comment = Trim$(TxtComment.Text)
            myUserCellData.OperatorName = Trim$(TxtOperatorName.Text)

            CellStatus(tmp_CN_Number).CellData = myUserCellData

            ' CN_Number selects the target for the shared save and init requests, so it must be
            ' set before the request flag is raised.
            CN_Number = tmp_CN_Number

            CellDataSet_SendRequest = True
            Do While CellDataSet_SendRequest

            Loop

            Select Case CellDataSet_CommResult
                Case EnumCOMM_RESPONSE.COMM_RES_OK
                    Call DispMessage_Finish_CellData_SaveCell(1)
                Case EnumCOMM_RESPONSE.COMM_RES_ERROR_NOTACCEPT
                    Call DispMessage_Error_NotAccept()
                Case EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
                    Call DispMessage_Error_CommTimeout()
            End Select
        End If

        Button_Enable()
    End Sub

    Private Sub ChkSelectInitItem_CheckedChanged(sender As Object, e As EventArgs) Handles ChkStabilitySpan.CheckedChanged, ChkResponseTime.CheckedChanged, ChkQuickSpan.CheckedChanged
        Dim boFlag As Boolean = False
        ' Execution is allowed while at least one init item is checked; Button_Disable and
        ' Button_Enable never touch this button, so this handler alone decides its state.
        If ChkQuickSpan.Checked = True Then boFlag = True
        If ChkStabilitySpan.Checked = True Then boFlag = True
        If ChkResponseTime.Checked = True Then boFlag = True

        BtnCellInitExec.Enabled = boFlag
    End Sub

    Private Sub BtnCellInitExec_Click(sender As Object, e As EventArgs) Handles BtnCellInitExec.Click
        Button_Disable()

        Dim tmp_CN_Number As Integer

        tmp_CN_Number = Comm_CH_To_CN_Convert(CboChSelect.SelectedIndex + 1)
        ' Also refused while the cell already reports an initialization in progress.
        If CellStatus(tmp_CN_Number).Connect = False OrElse CellStatus(tmp_CN_Number).Status = EnumCELLSTATUS.CELLSTATUS_OPERATING_INIT Then
            Call DispMessage_Error_NotAccept()
        Else
            CellInit_QuickSpan = ChkQuickSpan.Checked
            CellInit_StabilitySpan = ChkStabilitySpan.Checked
            ' The response time checkbox drives the CellInit_Adj flag.
            CellInit_Adj = ChkResponseTime.Checked

            CN_Number = tmp_CN_Number

            CellInit_SendRequest = True
            Do While CellInit_SendRequest

            Loop

            Select Case CellInit_CommResult
                Case EnumCOMM_RESPONSE.COMM_RES_OK
                    Call DispMessage_Finish_CellData_Initialize(ChkQuickSpan.Checked, ChkStabilitySpan.Checked, ChkResponseTime.Checked)
                Case EnumCOMM_RESPONSE.COMM_RES_ERROR_NOTACCEPT
                    Call DispMessage_Error_NotAccept()
                Case EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
                    Call DispMessage_Error_CommTimeout()
            End Select
        End If


        Button_Enable()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        Me.Close()
        ' Close runs the Closing handler first, which restores the calibration mode before the
        ' form is disposed.
        Me.Dispose()
    End Sub

    Private Sub CellData_Init()
        ' Blanks every value shown from a record, so a failed read from the cell leaves no stale
        ' data visible.
        UdSerialNo.Text = ""
        LblStabilityLineType.Text = ""
        LblQuickLineType.Text = ""
        For i As Integer = 1 To MAX_POINT_AW
            LblStabilityStdAw(i).Text = ""
            LblStabilityAdjAw(i).Text = ""
            LblQuickStdAw(i).Text = ""
            LblQuickAdjAw(i).Text = ""
        Next
        LblMeasure5MinValue.Text = ""
        LblMeasureTimeValue.Text = ""
        LblResponseTimeAdjValue.Text = ""
        TxtComment.Text = ""
        TxtOperatorName.Text = ""
        For i As Integer = 1 To MAX_POINT_AW
            LblStabilityStdAw(i).Text = ""
            LblQuickStdAw(i).Text = ""
        Next
    End Sub

    Private Sub TxtComment_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtComment.GotFocus
        With TxtComment
            ' While the comment box has focus the input method is switched off and then disabled,
            ' so characters are typed directly.
            .ImeMode = Windows.Forms.ImeMode.Off
            .ImeMode = Windows.Forms.ImeMode.Disable
        End With
    End Sub

    Private Sub TxtComment_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtComment.Validating
        Dim iLp As Integer
        Dim sTmp As String
        Dim sInput As String = TxtComment.Text
        Dim boErrorFlag As Boolean = False

        If sInput.Length > 0 Then
            For iLp = 0 To sInput.Length - 1
                sTmp = sInput.Substring(iLp, 1)
                ' Each character must be a letter A to Z or a to z, a digit, an underscore or a
                ' space; the scan stops at the first other character.
                If (sTmp >= "A" And sTmp <= "Z") Or (sTmp >= "a" And sTmp <= "z") Or (sTmp >= "0" And sTmp <= "9") Or sTmp = "_" Or sTmp = " " Then   '英数字OKの場合
                Else
                    boErrorFlag = True
                    Exit For
                End If
            Next iLp
        Else
            ' An empty comment is accepted.
            boErrorFlag = False
        End If

        If boErrorFlag = True Then
            DispMessage_Error_String()
            ' Cancelling validation keeps focus in the comment box until the text is corrected.
            e.Cancel = True
        End If

    End Sub

    Private Sub BtnFileLoad_EnabledChanged(sender As Object, e As EventArgs) Handles BtnFileLoad.EnabledChanged
        ' Each EnabledChanged handler keeps a title label in step with its button, so
        ' Button_Disable and Button_Enable gray out the titles too.
        LblFileLoadTitle.Enabled = BtnFileLoad.Enabled
    End Sub

    Private Sub BtnFileSave_EnabledChanged(sender As Object, e As EventArgs) Handles BtnFileSave.EnabledChanged
        LblFileSaveTitle.Enabled = BtnFileSave.Enabled
    End Sub

    Private Sub BtnCellLoad_EnabledChanged(sender As Object, e As EventArgs) Handles BtnCellLoad.EnabledChanged
        LblCellLoadTitle.Enabled = BtnCellLoad.Enabled
    End Sub

    Private Sub BtnCellSave_EnabledChanged(sender As Object, e As EventArgs) Handles BtnCellSave.EnabledChanged
        LblCellSaveTitle.Enabled = BtnCellSave.Enabled
    End Sub

    Private Sub Button_Disable()
        BtnFileLoad.Enabled = False
        BtnFileSave.Enabled = False

        BtnCellLoad.Enabled = False
        BtnCellSave.Enabled = False

        BtnBack.Enabled = False
    End Sub

    Private Sub Button_Enable()
        BtnFileLoad.Enabled = True

        BtnCellLoad.Enabled = True
        ' The two save buttons are enabled only once a record has been loaded.
        If myCellDataLoadFlag = True Then
            BtnFileSave.Enabled = True
            BtnCellSave.Enabled = True
        End If

        BtnBack.Enabled = True
    End Sub

    Private Sub Disp_UserCellData()
        Dim tmp_AdjustedAw As Single
        Dim iLp As Integer

        ' Every point row is blanked first, so points not used by the current line type show
        ' nothing.
        For iLp = 1 To MAX_POINT_AW
            LblStabilityStdAw(iLp).Text = ""
            LblStabilityAdjAw(iLp).Text = ""
            LblQuickStdAw(iLp).Text = ""
            LblQuickAdjAw(iLp).Text = ""
        Next iLp

        With myUserCellData
            UdSerialNo.Value = .SerialNo    'セルシリアル
            LblStabilityLineType.Text = USER_LINE_TYPE(.Stability_LineType)   '安定性ライン種類表示

            Select Case .Stability_LineType
                Case EnumUSER_LINE_TYPE.USER_LINETYPE_LIN_LIN
                    ' The adjusted value is the standard value divided by coefficient a minus
                    ' itself; for example 0.500 / 1.25 - 0.500 = -0.100.
                    tmp_AdjustedAw = .Stability_StdAw(1) / .Stability_Coefs(1).a - .Stability_StdAw(1)
                    LblStabilityStdAw(1).Text = .Stability_StdAw(1).ToString("0.000")
                    LblStabilityAdjAw(1).Text = tmp_AdjustedAw.ToString("0.000")
                Case EnumUSER_LINE_TYPE.USER_LINETYPE_EXP_LIN_LIN
                    For iLp = 1 To 2
                        ' Two-point types first subtract offset b; for example standard 0.750, b
                        ' 0.05, a 1.0 gives 0.700 - 0.750 = -0.050.
                        tmp_AdjustedAw = (.Stability_StdAw(iLp) - .Stability_Coefs(1).b) / .Stability_Coefs(1).a - .Stability_StdAw(iLp)
                        LblStabilityStdAw(iLp).Text = .Stability_StdAw(iLp).ToString("0.000")
                        LblStabilityAdjAw(iLp).Text = tmp_AdjustedAw.ToString("0.000")
                    Next iLp

                Case EnumUSER_LINE_TYPE.USER_LINETYPE_EXP_EXP_LIN
                    For iLp = 1 To 2
                        tmp_AdjustedAw = (.Stability_StdAw(iLp) - .Stability_Coefs(1).b) / .Stability_Coefs(1).a - .Stability_StdAw(iLp)
                        LblStabilityStdAw(iLp).Text = .Stability_StdAw(iLp).ToString("0.000")
                        LblStabilityAdjAw(iLp).Text = tmp_AdjustedAw.ToString("0.000")
                    Next iLp
                    ' The third point uses the second coefficient set while points one and two
                    ' share the first.
                    tmp_AdjustedAw = (.Stability_StdAw(3) - .Stability_Coefs(2).b) / .Stability_Coefs(2).a - .Stability_StdAw(3)
                    LblStabilityStdAw(3).Text = .Stability_StdAw(3).ToString("0.000")
                    LblStabilityAdjAw(3).Text = tmp_AdjustedAw.ToString("0.000")

            End Select


            '標準ライン種類
            LblQuickLineType.Text = USER_LINE_TYPE(.Quick_LineType)
            ' Quick types are chosen by the literal values 0, 1 and 2 with the same one-, two- and
            ' three-point layouts as the stability block; any other value leaves every quick row
            ' blank.
            Select Case .Quick_LineType
                Case 0
                    tmp_AdjustedAw = .Quick_StdAw(1) / .Quick_Coefs(1).a - .Quick_StdAw(1)
                    LblQuickStdAw(1).Text = .Quick_StdAw(1).ToString("0.000")
                    LblQuickAdjAw(1).Text = tmp_AdjustedAw.ToString("0.000")
                Case 1
                    For iLp = 1 To 2
                        tmp_AdjustedAw = (.Quick_StdAw(iLp) - .Quick_Coefs(1).b) / .Quick_Coefs(1).a - .Quick_StdAw(iLp)
                        LblQuickStdAw(iLp).Text = .Quick_StdAw(iLp).ToString("0.000")
                        LblQuickAdjAw(iLp).Text = tmp_AdjustedAw.ToString("0.000")

                    Next iLp

                Case 2
                    For iLp = 1 To 2
                        tmp_AdjustedAw = (.Quick_StdAw(iLp) - .Quick_Coefs(1).b) / .Quick_Coefs(1).a - .Quick_StdAw(iLp)
                        LblQuickStdAw(iLp).Text = .Quick_StdAw(iLp).ToString("0.000")
                        LblQuickAdjAw(iLp).Text = tmp_AdjustedAw.ToString("0.000")
                    Next iLp
                    tmp_AdjustedAw = (.Quick_StdAw(3) - .Quick_Coefs(2).b) / .Quick_Coefs(2).a - .Quick_StdAw(3)
                    LblQuickStdAw(3).Text = .Quick_StdAw(3).ToString("0.000")
                    LblQuickAdjAw(3).Text = tmp_AdjustedAw.ToString("0.000")
            End Select

            ' All numeric values are shown with three decimal places.
            LblMeasure5MinValue.Text = .Measure5MinValue.ToString("0.000")
            LblMeasureTimeValue.Text = .MeasureTimeValue.ToString("0.000")
            LblResponseTimeAdjValue.Text = .ResponseTimeAdjValue.ToString("0.000")

            TxtComment.Text = Trim$(.Comment)
            TxtOperatorName.Text = Trim$(.OperatorName)

        End With

    End Sub
    ''' <summary>
    ''' Finds the label named by joining the prefix and index, so index 3 looks up "LblQuickStdAw3";
    ''' only direct children of GrpFileInfo are searched, and the three lookups below work the same
    ''' way with their own prefixes.
    ''' </summary>
    Private Function LblQuickStdAw(ByVal Index As Integer) As Label
        Dim LabelName As String
        LabelName = "LblQuickStdAw" & Index.ToString
        Return DirectCast(GrpFileInfo.Controls(LabelName), Label)
    End Function
    Private Function LblQuickAdjAw(ByVal Index As Integer) As Label
        Dim LabelName As String
        LabelName = "LblQuickAdjAw" & Index.ToString
        Return DirectCast(GrpFileInfo.Controls(LabelName), Label)
    End Function
    Private Function LblStabilityStdAw(ByVal Index As Integer) As Label
        Dim LabelName As String
        LabelName = "LblStabilityStdAw" & Index.ToString
        Return DirectCast(GrpFileInfo.Controls(LabelName), Label)
    End Function
    Private Function LblStabilityAdjAw(ByVal Index As Integer) As Label
        Dim LabelName As String
        LabelName = "LblStabilityAdjAw" & Index.ToString
        Return DirectCast(GrpFileInfo.Controls(LabelName), Label)
    End Function
    Private Sub Make_CboChSelect()
        CboChSelect.Items.Clear()
        ' Entries are numbered from 1, so the item at index i - 1 is labelled "No.i", which
        ' matches the SelectedIndex + 1 channel numbering used by the buttons.
        For i As Integer = 1 To DeviceInfo.UseCH
            CboChSelect.Items.Add(String.Format("No.{0}", i.ToString))
        Next
    End Sub

End Class
