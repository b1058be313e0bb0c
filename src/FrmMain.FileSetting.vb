' Shows each channel's measurement state, chart and result file name settings, and runs the
' display timer for the main form. Per-channel controls are found at run time by name: an accessor
' turns a 1-based channel number into a two-digit suffix (3 gives "_No03") and looks the control
' up among the direct children of that channel's group box. File-naming events copy control values
' into FileSetting and then call Make_FileNameSample, which builds the preview label from
' FileSetting and checks it with IsValidFileName and CorrectFileName. The chart holds one series
' per channel at index channel minus one, with time in days on the X axis.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "グラフ"
#Region "データクリア"
    ''' <summary>
    ''' グラフのデータクリア 指定チャンネル分を初期化する
    ''' </summary>
    Private Sub Graph_ChDataClear(ByVal ch As Integer)
        Dim sr As Series

        ' Channels are 1-based and series are 0-based. After clearing, one point at the origin is
        ' put back so the channel's line starts at (0,0).
        sr = Chart1.Series(ch - 1)
        sr.Points.Clear()
        sr.Points.AddXY(0, 0)
    End Sub

#End Region

#Region "データ追加"
    ''' <summary>
    ''' ''Series(Index-1)'0ch始まりなので-1しておく
    ''' </summary>
    ''' <param name="Index">1.4</param>
    ''' <param name="time">時間(秒単位)</param>
    ''' <param name="value">測定結果</param>
    Private Sub Graph_Add(ByVal Index As Integer, _
                           ByVal time As Integer, _
                           ByVal value As Single)
        Dim CalTime As Double
        '' 開始から経過時間を日数に換算
        CalTime = time / SEC_OF_DAY


        Chart1.Series(Index - 1).Points.AddXY(CalTime, value)
        ' The axis maximum grows by only one AXIS_TIME_60MIN step per call. A point that lands
        ' more than one step past the maximum stays beyond it until later calls extend the axis
        ' further.
        If CalTime > Chart1.ChartAreas(0).AxisX.Maximum Then
            Chart1.ChartAreas(0).AxisX.Maximum += AXIS_TIME_60MIN
        End If

    End Sub

#End Region

#End Region

#Region "個別No画面関係"
#Region "No表示ダイアログ"

#Region "表示 誤差、温度"

#Region "クリア"
    ''' <summary>
    ''' チャンネル区画内のもろもろをなかった状態にする
    ''' </summary>
    ''' <param name="Index">チャンネルデータ</param>
    Private Sub Disp_Bar(ByVal Index As Integer)
        ' "----" is the placeholder for a channel with nothing to show, used both here and after
        ' an error.
        LblMeasureData(Index).Text = "----"
        LblCellTemp(Index).Text = "----"
    End Sub

#End Region

#Region "表示"
    ''' <summary>
    ''' 測定状態と温度を表示
    ''' </summary>
    ''' <param name="Index">チャンネルデータ</param>
    ''' <param name="No">連番等の必要情報</param>
    Private Sub Disp_BarStream(ByVal Index As Integer, _
                        ByVal No As Integer)

        LblMeasureData(Index).Text = AgingString(No)
        ' Temp is a shared field rather than a parameter, so whichever channel is drawn gets its
        ' current value, formatted to one decimal (23.456 shows as "23.5").
        LblCellTemp(Index).Text = Temp.ToString("0.0")

    End Sub
#End Region
#End Region

