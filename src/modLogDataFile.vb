' Writes measurement logs as Shift-JIS text files, reads them back, and appends quick-mode results
' to a CSV file. Save_LogData writes an "AW-Multi" first line, then label,value lines whose labels
' come from resources, then optional numbered log rows taken from the LogData array. Get_LogData
' checks that first line, then matches the first comma field of each later line against paired
' Japanese and English labels. It fills LogFileInfo, which it does not receive as a parameter.
' Save_CSVData_QuickMode appends one result row per call and writes its two header lines only when
' the file did not exist before the call.
Option Explicit On

Module modLogDataFile
    '######################################################################################################
    'サブルーチン名     :Save_LogData
    '
    'パラメータIn       :FileName   ファイル名
    'パラメータOut      :LogFileInfo  ログファイル構造体
    '               :LogData  測定データ構造体
    '機能               :データファイルを保存する
    '作成日   更新      :2018/02/20
    '変更箇所           :
    '######################################################################################################
    Sub Save_LogData(ByVal FileName As String, ByRef LogFileInfo As LogFileInfo_t, ByRef LogData() As MeasureData_t)

        Dim fp As System.IO.StreamWriter
        Dim i As Integer

        ' Only the name without its directory is recorded in the file-name line.
        Dim FileTitle As String = System.IO.Path.GetFileName(FileName)

        'ファイルの新規作成（上書き）
        fp = My.Computer.FileSystem.OpenTextFileWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
        ' The file was opened with append False, so an existing file is truncated. Finally closes
        ' the writer even when a write throws, and with no Catch that exception still reaches the
        ' caller.
        Try

        '装置名称
        fp.WriteLine("AW-Multi")

        'ファイル名
        fp.WriteLine(My.Resources.FILE_TITLE_SAVE_FILE_NAME & "," & FileTitle)

        '測定日時
        fp.WriteLine(My.Resources.FILE_TITLE_MEASURE_DATETIME & "," & LogFileInfo.LogFileData.MeasureDateTime.ToString(My.Resources.LOGFILE_DATETIME_FORMAT))

        '現在のセル校正係数(Quickモード)
        fp.WriteLine(My.Resources.FILE_TITLE_CELL_QUICK_COEFS & "," & LogFileInfo.LogFileData.Quick_Span.ToString("0.00000"))

        '現在のセル校正係数(Stabilityモード)
        fp.WriteLine(My.Resources.FILE_TITLE_CELL_STABILITY_COEFS & "," & LogFileInfo.LogFileData.Stability_Span.ToString("0.00000"))

        '測定値
        fp.WriteLine(My.Resources.FILE_TITLE_MEASURE_VALUE & "," & LogFileInfo.LogFileData.CellAw.ToString("0.000"))

        '測定モード
        fp.WriteLine(My.Resources.FILE_TITLE_MEASURE_MODE & "," & LogFileInfo.LogFileData.MeasureMode.ToString())

        '安定時間
        fp.WriteLine(My.Resources.FILE_TITLE_JUDGE_TIME & "," & LogFileInfo.LogFileData.JudgeTime.ToString())

        '許容範囲
        fp.WriteLine(My.Resources.FILE_TITLE_JUDGE_RANGE & "," & LogFileInfo.LogFileData.JudgeRange.ToString("0.0000"))

        '記録インターバル
        fp.WriteLine(My.Resources.FILE_TITLE_LOG_INTERVAL & "," & LogFileInfo.LogFileData.LogInterval.ToString())

        ' A count of 0 or 1 writes only the header block. The loop reads LogData(i - 1), so
        ' LogData must hold at least LogDataCount elements: a count of 3 writes rows 1 to 3 from
        ' LogData(0) to LogData(2).
        If LogFileInfo.LogFileData.LogDataCount > 1 Then

            '記録データ数
            fp.WriteLine(My.Resources.FILE_TITLE_LOG_DATA_COUNT & "," & LogFileInfo.LogFileData.LogDataCount.ToString())

            '測定値ログ
            fp.WriteLine(My.Resources.FILE_TITLE_MEASURE_LOG)
            ' This column heading is fixed Japanese text and does not come from resources.
            fp.WriteLine("No,水分活性[aw],CELL内温度[℃]")

            For i = 1 To LogFileInfo.LogFileData.LogDataCount
                ' Values are rounded for output, for example CellAw 0.6543 becomes "0.654" and
                ' CellTemp 25.04 becomes "25.0".
                fp.WriteLine("{0},{1},{2}", i.ToString(), LogData(i - 1).CellAw.ToString("0.000"), LogData(i - 1).CellTemp.ToString("0.0"))
            Next i
        End If

        fp.Flush()
        Finally
            fp.Close()
        End Try

    End Sub
    '######################################################################################################
    'サブルーチン名     :Get_LogData
    '
    'パラメータIn       :FileName   ファイル名
    'パラメータOut      :Ret -1:Faile 0:SUCCESS:
    '機能               :データを読み込む
    '作成日   更新      :2018/02/20
    '変更箇所           :
    '######################################################################################################
    Function Get_LogData(ByVal FileName As String) As Integer

        Dim strTemp() As String
        Dim strBuf() As String
        Dim i As Integer

        Dim cultereJp As New System.Globalization.CultureInfo("ja-JP")

        Try
            ' An empty file gives an empty array, so the next line throws and the Catch returns
            ' -1.
            strTemp = System.IO.File.ReadAllLines(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
            ' Double quotes are removed before comparing, so a quoted "AW-Multi" still matches.
            strTemp(0) = strTemp(0).Replace("""", "")

            ' On a mismatch no further lines are read, and LogFileData fields keep whatever values
            ' they already held.
            If strTemp(0) <> "AW-Multi" Then
                '機種が異なる場合
                LogFileInfo.MeasureCompany = ""
                LogFileInfo.FoodName = ""
                LogFileInfo.Person = ""
                ' ReDim to upper bound 1 gives two elements, and only the first is cleared.
                ReDim LogFileInfo.Comment(1)
                LogFileInfo.Comment(0) = ""

                Return -1
            Else
                ' Parsing starts at index 1 because index 0 held the device name. Unknown labels
                ' and blank lines match no Case and are skipped, but a known label with no comma
                ' makes strBuf(1) throw, which returns -1.
                For i = 1 To UBound(strTemp)
                    strTemp(i) = strTemp(i).Replace("""", "")
                    strBuf = strTemp(i).Split(","c)

                    Select Case strBuf(0)
                        Case "保存ファイル名", "SaveFileName"
                            'ファイル名
                        Case "記録者", "Recorder"
                            LogFileInfo.Person = strBuf(1)
                        Case "備考", "Comments"
                            ' Every field after the label is kept, so commas inside a comment
                            ' survive as separate elements: "Comments,a,b" gives Comment = {a, b}.
                            ' A bare "Comments" line gives an empty array and the loop does not
                            ' run.
                            ReDim LogFileInfo.Comment(strBuf.Length - 2)
                            For k As Integer = 1 To strBuf.Length - 1
                                LogFileInfo.Comment(k - 1) = strBuf(k)
                            Next k
                        Case "測定モード", "MeasureMode"
                            ' Non-numeric text makes CType throw InvalidCastException, which ends
                            ' parsing with -1.
                            LogFileInfo.LogFileData.MeasureMode = CType(strBuf(1), Integer)
                        Case "安定時間[分]", "StabilityTime[min.]"
                            LogFileInfo.LogFileData.JudgeTime = CType(strBuf(1), Integer)
                        Case "許容値aw", "ToleranceAw"
                            LogFileInfo.LogFileData.JudgeRange = CType(strBuf(1), Single)
                        Case "測定日時", "MeasureDateTime"
                            ' The date is parsed with the ja-JP culture, and a value without a
                            ' time zone is taken as local time.
                            LogFileInfo.LogFileData.MeasureDateTime = DateTime.Parse(strBuf(1), cultereJp, System.Globalization.DateTimeStyles.AssumeLocal)
                        Case "シリアル番号", "SerialNo."
                            LogFileInfo.LogFileData.SerialNo = CType(strBuf(1), Long)
                        Case "クイックモード校正係数", "QuickModeCalFactor"
                            LogFileInfo.LogFileData.Quick_Span = CType(strBuf(1), Single)
                        Case "スタビリティモード校正係数", "StabilityModeCalFactor"
                            LogFileInfo.LogFileData.Stability_Span = CType(strBuf(1), Single)
                        Case "測定値", "MeasureValue"
                            LogFileInfo.LogFileData.CellAw = CType(strBuf(1), Single)
                            ' Count is forced to 1 here, so the result depends on line order: a
                            ' DataCount line overrides it only if it comes later in the file.
                            LogFileInfo.LogFileData.LogDataCount = 1
                        Case "セル内温度[℃]", "CellTemp[℃]"
                            LogFileInfo.LogFileData.CellTemp = CType(strBuf(1), Single)
                        Case "セル内温度最小値[℃]", "CellTempMin[℃]"
                            LogFileInfo.LogFileData.CellTemp_Min = CType(strBuf(1), Single)
                        Case "セル内温度最大値[℃]", "CellTempMax[℃]"
                            LogFileInfo.LogFileData.CellTemp_Max = CType(strBuf(1), Single)
                        Case "温度[℃]", "Temp[℃]"
                            LogFileInfo.LogFileData.Temp = CType(strBuf(1), Single)
                        Case "湿度[%RH]", "Humi[%RH]"
                            LogFileInfo.LogFileData.Humi = CType(strBuf(1), Single)
                        Case "校正係数警報", "CalFactAlert"
                            LogFileInfo.LogFileData.CellCoefs_Alarm = CType(strBuf(1), Integer)
                        Case "セル内温度変動", "CellTempFluct"
                            LogFileInfo.LogFileData.CellTemp_Error = CType(strBuf(1), Integer)
                        Case "水分活性表示桁数", "DispDigit"
                            LogFileInfo.LogFileData.AwDispDigit = CType(strBuf(1), Integer)
                        Case "データ数", "DataCount"
                            LogFileInfo.LogFileData.LogDataCount = CType(strBuf(1), Long)
                        Case "記録間隔[秒]", "LogIInterval[sec.]"
                            LogFileInfo.LogFileData.LogInterval = CType(strBuf(1), Integer)
                    End Select

                Next i

            End If

        Catch ex As Exception
            ' Any failure returns -1, and fields assigned before the failing line keep their new
            ' values.
            Return -1
        End Try

        Return 0

    End Function

    '######################################################################################################
    'サブルーチン名     :Save_CSVData_QuickMode
    '
    'パラメータIn       :FileName   ファイル名
    '               :LogFileInfo  ログファイル構造体
    '               :LogData  測定データ構造体
    '機能               :測定データをCSVに記録する（クイックモード）
    '作成日   更新      :2018/02/20
    '変更箇所           :
    '######################################################################################################
    Function Save_CSVData_QuickMode(ByVal FileName As String, ByRef LogFileInfo As LogFileInfo_t, ByRef LogData() As MeasureData_t) As Boolean

        Dim fp As System.IO.StreamWriter = Nothing
        Dim bFileExists As Boolean

        ' Existence must be checked before opening, because opening for append creates the file
        ' and would hide whether headers are needed.
        bFileExists = My.Computer.FileSystem.FileExists(FileName)

        Try

            '追記用で開く
            fp = My.Computer.FileSystem.OpenTextFileWriter(FileName, True, System.Text.Encoding.GetEncoding("Shift-JIS"))

            'ファイルが新規の場合
            If bFileExists = False Then
                ' MeasureMode indexes CSV_MEASURE_MODE, so a value outside that array throws into
                ' the Catch. By then the file already exists, so a later call skips these headers.
                fp.WriteLine(My.Resources.FILE_TITLE_MEASURE_MODE & "," & ModConst.CSV_MEASURE_MODE(LogFileInfo.LogFileData.MeasureMode))
                fp.WriteLine(My.Resources.CSV_QUICK_ITEM_TITLE)
            End If

            With LogFileInfo.LogFileData

                ' AwDispDigit 0 uses the "0.00 " format, which adds a literal trailing space:
                ' 0.6543 becomes "0.65 ". Any other value gives three decimals, "0.654". SerialNo
                ' is zero-padded to six digits, so 42 becomes "000042".
                If .AwDispDigit = 0 Then
                    fp.WriteLine(String.Format("{0},{1},{2},{3},{4},{5},{6}", _
                                           .MeasureDateTime.ToString(My.Resources.LOGDATA_DATE_FORMAT), .MeasureDateTime.ToString(My.Resources.LOGDATA_TIME_FORMAT), .SerialNo.ToString("000000"), _
                                           .CellTemp.ToString("0.0"), .CellAw.ToString("0.00 "), .Temp.ToString("0.0"), .Humi.ToString("0.0")))

                Else
                    fp.WriteLine(String.Format("{0},{1},{2},{3},{4},{5},{6}", _
                                           .MeasureDateTime.ToString(My.Resources.LOGDATA_DATE_FORMAT), .MeasureDateTime.ToString(My.Resources.LOGDATA_TIME_FORMAT), .SerialNo.ToString("000000"), _
                                           .CellTemp.ToString("0.0"), .CellAw.ToString("0.000"), .Temp.ToString("0.0"), .Humi.ToString("0.0")))
                End If

            End With

            fp.Flush()
            fp.Close()

            ' True is set only after Close succeeds, so a failing flush or close returns False.
            Save_CSVData_QuickMode = True

        Catch ex As Exception

            ' Errors from Close are swallowed here so that the error message is still shown and
            ' False is still returned.
            If fp IsNot Nothing Then
                Try
                    fp.Close()
                Catch
                End Try
            End If

            'ファイルオープンエラー時のメッセージ表示
            DispMessage_Error_FileSave()

            Save_CSVData_QuickMode = False

        End Try

    End Function

End Module
