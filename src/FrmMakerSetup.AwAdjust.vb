' Edits, computes and transfers the Aw adjustment tables for two modes, Quick and Stability, on
' the maker setup form. Each mode takes two to six (Aw, Adjust) points from text boxes and checks
' that Aw strictly rises. The points are stored through MakerSetData and a Reg_Save routine. Each
' pair of neighbouring points becomes a slope a and intercept b in a five-slot coefficient array,
' which is sent to one cell or to all connected cells. Cell loading reads both coefficient sets
' back, and the calculate buttons evaluate those lines at the entered Aw values. Every device
' exchange sets CN_Number and stages data in Comm, raises a shared request flag and waits until it
' is cleared, all bracketed by Button_Disable and Button_Enable.
Partial Public Class FrmMakerSetup
    Inherits System.Windows.Forms.Form

    '==============================================================================
    '   モジュール内変数定義
    '==============================================================================
    '下記はAW_Quickモード用
    '下記はAW_安定性モード用

    '==============================================================================
    '   ボタンクリック
    '==============================================================================
    Private Sub BtnCellLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCellLoad.Click
        ' Reads both coefficient sets from the cell chosen in CboChSelect_CellLoad and shows them.
        ' The five label rows per mode match the five coefficient slots. They are blanked and
        ' myCellDataLoadFlag is cleared first, so a failed read leaves an empty table. Through
        ' Button_Enable at the end, a failed read also leaves the calculate and save buttons
        ' disabled.
        Dim CellNo As Integer

        Call Button_Disable()

        'モード(表内容)のクリア
        For CellNo = 1 To 5
            LblQuickAw(CellNo).Text = ""             'Quickモード
            LblQuickCoefs_a(CellNo).Text = ""
            LblQuickCoefs_b(CellNo).Text = ""
            LblStabilityAw(CellNo).Text = ""         '安定性モード
            LblStabilityCoefs_a(CellNo).Text = ""
            LblStabilityCoefs_b(CellNo).Text = ""
        Next CellNo
        myCellDataLoadFlag = False

        ' MakerSetup_Get_AwAdjust returns 1 only when both reads succeed, and any nonzero result
        ' counts as True here; display and flag are set only then.
        If MakerSetup_Get_AwAdjust(CellQuickLineType, QuickModeCoefs, CellStabilityLineType, StabilityModeCoefs) Then
            Call Disp_MakerCellData()
            myCellDataLoadFlag = True
        End If

        Call Button_Enable()
    End Sub

    ''' <summary>
    ''' Writes the coefficients currently held in CellQuickLineType, QuickModeCoefs and their
    ''' Stability counterparts to cells. These come from the last cell load or the last Set button,
    ''' and this button is enabled only after a successful load. The results of the two requests are
    ''' not examined here.
    ''' </summary>
    Private Sub BtnCellSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCellSave.Click
        Dim ch As Integer
        Dim Idx As Integer

        Call Button_Disable()

        Idx = CboChSelect_CellSave.SelectedIndex
        ' Index 0 of the channel combo means every channel from 1 to DeviceInfo.UseCH, skipping
        ' those whose CellStatus is not connected; any other index is used directly as the channel
        ' number. Comm is filled before each request because the request functions take only the
        ' cell number.
        If Idx = 0 Then
            For ch = 1 To DeviceInfo.UseCH
                If CellStatus(Comm_CH_To_CN_Convert(ch)).Connect Then
                    Comm.AwAdjust_Quick_LineType = CellQuickLineType
                    Comm.AwAdjust_Quick_Coefs = QuickModeCoefs
                    Call MakerSetup_Set_QuickMode_AwAdjust(Comm_CH_To_CN_Convert(ch))
                    Comm.AwAdjust_Stability_LineType = CellStabilityLineType
                    Comm.AwAdjust_Stability_Coefs = StabilityModeCoefs
                    Call MakerSetup_Set_StabilityMode_AwAdjust(Comm_CH_To_CN_Convert(ch))
                End If
            Next ch
        Else
            Comm.AwAdjust_Quick_LineType = CellQuickLineType
            Comm.AwAdjust_Quick_Coefs = QuickModeCoefs
            Call MakerSetup_Set_QuickMode_AwAdjust(Comm_CH_To_CN_Convert(Idx))
            Comm.AwAdjust_Stability_LineType = CellStabilityLineType
            Comm.AwAdjust_Stability_Coefs = StabilityModeCoefs
            Call MakerSetup_Set_StabilityMode_AwAdjust(Comm_CH_To_CN_Convert(Idx))
        End If

        Call Button_Enable()
    End Sub

    ''' <summary>
    ''' Enables the first SelectedIndex + 2 rows of point boxes and disables the rest up to six.
    ''' Index 0 gives two points (one line) and index 4 gives six points (five lines). Disabled rows
    ''' are also made read-only and removed from the tab order. Nothing happens until myFormLoadFlag
    ''' is set, so selection changes made while the form is being set up are ignored.
    ''' </summary>
    Private Sub CboAwAdjust_QuickMode_LineType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboAwAdjust_QuickMode_LineType.SelectedIndexChanged
        Dim ch As Integer
        Dim PointMax As Integer

        If myFormLoadFlag Then
            PointMax = CboAwAdjust_QuickMode_LineType.SelectedIndex + 2
            For ch = 1 To PointMax
                LblAwAdjust_QuickMode_Point(ch).Enabled = True
                TxtAwAdjust_QuickMode_Aw(ch).Enabled = True
                TxtAwAdjust_QuickMode_Aw(ch).ReadOnly = False
                TxtAwAdjust_QuickMode_Aw(ch).TabStop = True
                TxtAwAdjust_QuickMode_Adj(ch).Enabled = True
                TxtAwAdjust_QuickMode_Adj(ch).ReadOnly = False
                TxtAwAdjust_QuickMode_Adj(ch).TabStop = True
            Next ch
            For ch = PointMax + 1 To 6
                LblAwAdjust_QuickMode_Point(ch).Enabled = False
                TxtAwAdjust_QuickMode_Aw(ch).Enabled = False
                TxtAwAdjust_QuickMode_Aw(ch).ReadOnly = True
                TxtAwAdjust_QuickMode_Aw(ch).TabStop = False
                TxtAwAdjust_QuickMode_Adj(ch).Enabled = False
                TxtAwAdjust_QuickMode_Adj(ch).ReadOnly = True
                TxtAwAdjust_QuickMode_Adj(ch).TabStop = False
            Next ch
        End If
    End Sub

    ''' <summary>
    ''' Builds the Quick mode line table from the entered points, saves the points, sends the table
    ''' to the selected cell or cells, and reports which channels accepted it. The early exit for a
    ''' bad Aw order re-enables the buttons before leaving.
    ''' </summary>
    Private Sub BtnAwAdjust_QuickModeSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAwAdjust_QuickModeSet.Click
        Dim CalPointCnt As Integer      '補正点数をカウント
        Dim ch As Integer
        Dim Result As EnumCOMM_RESPONSE
        Dim MaxAw As Single
        Dim a As Single
        Dim b As Single
        Dim ch_int As Integer
        Dim cn_int As Integer
        Dim SetOkCh As String = ""
        Dim SetNotOkCh As String = ""

        Call Button_Disable()

        '設定する補正点数を確認しつつ親Aw、親Adjust値を取得
        CalPointCnt = CboAwAdjust_QuickMode_LineType.SelectedIndex + 1
        ' CalPointCnt is the number of lines, so CalPointCnt + 1 points are read into QuickMode
        ' indexes 0..CalPointCnt, while the text boxes are numbered from 1. A box that is not
        ' numeric is read as 0.
        For ch = 0 To CalPointCnt
            If IsNumeric(TxtAwAdjust_QuickMode_Aw(ch + 1).Text) Then
                QuickMode(ch).Aw = CSng(TxtAwAdjust_QuickMode_Aw(ch + 1).Text)
            Else
                QuickMode(ch).Aw = 0
            End If
            If IsNumeric(TxtAwAdjust_QuickMode_Adj(ch + 1).Text) Then
                QuickMode(ch).Adjust = CSng(TxtAwAdjust_QuickMode_Adj(ch + 1).Text)
            Else
                QuickMode(ch).Adjust = 0
            End If
        Next ch

        'Aw値が昇順になっているかチェック
        MaxAw = QuickMode(0).Aw

        ' Aw must strictly increase, and an equal or smaller value stops the operation before
        ' anything is stored or sent; 0.2, 0.5, 0.5 fails at the third point. MaxAw always holds
        ' the previous point's Aw, since each accepted value replaces it.
        For ch = 1 To CalPointCnt
            If MaxAw < QuickMode(ch).Aw Then
                MaxAw = QuickMode(ch).Aw
            Else
                Call DispMessage_Error_Aw_Setting()
                Call Button_Enable()
                Exit Sub
            End If
        Next ch

        '親データ作成
        MakerSetData.AwAdjust_QuickMode_LineType = CboAwAdjust_QuickMode_LineType.SelectedIndex
        ' All six rows are stored whatever the line type, so unused rows keep what their boxes
        ' show. Saving happens before any cell is contacted, so the points are kept even if every
        ' send fails.
        For ch = 0 To 5
            MakerSetData.AwAdjust_QuickMode_Aw(ch) = CSng(TxtAwAdjust_QuickMode_Aw(ch + 1).Text)
            MakerSetData.AwAdjust_QuickMode_Adjust(ch) = CSng(TxtAwAdjust_QuickMode_Adj(ch + 1).Text)
        Next ch

        '親データ保存
        Reg_Save_MakerSetup_AwAdjust_QuickMode()

        '式の数だけ補正係数を求める
        For ch = 0 To CalPointCnt - 1
            ' For segment ch, a is the Aw rise and b the Adjust rise between points ch and ch+1;
            ' slope = b/a and intercept = Adjust(ch) − slope·Aw(ch). The slot's Aw is the
            ' segment's upper Aw bound, and the last segment's bound is 1, the top of the accepted
            ' Aw range. Example: points (0.2, 0.01), (0.5, 0.03), (0.9, −0.02) give slot 0 slope
            ' 0.0667, intercept −0.0033, bound 0.5, and slot 1 slope −0.125, intercept 0.0925,
            ' bound 1.
            a = QuickMode(ch + 1).Aw - QuickMode(ch).Aw
            b = QuickMode(ch + 1).Adjust - QuickMode(ch).Adjust
            If a <> 0 Then
                If ch = CalPointCnt - 1 Then
                    QuickModeCoefs(ch).Aw = 1
                Else
                    QuickModeCoefs(ch).Aw = QuickMode(ch + 1).Aw
                End If
                QuickModeCoefs(ch).a = b / a
                QuickModeCoefs(ch).b = QuickMode(ch).Adjust - QuickModeCoefs(ch).a * QuickMode(ch).Aw
            End If
        Next ch

        ' Slots past the last line copy the last line, so all five slots are filled. With two
        ' lines, slots 2, 3 and 4 repeat slot 1 with bound 1.
        For ch = CalPointCnt To 4
            QuickModeCoefs(ch).Aw = QuickModeCoefs(CalPointCnt - 1).Aw
            QuickModeCoefs(ch).a = QuickModeCoefs(CalPointCnt - 1).a
            QuickModeCoefs(ch).b = QuickModeCoefs(CalPointCnt - 1).b
        Next ch

        ' The line type and table are staged in Comm before any request, since
        ' MakerSetup_Set_QuickMode_AwAdjust takes only the cell number.
        Comm.AwAdjust_Quick_LineType = MakerSetData.AwAdjust_QuickMode_LineType
        Comm.AwAdjust_Quick_Coefs = QuickModeCoefs

        'セル選択確認
        ch_int = CboChSelect_Quick.SelectedIndex
        ' Index 0 sends to every connected channel among 1..DeviceInfo.UseCH and collects channel
        ' numbers into comma lists of accepted and refused ones, e.g. "1,3" and "2". Unconnected
        ' channels appear in neither list. If both lists are empty, no cell was connected and the
        ' not-accept message replaces the result message.
        If ch_int = 0 Then
            For ch = 1 To DeviceInfo.UseCH
                cn_int = Comm_CH_To_CN_Convert(ch)
                If CellStatus(cn_int).Connect Then
                    Result = MakerSetup_Set_QuickMode_AwAdjust(cn_int)
                    If Result = EnumCOMM_RESPONSE.COMM_RES_OK Then
                        If SetOkCh = "" Then
                            SetOkCh = SetOkCh & ch.ToString
                        Else
                            SetOkCh = SetOkCh & "," & ch.ToString
                        End If
                    Else
                        If SetNotOkCh = "" Then
                            SetNotOkCh = SetNotOkCh & ch.ToString
                        Else
                            SetNotOkCh = SetNotOkCh & "," & ch.ToString
                        End If
                    End If
                End If
            Next ch
            If SetOkCh = "" And SetNotOkCh = "" Then
                DispMessage_Error_NotAccept()
            Else
                DispMessage_Finish_MakerSetup_Set_QuickMode_AwAdjust(SetOkCh, SetNotOkCh)
            End If
        Else
            ' Any other index is the channel number itself, and an unconnected channel is refused
            ' without sending.
            cn_int = Comm_CH_To_CN_Convert(ch_int)
            If CellStatus(cn_int).Connect = False Then
                DispMessage_Error_NotAccept()
            Else
                Result = MakerSetup_Set_QuickMode_AwAdjust(cn_int)
                If Result = EnumCOMM_RESPONSE.COMM_RES_OK Then
                    SetOkCh = ch_int.ToString
                Else
                    SetNotOkCh = ch_int.ToString
                End If
                DispMessage_Finish_MakerSetup_Set_QuickMode_AwAdjust(SetOkCh, SetNotOkCh)
            End If
        End If

        Call Button_Enable()
    End Sub

    ''' <summary>
    ''' Fills the Adjust boxes by evaluating the current QuickModeCoefs at the entered Aw values;
    ''' the Adjust boxes' own contents are not read. The coefficients are whatever the last cell
    ''' load or Set left, and this button is enabled only after a successful load.
    ''' </summary>
    Private Sub BtnAdjValueCalc_QuickMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdjValueCalc_QuickMode.Click
        Dim CalPointCnt As Integer      '補正点数をカウント
        Dim ch As Integer
        Dim a As Integer
        Dim MaxAw As Single
        Dim ResultAdj As Single

        Call Button_Disable()

        '設定する補正点数を確認しつつ親Aw、親Adjust値を取得
        CalPointCnt = CboAwAdjust_QuickMode_LineType.SelectedIndex + 1

        ' Only the Aw boxes are read, with the same point count and the same zero-for-non-numeric
        ' rule as the Set handler.
        For ch = 0 To CalPointCnt  '( X + 1 )点 = X直線
            If IsNumeric(TxtAwAdjust_QuickMode_Aw(ch + 1).Text) Then
                QuickMode(ch).Aw = CSng(TxtAwAdjust_QuickMode_Aw(ch + 1).Text)
            Else
                QuickMode(ch).Aw = 0
            End If
        Next ch

        'Aw値が昇順になっているかチェック
        MaxAw = QuickMode(0).Aw         '最初のAw値

        For ch = 1 To CalPointCnt  '(X)点目のAW
            If MaxAw < QuickMode(ch).Aw Then
                MaxAw = QuickMode(ch).Aw
            Else
                Call DispMessage_Error_Aw_Setting()         'AWが昇順になっていない
                Call Button_Enable()
                Exit Sub
            End If
        Next ch

        '各値が有効値であれば計算開始
        For ch = 0 To CalPointCnt  '(X)点目のAW
            ' For each point, the first slot whose upper bound is at least the point's Aw is
            ' chosen, and slope·Aw + intercept is written with three decimals. With the example
            ' table, Aw 0.5 falls in slot 0 and gives 0.0667·0.5 − 0.0033 = 0.030, while Aw 0.7
            ' falls in slot 1 and gives −0.125·0.7 + 0.0925 = 0.005. If no slot's bound reaches
            ' the Aw, the box is left unchanged. Here a is an Integer slot index, not the slope.
            For a = 0 To 4 '直線を求める
                If QuickMode(ch).Aw <= QuickModeCoefs(a).Aw Then     'もし値がそのコーフィーの範囲であれば
                    ResultAdj = QuickModeCoefs(a).a * QuickMode(ch).Aw + QuickModeCoefs(a).b
                    TxtAwAdjust_QuickMode_Adj(ch + 1).Text = ResultAdj.ToString("0.000")
                    Exit For
                End If
            Next a '直線を求める
        Next ch

        Call Button_Enable()
    End Sub

    '==============================================================================
    'AW_安定性モード　テキストボックス処理
    '==============================================================================
    Private Sub CboAwAdjust_StabilityMode_LineType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboAwAdjust_StabilityMode_LineType.SelectedIndexChanged
        Dim ch As Integer
        Dim PointMax As Integer

        If myFormLoadFlag Then
            PointMax = CboAwAdjust_StabilityMode_LineType.SelectedIndex + 2
            For ch = 1 To PointMax
                LblAwAdjust_StabilityMode_Point(ch).Enabled = True
                TxtAwAdjust_StabilityMode_Aw(ch).Enabled = True
                TxtAwAdjust_StabilityMode_Aw(ch).ReadOnly = False
                TxtAwAdjust_StabilityMode_Aw(ch).TabStop = True
                TxtAwAdjust_StabilityMode_Adj(ch).Enabled = True
                TxtAwAdjust_StabilityMode_Adj(ch).ReadOnly = False
                TxtAwAdjust_StabilityMode_Adj(ch).TabStop = True
            Next ch
            For ch = PointMax + 1 To 6
                LblAwAdjust_StabilityMode_Point(ch).Enabled = False
                TxtAwAdjust_StabilityMode_Aw(ch).Enabled = False
                TxtAwAdjust_StabilityMode_Aw(ch).ReadOnly = True
                TxtAwAdjust_StabilityMode_Aw(ch).TabStop = False
                TxtAwAdjust_StabilityMode_Adj(ch).Enabled = False
                TxtAwAdjust_StabilityMode_Adj(ch).ReadOnly = True
                TxtAwAdjust_StabilityMode_Adj(ch).TabStop = False
            Next ch
        End If
    End Sub

    ''' <summary>
    ''' Stability counterpart of BtnAwAdjust_QuickModeSet_Click, using the Stability arrays, combo
    ''' boxes, Reg_Save routine and request function. The order is the same: read points, check
    ''' ascending Aw, store and save, build lines, send, report.
    ''' </summary>
    Private Sub BtnAwAdjust_StabilityModeSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAwAdjust_StabilityModeSet.Click
        Dim CalPointCnt As Integer      '補正点数をカウント
        Dim ch As Integer
        Dim Result As EnumCOMM_RESPONSE
        Dim MaxAw As Single
        Dim a As Single
        Dim b As Single
        Dim ch_int As Integer
        Dim cn_int As Integer
        Dim SetOkCh As String = ""
        Dim SetNotOkCh As String = ""

        Call Button_Disable()

        '設定する補正点数を確認しつつ親Aw、親Adjust値を取得
        CalPointCnt = CboAwAdjust_StabilityMode_LineType.SelectedIndex + 1

        For ch = 0 To CalPointCnt  '( X + 1 )点 = X直線
            If IsNumeric(TxtAwAdjust_StabilityMode_Aw(ch + 1).Text) Then
                StabilityMode(ch).Aw = CSng(TxtAwAdjust_StabilityMode_Aw(ch + 1).Text)
            Else
                StabilityMode(ch).Aw = 0
            End If
            If IsNumeric(TxtAwAdjust_StabilityMode_Adj(ch + 1).Text) Then
                StabilityMode(ch).Adjust = CSng(TxtAwAdjust_StabilityMode_Adj(ch + 1).Text)
            Else
                StabilityMode(ch).Adjust = 0
            End If
        Next ch

        'Aw値が昇順になっているかチェック
        MaxAw = StabilityMode(0).Aw         '最初のAw値

        For ch = 1 To CalPointCnt  '(X)点目のAW
            If MaxAw < StabilityMode(ch).Aw Then
                MaxAw = StabilityMode(ch).Aw
            Else
                Call DispMessage_Error_Aw_Setting()         'AWが昇順になっていない
                Call Button_Enable()
                Exit Sub
            End If
        Next ch

        '親データ作成
        MakerSetData.AwAdjust_StabilityMode_LineType = CboAwAdjust_StabilityMode_LineType.SelectedIndex
        For ch = 0 To 5
            MakerSetData.AwAdjust_StabilityMode_Aw(ch) = CSng(TxtAwAdjust_StabilityMode_Aw(ch + 1).Text)
            MakerSetData.AwAdjust_StabilityMode_Adjust(ch) = CSng(TxtAwAdjust_StabilityMode_Adj(ch + 1).Text)
        Next

        '親データ保存
        Reg_Save_MakerSetup_AwAdjust_StabilityMode()

        '式の数だけ補正係数を求める
        For ch = 0 To CalPointCnt - 1
            ' Same segment arithmetic as the Quick mode: slope over the Aw rise, intercept through
            ' the lower point, and bound 1 for the last segment.
            a = StabilityMode(ch + 1).Aw - StabilityMode(ch).Aw
            b = StabilityMode(ch + 1).Adjust - StabilityMode(ch).Adjust
            If a <> 0 Then
                If ch = CalPointCnt - 1 Then
                    StabilityModeCoefs(ch).Aw = 1
                Else
                    StabilityModeCoefs(ch).Aw = StabilityMode(ch + 1).Aw
                End If
                StabilityModeCoefs(ch).a = b / a
                StabilityModeCoefs(ch).b = StabilityMode(ch).Adjust - StabilityModeCoefs(ch).a * StabilityMode(ch).Aw
            End If
        Next ch

        ' Unused slots repeat the last line so all five Stability slots are filled before sending.
        For ch = CalPointCnt To 4
            StabilityModeCoefs(ch).Aw = StabilityModeCoefs(CalPointCnt - 1).Aw
            StabilityModeCoefs(ch).a = StabilityModeCoefs(CalPointCnt - 1).a
            StabilityModeCoefs(ch).b = StabilityModeCoefs(CalPointCnt - 1).b
        Next ch

        Comm.AwAdjust_Stability_LineType = MakerSetData.AwAdjust_StabilityMode_LineType
        Comm.AwAdjust_Stability_Coefs = StabilityModeCoefs

        'セル選択確認
        ch_int = CboChSelect_Stability.SelectedIndex
        ' Channel selection and the accepted and refused lists work as in the Quick mode handler,
        ' driven by CboChSelect_Stability.
        If ch_int = 0 Then
            For ch = 1 To DeviceInfo.UseCH
                cn_int = Comm_CH_To_CN_Convert(ch)
                If CellStatus(cn_int).Connect Then
                    Result = MakerSetup_Set_StabilityMode_AwAdjust(cn_int)
                    If Result = EnumCOMM_RESPONSE.COMM_RES_OK Then
                        If SetOkCh = "" Then
                            SetOkCh = SetOkCh & ch.ToString
                        Else
                            SetOkCh = SetOkCh & "," & ch.ToString
                        End If
                    Else
                        If SetNotOkCh = "" Then
                            SetNotOkCh = SetNotOkCh & ch.ToString
                        Else
                            SetNotOkCh = SetNotOkCh & "," & ch.ToString
                        End If
                    End If
                End If
            Next ch
            If SetOkCh = "" And SetNotOkCh = "" Then
                DispMessage_Error_NotAccept()
            Else
                DispMessage_Finish_MakerSetup_Set_StabilityMode_AwAdjust(SetOkCh, SetNotOkCh)
            End If
        Else
            cn_int = Comm_CH_To_CN_Convert(ch_int)
            If CellStatus(cn_int).Connect = False Then
                DispMessage_Error_NotAccept()
            Else
                Result = MakerSetup_Set_StabilityMode_AwAdjust(cn_int)
                If Result = EnumCOMM_RESPONSE.COMM_RES_OK Then
                    SetOkCh = ch_int.ToString
                Else
                    SetNotOkCh = ch_int.ToString
                End If
                DispMessage_Finish_MakerSetup_Set_StabilityMode_AwAdjust(SetOkCh, SetNotOkCh)
            End If
        End If

        Call Button_Enable()
    End Sub

    ''' <summary>
    ''' Stability counterpart of the Quick mode calculate button, evaluating StabilityModeCoefs at
    ''' the entered Stability Aw values and leaving the Adjust boxes' old text unread.
    ''' </summary>
    Private Sub BtnAdjValueCalc_StabilityMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdjValueCalc_StabilityMode.Click
        Dim CalPointCnt As Integer      '補正点数をカウント
        Dim ch As Integer
        Dim a As Integer
        Dim MaxAw As Single
        Dim ResultAdj As Single

        Call Button_Disable()

        '設定する補正点数を確認しつつ親Aw、親Adjust値を取得
        CalPointCnt = CboAwAdjust_StabilityMode_LineType.SelectedIndex + 1

        For ch = 0 To CalPointCnt  '( X + 1 )点 = X直線
            If IsNumeric(TxtAwAdjust_StabilityMode_Aw(ch + 1).Text) Then
                StabilityMode(ch).Aw = CSng(TxtAwAdjust_StabilityMode_Aw(ch + 1).Text)
            Else
                StabilityMode(ch).Aw = 0
            End If
        Next ch

        'Aw値が昇順になっているかチェック
        MaxAw = StabilityMode(0).Aw         '最初のAw値

        For ch = 1 To CalPointCnt  '(X)点目のAW
            If MaxAw < StabilityMode(ch).Aw Then
                MaxAw = StabilityMode(ch).Aw
            Else
                Call DispMessage_Error_Aw_Setting()         'AWが昇順になっていない
                Call Button_Enable()
                Exit Sub
            End If
        Next ch

        '各値が有効値であれば計算開始
        For ch = 0 To CalPointCnt  '(X)点目のAW
            ' Chooses the first slot whose bound covers the point's Aw, as in the Quick mode; a is
            ' the slot index.
            For a = 0 To 4 '直線を求める
                If StabilityMode(ch).Aw <= StabilityModeCoefs(a).Aw Then     'もし値がそのコーフィーの範囲であれば
                    ResultAdj = StabilityModeCoefs(a).a * StabilityMode(ch).Aw + StabilityModeCoefs(a).b
                    TxtAwAdjust_StabilityMode_Adj(ch + 1).Text = ResultAdj.ToString("0.000")
                    Exit For
                End If
            Next a '直線を求める
        Next ch

        Call Button_Enable()
    End Sub

    Private Sub BtnChConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChConfig.Click
        ' ShowDialog blocks until FrmChConfig closes, and the instance is disposed afterwards.
        FrmChConfig.ShowDialog()
        FrmChConfig.Dispose()
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        Me.Close()
        Me.Dispose()
    End Sub

    '==============================================================================
    '   サブルーチン
    '==============================================================================
    Private Sub Button_Disable()
        ' Disables the groups and navigation buttons while a handler runs, since the handlers wait
        ' in place for device requests; the handlers call Button_Enable before returning.
        GrpCalCoefsAlarm.Enabled = False
        GrpCellTempMonitor.Enabled = False
        GrpAwAdjust.Enabled = False
        GrpCellManage.Enabled = False
        BtnChConfig.Enabled = False
        BtnBack.Enabled = False
    End Sub

    Private Sub Button_Enable()
        ' Re-enables everything, but the two calculate buttons, BtnFileSave and BtnCellSave follow
        ' myCellDataLoadFlag, so they stay off until a cell load has succeeded.
        GrpCalCoefsAlarm.Enabled = True
        GrpCellTempMonitor.Enabled = True
        GrpAwAdjust.Enabled = True
        BtnAdjValueCalc_QuickMode.Enabled = myCellDataLoadFlag
        BtnAdjValueCalc_StabilityMode.Enabled = myCellDataLoadFlag
        GrpCellManage.Enabled = True
        BtnFileSave.Enabled = myCellDataLoadFlag
        BtnCellSave.Enabled = myCellDataLoadFlag
        BtnChConfig.Enabled = True
        BtnBack.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads Quick and then Stability coefficients from the channel given by the
    ''' CboChSelect_CellLoad index plus one; unlike the other channel combos, no index here means
    ''' all channels. It returns 1 only when both reads answer OK, and 0 otherwise. The Stability
    ''' read is attempted only after the Quick read succeeds. The success message appears once,
    ''' after the second read, and each error code gets its own message.
    ''' </summary>
    Private Function MakerSetup_Get_AwAdjust(ByRef QuickLineType As Integer, ByRef QuickCoefs() As AwAdjustCoefs_t, _
                                             ByRef StabilityLineType As Integer, ByRef StabilityCoefs() As AwAdjustCoefs_t) As Integer
        Dim Result As EnumCOMM_RESPONSE
        Dim cn_int As Integer

        ' Nothing for an Integer is 0, so the result stays 0 when the cell is not connected.
        MakerSetup_Get_AwAdjust = Nothing

        cn_int = Comm_CH_To_CN_Convert(CboChSelect_CellLoad.SelectedIndex + 1)
        If CellStatus(cn_int).Connect = False Then
            Call DispMessage_Error_NotAccept()
        Else
            ' CN_Number is set before the request flag is raised. The empty loop then spins until
            ' the flag is cleared, after which the result field holds the answer.
            CN_Number = cn_int
            CellAwAdjust_Quick_Get_SendRequest = True
            Do
            Loop Until CellAwAdjust_Quick_Get_SendRequest = False
            Result = CellAwAdjust_Quick_Get_CommResult

            Select Case Result
                Case EnumCOMM_RESPONSE.COMM_RES_OK
                    ' On OK, the ByRef outputs take the line type and coefficient array held in
                    ' Comm.
                    QuickLineType = Comm.AwAdjust_Quick_LineType
                    QuickCoefs = Comm.AwAdjust_Quick_Coefs
                    MakerSetup_Get_AwAdjust = 1
                Case EnumCOMM_RESPONSE.COMM_RES_ERROR_VALUE
                    MakerSetup_Get_AwAdjust = 0
                    Call DispMessage_Finish_MakerSetup_Get_AwAdjust(MakerSetup_Get_AwAdjust)
                Case EnumCOMM_RESPONSE.COMM_RES_ERROR_NOTACCEPT
                    Call DispMessage_Error_NotAccept()
                    MakerSetup_Get_AwAdjust = 0
                Case EnumCOMM_RESPONSE.COMM_RES_ERROR_EEPROM
                    MakerSetup_Get_AwAdjust = 0
                    Call DispMessage_Finish_MakerSetup_Get_AwAdjust(MakerSetup_Get_AwAdjust)
                Case EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
                    Call DispMessage_Error_CommTimeout()
                    MakerSetup_Get_AwAdjust = 0
                Case Else
                    MakerSetup_Get_AwAdjust = 0
            End Select

            If MakerSetup_Get_AwAdjust Then
                MakerSetup_Get_AwAdjust = -1
                CellAwAdjust_Stability_Get_SendRequest = True
                Do
                Loop Until CellAwAdjust_Stability_Get_SendRequest = False
                Result = CellAwAdjust_Stability_Get_CommResult

                Select Case Result
                    Case EnumCOMM_RESPONSE.COMM_RES_OK
                        StabilityLineType = Comm.AwAdjust_Stability_LineType
                        StabilityCoefs = Comm.AwAdjust_Stability_Coefs
                        MakerSetup_Get_AwAdjust = 1
                        Call DispMessage_Finish_MakerSetup_Get_AwAdjust(MakerSetup_Get_AwAdjust)
                    Case EnumCOMM_RESPONSE.COMM_RES_ERROR_VALUE
                        MakerSetup_Get_AwAdjust = 0
                        Call DispMessage_Finish_MakerSetup_Get_AwAdjust(MakerSetup_Get_AwAdjust)
                    Case EnumCOMM_RESPONSE.COMM_RES_ERROR_NOTACCEPT
                        Call DispMessage_Error_NotAccept()
                        MakerSetup_Get_AwAdjust = 0
                    Case EnumCOMM_RESPONSE.COMM_RES_ERROR_EEPROM
                        MakerSetup_Get_AwAdjust = 0
                        Call DispMessage_Finish_MakerSetup_Get_AwAdjust(MakerSetup_Get_AwAdjust)
                    Case EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
                        Call DispMessage_Error_CommTimeout()
                        MakerSetup_Get_AwAdjust = 0
                    Case Else
                        MakerSetup_Get_AwAdjust = 0
                End Select
            End If
        End If

        Return MakerSetup_Get_AwAdjust
    End Function

    ''' <summary>
    ''' Sends the Quick data already placed in Comm to cell cn. CN_Number is set before the flag is
    ''' raised, the loop waits until the flag is cleared, and the result field is returned. The loop
    ''' leaves only when the flag is cleared; a timeout is reported through the result value.
    ''' </summary>
    Private Function MakerSetup_Set_QuickMode_AwAdjust(ByVal cn As Integer) As EnumCOMM_RESPONSE

        CN_Number = cn

        AwAdjust_Quick_SendRequest = True
        Do
        Loop Until AwAdjust_Quick_SendRequest = False
        MakerSetup_Set_QuickMode_AwAdjust = AwAdjust_Quick_CommResult

    End Function

    ''' <summary>
    ''' Same flag-and-wait pattern for the Stability data staged in Comm.
    ''' </summary>
    Private Function MakerSetup_Set_StabilityMode_AwAdjust(ByVal cn As Integer) As EnumCOMM_RESPONSE

        CN_Number = cn

        AwAdjust_Stability_SendRequest = True
        Do
        Loop Until AwAdjust_Stability_SendRequest = False
        MakerSetup_Set_StabilityMode_AwAdjust = AwAdjust_Stability_CommResult

    End Function

    ''' <summary>
    ''' Same flag-and-wait pattern for the CalCoefsAlarm request, taking no cell number argument.
    ''' </summary>
    Private Function MakerSetup_Set_CalCoefsAlarm() As EnumCOMM_RESPONSE

        'フラグを立てタスク内で処理開始
        CalCoefsAlarm_SendRequest = True

        Do
        Loop Until CalCoefsAlarm_SendRequest = False
        'タスク内で受信終了後、フラグが元に戻る

        Return CalCoefsAlarm_CommResult

    End Function
    '==============================================================================
    'AWQuickモード　調整値テキストボックスチェック
    '==============================================================================
    Private Sub TxtAwAdjust_QuickMode_Aw_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtAwAdjust_QuickMode_Aw6.Validating, TxtAwAdjust_QuickMode_Aw5.Validating, TxtAwAdjust_QuickMode_Aw4.Validating, TxtAwAdjust_QuickMode_Aw3.Validating, TxtAwAdjust_QuickMode_Aw2.Validating, TxtAwAdjust_QuickMode_Aw1.Validating

        ' Shared by all six Quick Aw boxes; the box number is the last character of the control
        ' name, so TxtAwAdjust_QuickMode_Aw3 gives 3 and QuickMode(2). A number in 0..1 is stored.
        ' An out-of-range number shows a message and cancels, so focus stays in the box.
        ' Non-numeric text cancels silently, and an empty box is accepted with QuickMode left
        ' unchanged.
        Dim myTb As TextBox
        Dim myTbNum As Integer
        Dim tempValue As Single

        myTb = DirectCast(sender, TextBox)
        myTbNum = CInt(myTb.Name.Substring(myTb.Name.Length - 1, 1))

        If IsNumeric(myTb.Text) Then
            tempValue = CSng(myTb.Text)
            If tempValue >= 0 And tempValue <= 1 Then   '数値が0以上1以下の場合True
                QuickMode(myTbNum - 1).Aw = tempValue
            Else
                Call DispMessage_Error_Aw_Range()
                e.Cancel = True
            End If
        Else
            If myTb.Text <> "" Then
                e.Cancel = True
            End If
        End If

        Exit Sub

    End Sub

    Private Sub TxtAwAdjust_QuickMode_Aw_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAwAdjust_QuickMode_Aw6.Validated, TxtAwAdjust_QuickMode_Aw5.Validated, TxtAwAdjust_QuickMode_Aw4.Validated, TxtAwAdjust_QuickMode_Aw3.Validated, TxtAwAdjust_QuickMode_Aw2.Validated, TxtAwAdjust_QuickMode_Aw1.Validated

        ' Runs only after Validating accepted the text and rewrites the box from QuickMode with
        ' three decimals, so "0.5" becomes "0.500". An emptied box shows the value stored before
        ' instead of staying blank.
        Dim myTb As TextBox
        Dim myTbNum As Integer

        myTb = DirectCast(sender, TextBox)
        myTbNum = CInt(myTb.Name.Substring(myTb.Name.Length - 1, 1))

        myTb.Text = QuickMode(myTbNum - 1).Aw.ToString("0.000")

    End Sub
    '------------------------------------------------------------------------------
    Private Sub TxtAwAdjust_QuickMode_Adj_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtAwAdjust_QuickMode_Adj6.Validating, TxtAwAdjust_QuickMode_Adj5.Validating, TxtAwAdjust_QuickMode_Adj4.Validating, TxtAwAdjust_QuickMode_Adj3.Validating, TxtAwAdjust_QuickMode_Adj2.Validating, TxtAwAdjust_QuickMode_Adj1.Validating

        ' Same scheme for the Quick Adjust boxes, with the accepted range −1..1 instead of 0..1.
        Dim myTb As TextBox
        Dim myTbNum As Integer
        Dim tempValue As Single

        myTb = DirectCast(sender, TextBox)
        myTbNum = CInt(myTb.Name.Substring(myTb.Name.Length - 1, 1))

        If IsNumeric(myTb.Text) Then
            tempValue = CSng(myTb.Text)
            If tempValue >= -1 And tempValue <= 1 Then   '数値が-1以上1以下の場合True
                QuickMode(myTbNum - 1).Adjust = tempValue
            Else
                Call DispMessage_Error_Adj_Range()
                e.Cancel = True
            End If
        Else
            If myTb.Text <> "" Then
                e.Cancel = True
            End If
        End If
        Exit Sub

    End Sub

    Private Sub TxtAwAdjust_QuickMode_Adj_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAwAdjust_QuickMode_Adj6.Validated, TxtAwAdjust_QuickMode_Adj5.Validated, TxtAwAdjust_QuickMode_Adj4.Validated, TxtAwAdjust_QuickMode_Adj3.Validated, TxtAwAdjust_QuickMode_Adj2.Validated, TxtAwAdjust_QuickMode_Adj1.Validated

        ' Rewrites the Adjust box from QuickMode with three decimals, restoring the previous value
        ' when the box was emptied.
        Dim myTb As TextBox
        Dim myTbNum As Integer

        myTb = DirectCast(sender, TextBox)
        myTbNum = CInt(myTb.Name.Substring(myTb.Name.Length - 1, 1))

        myTb.Text = QuickMode(myTbNum - 1).Adjust.ToString("0.000")

    End Sub

    '==============================================================================
    'AW安定性モード　調整値テキストボックスチェック
    '==============================================================================
    Private Sub TxtAwAdjust_StabilityMode_Aw_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtAwAdjust_StabilityMode_Aw6.Validating, TxtAwAdjust_StabilityMode_Aw5.Validating, TxtAwAdjust_StabilityMode_Aw4.Validating, TxtAwAdjust_StabilityMode_Aw3.Validating, TxtAwAdjust_StabilityMode_Aw2.Validating, TxtAwAdjust_StabilityMode_Aw1.Validating

        ' Stability Aw boxes use the same name-digit indexing and 0..1 range as the Quick Aw
        ' boxes, storing into StabilityMode.
        Dim myTb As TextBox
        Dim myTbNum As Integer
        Dim tempValue As Single

        myTb = DirectCast(sender, TextBox)
        myTbNum = CInt(myTb.Name.Substring(myTb.Name.Length - 1, 1))

        If IsNumeric(myTb.Text) Then
            tempValue = CSng(myTb.Text)
            If tempValue >= 0 And tempValue <= 1 Then   '数値が0以上1以下の場合True
                StabilityMode(myTbNum - 1).Aw = tempValue
            Else
                Call DispMessage_Error_Aw_Range()
                e.Cancel = True
            End If
        Else
            If myTb.Text <> "" Then
                e.Cancel = True
            End If
        End If

        Exit Sub

    End Sub

    Private Sub TxtAwAdjust_StabilityMode_Aw_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAwAdjust_StabilityMode_Aw6.Validated, TxtAwAdjust_StabilityMode_Aw5.Validated, TxtAwAdjust_StabilityMode_Aw4.Validated, TxtAwAdjust_StabilityMode_Aw3.Validated, TxtAwAdjust_StabilityMode_Aw2.Validated, TxtAwAdjust_StabilityMode_Aw1.Validated

        ' Rewrites the Stability Aw box from StabilityMode with three decimals.
        Dim myTb As TextBox
        Dim myTbNum As Integer

        myTb = DirectCast(sender, TextBox)
        myTbNum = CInt(myTb.Name.Substring(myTb.Name.Length - 1, 1))

        myTb.Text = StabilityMode(myTbNum - 1).Aw.ToString("0.000")

    End Sub

    Private Sub TxtAwAdjust_StabilityMode_Adj_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtAwAdjust_StabilityMode_Adj6.Validating, TxtAwAdjust_StabilityMode_Adj5.Validating, TxtAwAdjust_StabilityMode_Adj4.Validating, TxtAwAdjust_StabilityMode_Adj3.Validating, TxtAwAdjust_StabilityMode_Adj2.Validating, TxtAwAdjust_StabilityMode_Adj1.Validating

        ' Stability Adjust boxes accept −1..1 and store into StabilityMode, cancelling on
        ' out-of-range or non-numeric text.
        Dim myTb As TextBox
        Dim myTbNum As Integer
        Dim tempValue As Single

        myTb = DirectCast(sender, TextBox)
        myTbNum = CInt(myTb.Name.Substring(myTb.Name.Length - 1, 1))

        If IsNumeric(myTb.Text) Then
            tempValue = CSng(myTb.Text)
            If tempValue >= -1 And tempValue <= 1 Then  '数値が-1以上1以下の場合True
                StabilityMode(myTbNum - 1).Adjust = tempValue
            Else
                Call DispMessage_Error_Adj_Range()
                e.Cancel = True
            End If
        Else
            If myTb.Text <> "" Then
                e.Cancel = True
            End If
        End If
        Exit Sub

    End Sub

    Private Sub TxtAwAdjust_StabilityMode_Adj_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAwAdjust_StabilityMode_Adj6.Validated, TxtAwAdjust_StabilityMode_Adj5.Validated, TxtAwAdjust_StabilityMode_Adj4.Validated, TxtAwAdjust_StabilityMode_Adj3.Validated, TxtAwAdjust_StabilityMode_Adj2.Validated, TxtAwAdjust_StabilityMode_Adj1.Validated

        ' Rewrites the Stability Adjust box from StabilityMode with three decimals, restoring the
        ' previous value when the box was emptied.
        Dim myTb As TextBox
        Dim myTbNum As Integer

        myTb = DirectCast(sender, TextBox)
        myTbNum = CInt(myTb.Name.Substring(myTb.Name.Length - 1, 1))

        myTb.Text = StabilityMode(myTbNum - 1).Adjust.ToString("0.000")

    End Sub

    ' ******************* ↑　Maker_Setup　END　↑　**********************
End Class