#Region "NG"
    ''' <summary>
    ''' ''個別No画面関係 error NG  
    ''' </summary>
    ''' <param name="Index">チャンネル関連データ</param>
    ''' <param name="err">エラーID番等</param>
    Private Sub Disp_Error(ByVal Index As Integer,
                           ByVal err As Integer)
        ' For example, err = 3 shows as "Err3".
        LblMeasureData(Index).Text = String.Format("Err{0}", err.ToString)
        LblCellTemp(Index).Text = "----"
        'Led関係
        If Led_ErrorStatus(Index) Then
            Led_Red_OFF(Index)
        Else
            Led_Red_ON(Index)
        End If
    End Sub
#End Region

#Region "その他"
#Region "測定キャンセル(全CH)"
    ''' <summary>
    ''' Stops every channel at once. It clears MeasureFlag, raises CellAllStop_SendRequest, then
    ''' resets each channel's screen, LED, log file and status before clearing the chart.
    ''' </summary>
    Private Sub AllCell_MeasureCancel()
        Dim No As Integer

        MeasureFlag = False
        CellAllStop_SendRequest = True

        For CH As Integer = 1 To MAX_CH
            ' Screen controls are indexed by channel number CH, but CellStatus is indexed by the
            ' converted number No. The two must not be mixed up.
            No = Comm_CH_To_CN_Convert(CH)
            CellStatus(No).ElapsedTime = 0
            Disp_Bar(CH)
            Led_OFF(CH)     'LED消灯
            'ファイル関係クローズ
            FileWriter_Close(CH)
            ' Left as if the cell were taken out, so a cell still plugged in is taken as newly
            ' connected and gets a new log file instead of rows written to the closed one.
            CellStatus(No).PrevConnect = False
            CellStatus(No).BuzzerFlag = False
            ' Turning bulk save back on lets the user change that choice again once measurement
            ' has been cancelled.
            ChkBulkSave(CH).Enabled = True

        Next
        'グラフ
        Graph_DataClear()
    End Sub
#End Region

#End Region
#End Region
#End Region

#Region "一括ファイル保存（ユーザー選択時）"

    Private Sub BtnUserFileNameAllSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUserFileNameAllSet.Click
        ' Setting a channel's Text fires TxtUserFileName_TextChanged whenever the text actually
        ' changes. That handler stores the text in FileSetting.UserText and refreshes the sample,
        ' so neither needs doing here.
        FileSetting.UserText_All = TxtUserFileNameAll.Text

        For CH As Integer = 1 To MAX_CH
            If ChkAddUserText(CH).Checked Then
                TxtUserFileName(CH).Text = TxtUserFileNameAll.Text
            End If
        Next

    End Sub


    Private Sub ChkAddNo_CheckedCHanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAddNo.CheckedChanged
        FileSetting.AddNo = ChkAddNo.Checked

        ' Only channels with user text checked need a new sample: the other branch of
        ' Make_FileNameSample ignores AddNo and the date settings. The loop stops at
        ' DeviceInfo.UseCH rather than MAX_CH.
        For CH As Integer = 1 To DeviceInfo.UseCH
            If ChkAddUserText(CH).Checked Then
                Make_FileNameSample(CH)
            End If
        Next

    End Sub

    Private Sub ChkAddDateTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAddDateTime.CheckedChanged

        FileSetting.AddDateTime = ChkAddDateTime.Checked
        ' The before/after choice means nothing without a timestamp, so it is only editable while
        ' date and time are added.
        CboDateTimeBeforeAfter.Enabled = ChkAddDateTime.Checked

        For CH As Integer = 1 To DeviceInfo.UseCH
            If ChkAddUserText(CH).Checked Then
                Make_FileNameSample(CH)
            End If
        Next

    End Sub
    Private Sub CboDateTimeBeforeAfter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDateTimeBeforeAfter.SelectedIndexChanged

        ' Index 0 puts the timestamp before the user text. Any other index, including -1 when
        ' nothing is selected, puts it after.
        FileSetting.DateTimeBeforeAfter = CboDateTimeBeforeAfter.SelectedIndex

        For CH As Integer = 1 To DeviceInfo.UseCH
            If ChkAddUserText(CH).Checked Then
                Make_FileNameSample(CH)
            End If
        Next

    End Sub

    Private Sub ChkAddUserText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ChkAddUserText_No01.CheckedChanged, ChkAddUserText_No02.CheckedChanged, ChkAddUserText_No03.CheckedChanged, ChkAddUserText_No04.CheckedChanged, ChkAddUserText_No05.CheckedChanged, _
        ChkAddUserText_No06.CheckedChanged, ChkAddUserText_No07.CheckedChanged, ChkAddUserText_No08.CheckedChanged, ChkAddUserText_No09.CheckedChanged, ChkAddUserText_No10.CheckedChanged, _
        ChkAddUserText_No11.CheckedChanged, ChkAddUserText_No12.CheckedChanged, ChkAddUserText_No13.CheckedChanged, ChkAddUserText_No14.CheckedChanged, ChkAddUserText_No15.CheckedChanged, ChkAddUserText_No16.CheckedChanged

        ' Tag must hold the same channel number as the control's "_NoNN" name suffix, because the
        ' accessors rebuild the name from that number.
        Dim CH As Integer = CInt(CType(sender, CheckBox).Tag)

        ' The text box is usable only while its channel adds user text, and the setting is saved
        ' before the sample is rebuilt from FileSetting.
        TxtUserFileName(CH).Enabled = ChkAddUserText(CH).Checked
        FileSetting.AddUserText(CH) = ChkAddUserText(CH).Checked
        'サンプル作成
        Make_FileNameSample(CH)
    End Sub

    Private Sub TxtUserFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    TxtUserFileName_No01.TextChanged, TxtUserFileName_No02.TextChanged, TxtUserFileName_No03.TextChanged, TxtUserFileName_No04.TextChanged, TxtUserFileName_No05.TextChanged, _
    TxtUserFileName_No06.TextChanged, TxtUserFileName_No07.TextChanged, TxtUserFileName_No08.TextChanged, TxtUserFileName_No09.TextChanged, TxtUserFileName_No10.TextChanged, _
    TxtUserFileName_No11.TextChanged, TxtUserFileName_No12.TextChanged, TxtUserFileName_No13.TextChanged, TxtUserFileName_No14.TextChanged, TxtUserFileName_No15.TextChanged, TxtUserFileName_No16.TextChanged

        Dim CH As Integer = CInt(CType(sender, TextBox).Tag)

        ' The raw text is stored even if it contains invalid characters. Only the sample shows a
        ' corrected form.
        FileSetting.UserText(CH) = TxtUserFileName(CH).Text
        'サンプル作成

        Make_FileNameSample(CH)

    End Sub

    Private Sub ChkBulkSave_No01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ChkBulkSave_No01.CheckedChanged, ChkBulkSave_No02.CheckedChanged, ChkBulkSave_No03.CheckedChanged, ChkBulkSave_No04.CheckedChanged, ChkBulkSave_No05.CheckedChanged, _
        ChkBulkSave_No06.CheckedChanged, ChkBulkSave_No07.CheckedChanged, ChkBulkSave_No08.CheckedChanged, ChkBulkSave_No09.CheckedChanged, ChkBulkSave_No10.CheckedChanged, _
        ChkBulkSave_No11.CheckedChanged, ChkBulkSave_No12.CheckedChanged, ChkBulkSave_No13.CheckedChanged, ChkBulkSave_No14.CheckedChanged, ChkBulkSave_No15.CheckedChanged, ChkBulkSave_No16.CheckedChanged

        Dim CH As Integer = CInt(CType(sender, CheckBox).Tag)
        Dim flg As Boolean

        FileSetting.BulkSaveFlag(CH) = ChkBulkSave(CH).Checked
        ' When bulk save is on, every per-channel naming control is disabled.
        flg = Not ChkBulkSave(CH).Checked

        ChkAddUserText(CH).Enabled = flg
        If flg Then
            ' When bulk save is turned off, the text box goes back to following its own checkbox,
            ' the same rule ChkAddUserText_CheckedChanged applies.
            TxtUserFileName(CH).Enabled = ChkAddUserText(CH).Checked
        Else
            TxtUserFileName(CH).Enabled = flg
        End If

        LblFileNameSampleTitle(CH).Enabled = flg
        LblFileNameSample(CH).Enabled = flg

    End Sub

    ''' <summary>
    ''' サンプルファイル名を作る
    ''' </summary>
    ''' <param name="Index">チャンネルデータ</param>
    ''' <remarks>測定結果ファイルのサンプルを作る</remarks>
    Private Sub Make_FileNameSample(ByVal Index As Integer)

        Dim fn As String
        Dim ForeColor As Color

        With FileSetting
            ' User text is used only when it is both enabled and non-empty. With UserText "cellA",
            ' AddDateTime, before (0) and AddNo on channel 3, the result is the timestamp,
            ' "_cellA", then "_No3". The channel number is not zero-padded here.
            If .AddUserText(Index) And .UserText(Index) <> "" Then
                fn = .UserText(Index)
                If .AddDateTime Then
                    If .DateTimeBeforeAfter = 0 Then
                        fn = Now.ToString("yyyyMMddHHmmss_") & fn
                    Else
                        fn = fn & Now.ToString("_yyyyMMddHHmmss")
                    End If
                End If

                If .AddNo Then
                    fn = String.Format("{0}_No{1}", fn, Index.ToString)
                End If
            Else
                ' Without user text, the name is always timestamp_NoN, whatever AddNo and the date
                ' settings say.
                fn = String.Format("{0}_No{1}", Now.ToString("yyyyMMddHHmmss"), Index.ToString)
            End If

        End With

        ' An invalid name is previewed in corrected form, with the text box turned red. Black
        ' means the text as typed is usable.
        If IsValidFileName(fn) Then
            ForeColor = Color.Black
            LblFileNameSample(Index).Text = fn & ".csv"
        Else
            ForeColor = Color.Red
            LblFileNameSample(Index).Text = CorrectFileName(fn) & ".csv"
        End If

        TxtUserFileName(Index).ForeColor = ForeColor

    End Sub

    '' 有効なファイル名か調べる
    Private Function IsValidFileName(ByVal name As String) As Boolean

        ' InStr returns a 1-based position, or 0 when the character is absent. An empty string
        ' therefore passes as valid.
        If name Is Nothing Then Return False
        Dim invalidChars() As Char = IO.Path.GetInvalidFileNameChars()
        For Each c As Char In invalidChars
            If InStr(name, c) > 0 Then Return False
        Next
        Return True

    End Function

    '' 無効な文字を'_'に置換して、返す
    Private Function CorrectFileName(ByVal name As String) As String

        Dim invalidChars() As Char = IO.Path.GetInvalidFileNameChars()
        For Each c As Char In invalidChars
            ' Each invalid character is replaced everywhere it occurs. On Windows, "a/b:c" becomes
            ' "a_b_c".
            name = name.Replace(c.ToString, "_")
        Next
        Return name
    End Function

    Private Sub TxtBulkSaveFileName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtBulkSaveFileName.KeyDown
        ' Escape restores the last name committed by the Validating handler and throws away the
        ' unsaved edit.
        If e.KeyValue = Keys.Escape Then TxtBulkSaveFileName.Text = FileSetting.BulkSaveFileName  ' ESCキーが押されたとき元に戻す
    End Sub

    Private Sub TxtBulkSaveFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBulkSaveFileName.TextChanged

        Dim ForeColor As Color

        ' Only the colour changes while typing. Nothing is stored until Validating runs.
        If IsValidFileName(TxtBulkSaveFileName.Text) Then
            ForeColor = Color.Black
        Else
            ForeColor = Color.Red
        End If

        TxtBulkSaveFileName.ForeColor = ForeColor
    End Sub

    Private Sub TxtBulkSaveFileName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtBulkSaveFileName.Validating
        ' Blank or whitespace-only input falls back to a default name. A valid name is stored
        ' untrimmed.
        If Trim(TxtBulkSaveFileName.Text) = "" Then
            TxtBulkSaveFileName.Text = "CollectiveSaveFile"
            FileSetting.BulkSaveFileName = TxtBulkSaveFileName.Text
        ElseIf IsValidFileName(TxtBulkSaveFileName.Text) Then
            FileSetting.BulkSaveFileName = TxtBulkSaveFileName.Text
        Else
            ' Cancelling keeps focus in the box until the name is valid or blank, so FileSetting
            ' never receives an invalid bulk save name.
            e.Cancel = True
        End If
    End Sub

