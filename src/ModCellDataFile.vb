''' <summary>
''' Saves and loads two Shift-JIS, comma-separated cell calibration files. The user file holds a
''' serial number, two quick-mode and two stability-mode coefficient sets, three measured values, a
''' comment, an operator name and six standard water activity values. The maker file holds a line
''' type and five coefficient sets per mode. Each writer emits a title line, a file-name line and
''' one "key,values" line per field, with keys taken from resources. Each reader checks the title
''' against a Japanese or English literal and then dispatches every later line on its first field,
''' so a saved file reloads only when the resource keys equal those literals.
''' </summary>
Module ModCellDataFile

    'ユーザーセルデータファイルの保存
    Public Function UserCellData_FileSave(FullPath As String, ByRef usercell As modUserType.UserCellData_t) As Integer
        ' Starts as Nothing so the Catch block can tell whether the file was ever opened before
        ' trying to close it.
        Dim objFile As System.IO.StreamWriter = Nothing
        ' Only the bare file name goes into the header, and both loaders skip that line.
        Dim filename As String = System.IO.Path.GetFileName(FullPath)

        Try
            'ファイル書込み
            objFile = My.Computer.FileSystem.OpenTextFileWriter(FullPath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            'ヘッダ部書込み
            objFile.WriteLine(My.Resources.FILE_TITLE_CELL_DATA_FILE)               'セルデータファイル
            objFile.WriteLine(My.Resources.FILE_TITLE_FILE_NAME & "," & filename)    'ファイル名

            'データ部書込み
            objFile.WriteLine(My.Resources.FILE_TITLE_SERIAL_NO & "," & usercell.SerialNo.ToString("000000"))   'センサシリアル番号
            ' Only elements 1 and 2 are saved. Aw gets three decimals and a and b get five, so an
            ' a of 1.0234567 is written as 1.02346. The order is line type, then Aw, a, b for
            ' element 1, then for element 2, which matches Split(1) to Split(7) in the loader.
            objFile.WriteLine(My.Resources.FILE_TITLE_CELL_STABILITY_COEFS & "," & usercell.Stability_LineType.ToString() _
                                & "," & usercell.Stability_Coefs(1).Aw.ToString("0.000") _
                                & "," & usercell.Stability_Coefs(1).a.ToString("0.00000") _
                                & "," & usercell.Stability_Coefs(1).b.ToString("0.00000") _
                                & "," & usercell.Stability_Coefs(2).Aw.ToString("0.000") _
                                & "," & usercell.Stability_Coefs(2).a.ToString("0.00000") _
                                & "," & usercell.Stability_Coefs(2).b.ToString("0.00000"))
            objFile.WriteLine(My.Resources.FILE_TITLE_CELL_QUICK_COEFS & "," & usercell.Quick_LineType.ToString() _
                                & "," & usercell.Quick_Coefs(1).Aw.ToString("0.000") _
                                & "," & usercell.Quick_Coefs(1).a.ToString("0.00000") _
                                & "," & usercell.Quick_Coefs(1).b.ToString("0.00000") _
                                & "," & usercell.Quick_Coefs(2).Aw.ToString("0.000") _
                                & "," & usercell.Quick_Coefs(2).a.ToString("0.00000") _
                                & "," & usercell.Quick_Coefs(2).b.ToString("0.00000"))
            objFile.WriteLine(My.Resources.FILE_TITLE_MEASURE_5MIN_VALUE & "," & usercell.Measure5MinValue.ToString("0.000"))     '5分経過時測定値
            objFile.WriteLine(My.Resources.FILE_TITLE_MEASURE_TIME_VALUE & "," & usercell.MeasureTimeValue.ToString("0.000"))     '最大測定時間経過時測定値
            objFile.WriteLine(My.Resources.FILE_TITLE_RESPONSE_TIME_ADJ_VALUE & "," & usercell.ResponseTimeAdjValue.ToString("0.000"))     '応答時間補正値
            ' The comment may itself contain commas, because the loader keeps everything after the
            ' first comma of this line.
            objFile.WriteLine(My.Resources.FILE_TITLE_COMMENT & "," & Trim(usercell.Comment))       '備考
            objFile.WriteLine(My.Resources.FILE_TITLE_OPERATOR_NAME & "," & Trim(usercell.OperatorName))     '作業者名
            ' The order is quick 1 to 3, then stability 1 to 3, matching Split(1) to Split(6) in
            ' the loader.
            objFile.WriteLine(My.Resources.FILE_TITLE_STDAW & "," & usercell.Quick_StdAw(1).ToString("0.000") _
                              & "," & usercell.Quick_StdAw(2).ToString("0.000") _
                              & "," & usercell.Quick_StdAw(3).ToString("0.000") _
                              & "," & usercell.Stability_StdAw(1).ToString("0.000") _
                              & "," & usercell.Stability_StdAw(2).ToString("0.000") _
                              & "," & usercell.Stability_StdAw(3).ToString("0.000")) '基準水活量

            ' Flush and Close run only on the success path. After a failure the Catch closes the
            ' writer and swallows any error from that, so the caller sees only the return code.
            objFile.Flush() 'バッファをクリア
            objFile.Close()

            UserCellData_FileSave = 0

        Catch ex As Exception
            If objFile IsNot Nothing Then
                Try
                    objFile.Close()
                Catch
                End Try
            End If
            ' Any exception, such as a missing coefficient element or an unwritable path, yields 1
            ' and can leave a partly written file behind.
            UserCellData_FileSave = 1
        End Try

    End Function

    'ユーザーセルデータファイルの読込み
    Public Function UserCellData_FileLoad(FileName As String, ByRef usercell As modUserType.UserCellData_t) As Integer
        Dim Split() As String
        Dim Str() As String
        Dim i As Integer

        ' Upper bound 3 gives elements 0 to 3, and only 1 and 2 are ever filled. These new arrays
        ' replace whatever the caller passed in.
        usercell.Quick_Coefs = New modUserType.AwAdjustCoefs_t(3) {}
        usercell.Stability_Coefs = New modUserType.AwAdjustCoefs_t(3) {}

        '構造体の初期化
        usercell.SerialNo = 0 '空

        ' These defaults (Aw 1, a 1, b 0) stay in place whenever the file has no matching
        ' coefficient line.
        For i = 1 To 2 '最近2回分を保持
            usercell.Quick_Coefs(i).Aw = 1
            usercell.Quick_Coefs(i).a = 1
            usercell.Quick_Coefs(i).b = 0
            usercell.Stability_Coefs(i).Aw = 1
            usercell.Stability_Coefs(i).a = 1
            usercell.Stability_Coefs(i).b = 0
        Next
        usercell.Measure5MinValue = 0
        usercell.MeasureTimeValue = 0
        usercell.ResponseTimeAdjValue = 0
        ' OperatorName, both line types and both StdAw arrays are not reset here, so the caller's
        ' previous values survive if the file lacks those lines.
        usercell.Comment = ""

        Try
            'ファイル全読込み
            Str = System.IO.File.ReadAllLines(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            'タイトル行フォーマットチェック
            Str(0) = Str(0).Replace("""", "")
            ' After quotes are removed, the title must equal one of the two literals exactly. Any
            ' other title shows the error message and returns -1.
            If (Str(0) <> "セルデータファイル" And Str(0) <> "CellDataFile") Then
                Call DispMessage_Error_CellDataFile()
                UserCellData_FileLoad = -1
                Exit Function
            End If

            ' Starts at 1 to skip the title. Lines with unknown keys, and blank lines (whose key
            ' is ""), match no Case and are ignored.
            For i = 1 To UBound(Str)
                Str(i) = Str(i).Replace("""", "") 'ダブルクォート削除
                Split = Str(i).Split(",")
                Select Case Split(0)
                    Case "ファイル名", "FileName"
                        '処理なし
                    Case "シリアル番号", "SerialNo." 'センサシリアル番号
                        ' This relies on implicit string-to-number conversion, so a non-numeric
                        ' serial throws and the load returns -1.
                        usercell.SerialNo = Split(1)
                    ' A line with fewer than eight fields throws at the first missing index.
                    ' Because usercell is ByRef, fields assigned before the failure keep their new
                    ' values.
                    Case "クイックモード校正係数", "QuickModeCalFactor" 'クイックモード校正係数
                        usercell.Quick_LineType = CInt(Split(1))
                        usercell.Quick_Coefs(1).Aw = CSng(Split(2))
                        usercell.Quick_Coefs(1).a = CSng(Split(3))
                        usercell.Quick_Coefs(1).b = CSng(Split(4))
                        usercell.Quick_Coefs(2).Aw = CSng(Split(5))
                        usercell.Quick_Coefs(2).a = CSng(Split(6))
                        usercell.Quick_Coefs(2).b = CSng(Split(7))
                    Case "スタビリティモード校正係数", "StabilityModeCalFactor" '　 スタビリティモード校正係数
                        usercell.Stability_LineType = CInt((Split(1)))
                        usercell.Stability_Coefs(1).Aw = CSng((Split(2)))
                        usercell.Stability_Coefs(1).a = CSng((Split(3)))
                        usercell.Stability_Coefs(1).b = CSng((Split(4)))
                        usercell.Stability_Coefs(2).Aw = CSng((Split(5)))
                        usercell.Stability_Coefs(2).a = CSng((Split(6)))
                        usercell.Stability_Coefs(2).b = CSng((Split(7)))

                    ' Four keys, old and new in both languages, all feed the same field.
                    Case "5分経過時測定値", "5minValue", "規定時間経過時測定値", "RegulationTimeValue" '　5分経過時測定値(規定時間経過時測定値)
                        usercell.Measure5MinValue = CSng(Split(1))
                    Case "測定時間経過時測定値", "MeasureTimeValue" '　測定時間経過時測定値
                        usercell.MeasureTimeValue = CSng(Split(1))
                    Case "応答時間補正値", "ResponseTimeValue" '応答時間補正値
                        usercell.ResponseTimeAdjValue = CSng(Split(1))
                    Case "備考", "Comments" '　備考
                        ' Takes the text after the first comma rather than Split(1), so "備考,a,b"
                        ' yields "a,b". Quotes inside the comment have already been stripped.
                        usercell.Comment = Trim(Str(i).Substring(Split(0).Length + 1))
                    Case "作業者名", "OperatorName" '　オペレータネーム
                        usercell.OperatorName = Trim(Str(i).Substring(Split(0).Length + 1))
                    Case "基準水分活性", "StandardWaterActivity" '　基準水分活性
                        ' Both arrays are reallocated with elements 0 to 3 only when this line is
                        ' present, and element 0 stays 0.
                        ReDim usercell.Quick_StdAw(3)
                        ReDim usercell.Stability_StdAw(3)
                        usercell.Quick_StdAw(1) = CSng(Split(1))
                        usercell.Quick_StdAw(2) = CSng(Split(2))
                        usercell.Quick_StdAw(3) = CSng(Split(3))
                        usercell.Stability_StdAw(1) = CSng(Split(4))
                        usercell.Stability_StdAw(2) = CSng(Split(5))
                        usercell.Stability_StdAw(3) = CSng(Split(6))

                End Select
            Next

            UserCellData_FileLoad = 0

        Catch ex As Exception
            ' By this point the structure has already been reset and possibly partly filled, so a
            ' -1 does not mean usercell is unchanged.
            UserCellData_FileLoad = -1
        End Try

    End Function

    'メーカーセルデータファイルの書込み
    Public Function MakerCellData_FileSave(FullPath As String, ByRef Quick_LineType As Integer, ByRef QuickCoefs() As modUserType.AwAdjustCoefs_t, ByRef Stability_LineType As Integer, ByRef StabilityCoefs() As modUserType.AwAdjustCoefs_t) As Integer
        Dim objFile As System.IO.StreamWriter = Nothing
        Dim i As Integer
        Dim str, filename As String

        filename = System.IO.Path.GetFileName(FullPath)

        Try
            'ファイル書込み
            objFile = My.Computer.FileSystem.OpenTextFileWriter(FullPath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            'ヘッダ部書込み
            objFile.WriteLine(My.Resources.FILE_TITLE_MAKER_CELL_DATA_FILE) 'メーカーセルデータファイル
            objFile.WriteLine(My.Resources.FILE_TITLE_FILE_NAME & "," & filename)    'ファイル名

            'データ部書込み
            ' クイックモード校正係数
            str = ""
            ' i runs from 1 to 5 but indexes i - 1, so elements 0 to 4 are written and each array
            ' needs at least five elements. a and b use default formatting, while Aw has three
            ' decimals. Every triple is prefixed with a comma, giving 17 fields per line,
            ' including the key.
            For i = 1 To 5
                str = str & "," & QuickCoefs(i - 1).Aw.ToString("0.000") _
                                  & "," & QuickCoefs(i - 1).a.ToString() _
                                  & "," & QuickCoefs(i - 1).b.ToString()
            Next
            ' Because str starts with a comma, the line reads key, line type, then Aw0, a0, b0
            ' through Aw4, a4, b4.
            objFile.WriteLine(My.Resources.FILE_TITLE_MAKER_CELL_QUICK & "," & Quick_LineType.ToString() & str)

            ' スタビリティモード校正係数
            str = ""
            For i = 1 To 5
                str = str & "," & StabilityCoefs(i - 1).Aw.ToString("0.000") _
                                  & "," & StabilityCoefs(i - 1).a.ToString() _
                                  & "," & StabilityCoefs(i - 1).b.ToString()
            Next

            objFile.WriteLine(My.Resources.FILE_TITLE_MAKER_CELL_STABILITY & "," & Stability_LineType.ToString() & str)

            objFile.Flush() 'バッファをクリア
            objFile.Close()

            MakerCellData_FileSave = 0

        Catch ex As Exception
            If objFile IsNot Nothing Then
                Try
                    objFile.Close()
                Catch
                End Try
            End If
            MakerCellData_FileSave = 1
        End Try

    End Function

    'メーカーセルデータファイルの読込み
    Public Function MakerCellData_FileLoad(FileName As String, ByRef Quick_LineType As Integer, ByRef QuickCoefs() As modUserType.AwAdjustCoefs_t, ByRef Stability_LineType As Integer, ByRef StabilityCoefs() As modUserType.AwAdjustCoefs_t) As Integer
        Dim Split() As String
        Dim Str() As String
        Dim i, j As Integer

        ' Nothing is reset first. The caller's arrays must already hold five elements, and they
        ' keep old values for any line the file lacks.
        Try
            'ファイル全読込み
            Str = System.IO.File.ReadAllLines(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            'タイトル行フォーマットチェック
            Str(0) = Str(0).Replace("""", "")
            If (Str(0) <> "メーカーセルデータファイル" And Str(0) <> "MakerCellDataFile") Then
                Call DispMessage_Error_CellDataFile()
                MakerCellData_FileLoad = -1
                Exit Function
            End If

            For i = 1 To UBound(Str)
                Str(i) = Str(i).Replace("""", "") 'ダブルクォート削除
                Split = Str(i).Split(",")
                Select Case Split(0)
                    Case "ファイル名", "FileName"
                        '処理なし
                    Case "クイックモード補正係数", "QuickModeCalFactor" 'クイックモード補正係数
                        Quick_LineType = CInt(Split(1))
                        ' Triple j sits at Split(2 + 3j) to Split(4 + 3j), so j = 4 reads fields
                        ' 14, 15 and 16, matching the saver's layout.
                        For j = 0 To 4
                            QuickCoefs(j).Aw = CSng(Split(2 + j * 3))
                            QuickCoefs(j).a = CSng(Split(3 + j * 3))
                            QuickCoefs(j).b = CSng(Split(4 + j * 3))
                        Next
                    Case "スタビリティモード補正係数", "StabilityModeCalFactor" '　 スタビリティモード補正係数
                        Stability_LineType = CInt((Split(1)))
                        For j = 0 To 4
                            StabilityCoefs(j).Aw = CSng(Split(2 + j * 3))
                            StabilityCoefs(j).a = CSng(Split(3 + j * 3))
                            StabilityCoefs(j).b = CSng(Split(4 + j * 3))
                        Next
                End Select
            Next

            MakerCellData_FileLoad = 0

        Catch ex As Exception
            ' A short line or a non-numeric field lands here with -1, and any values assigned
            ' earlier remain in the ByRef arguments.
            MakerCellData_FileLoad = -1
        End Try

    End Function
End Module