#End Region

    Private Function GrpNo(ByVal Index As Integer) As GroupBox
        Dim str As String


        str = String.Format("GrpNo{0}", Index.ToString("00"))
        ' Only the form's direct children are searched. An unmatched name gives Nothing rather
        ' than an error, so callers using the result would fail at that point.
        GrpNo = CType(Me.Controls(str), GroupBox)
    End Function
    ''' <summary>
    ''' 指定したチャンネルの測定値表示ラベル
    ''' </summary>
    ''' <param name="Index">チャンネルデータ</param>
    Private Function LblMeasureData(ByVal Index As Integer) As Label
        Dim str As String

        str = String.Format("LblMeasureData_No{0}", Index.ToString("00"))
        ' The label must sit directly inside its channel's GrpNoNN box. Controls nested deeper are
        ' not found.
        LblMeasureData = CType(GrpNo(Index).Controls(str), Label)
    End Function
    ''' <summary>
    ''' 指定したチャンネルの温度表示ラベル
    ''' </summary>
    ''' <param name="Index">チャンネルデータ</param>
    Private Function LblCellTemp(ByVal Index As Integer) As Label
        Dim str As String

        str = String.Format("LblCellTemp_No{0}", Index.ToString("00"))
        LblCellTemp = CType(GrpNo(Index).Controls(str), Label)
    End Function
    ''' <summary>
    ''' 指定したチャンネルのLEDラベル
    ''' </summary>
    ''' <param name="Index">チャンネルデータ</param>
    Private Function LblLed(ByVal Index As Integer) As Label
        Dim str As String

        str = String.Format("LblLed_No{0}", Index.ToString("00"))
        LblLed = CType(GrpNo(Index).Controls(str), Label)
    End Function

    Private Function GrpFileSetting(ByVal Index As Integer) As GroupBox
        Dim str As String

        str = String.Format("GrpFileSetting_No{0}", Index.ToString("00"))
        ' The file-setting groups live under PnlFileSetting, not the form, and every file-name
        ' control accessor below goes through this lookup.
        GrpFileSetting = CType(PnlFileSetting.Controls(str), GroupBox)
    End Function

    Private Function ChkAddUserText(ByVal Index As Integer) As CheckBox
        Dim str As String

        str = String.Format("ChkAddUserText_No{0}", Index.ToString("00"))
        ChkAddUserText = CType(GrpFileSetting(Index).Controls(str), CheckBox)
    End Function

    Private Function TxtUserFileName(ByVal Index As Integer) As TextBox
        Dim str As String

        str = String.Format("TxtUserFileName_No{0}", Index.ToString("00"))
        TxtUserFileName = CType(GrpFileSetting(Index).Controls(str), TextBox)
    End Function


    Private Function LblFileNameSampleTitle(ByVal Index As Integer) As Label
        Dim str As String

        str = String.Format("LblFileNameSampleTitle_No{0}", Index.ToString("00"))
        LblFileNameSampleTitle = CType(GrpFileSetting(Index).Controls(str), Label)
    End Function
    Private Function LblFileNameSample(ByVal Index As Integer) As Label
        Dim str As String

        str = String.Format("LblFileNameSample_No{0}", Index.ToString("00"))
        LblFileNameSample = CType(GrpFileSetting(Index).Controls(str), Label)
    End Function
    Private Function ChkBulkSave(ByVal Index As Integer) As CheckBox
        Dim str As String

        str = String.Format("ChkBulkSave_No{0}", Index.ToString("00"))
        ChkBulkSave = CType(GrpFileSetting(Index).Controls(str), CheckBox)
    End Function

    Private Sub TmrTick_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrTick.Tick
        '経過時間を計算。0になったときの処理を行う
        TimeCount += 1
        If TimeCount >= 2 Then
            TimeCount = 0        'カウンタ
            TimeCount_ZeroFlag = True
            Dtm = Now.ToString("yyyy/MM/dd HH:mm:ss")
        End If

        '表示更新
        Disp_Update()
        ' The flag is true only while this tick's Disp_Update runs. Code reading it outside that
        ' call always sees False.
        TimeCount_ZeroFlag = False

        '通信エラーのときプログラム終了
        If CommErrorFlag Then
            ' The timer is stopped before closing, so no further tick runs Disp_Update while the
            ' form shuts down.
            TmrTick.Stop()
            Me.Close()

        End If
    End Sub

    Private Sub TmrCommTimeout_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrCommTimeout.Tick
        'タイムアウトが発生した、無応答で処理中断
        CommTimeoutFlag = True
    End Sub

    Private Sub MnuLanguage_Japanese_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuLanguage_Japanese.Click
        Dim Lang As String

        Lang = "ja-JP"

        ' The two language menu items are kept mutually exclusive by hand.
        MnuLanguage_English.Checked = False
        MnuLanguage_Japanese.Checked = True       'メニューにチェック

        ' The culture name is stored in SetData before Reg_Save_Language is called.
        SetData.Language = Lang
        'レジストリに書き込み
        Reg_Save_Language()

        DispMessage_Info_ChangeLanguage()

    End Sub

    Private Sub MnuLanguage_English_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuLanguage_English.Click

        Dim Lang As String


        Lang = "en-US"

        MnuLanguage_Japanese.Checked = False
        MnuLanguage_English.Checked = True       'メニューにチェック

        SetData.Language = Lang
        Reg_Save_Language()

        DispMessage_Info_ChangeLanguage()
    End Sub
End Class
