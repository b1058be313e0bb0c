''' <summary>
''' Every type here is a Structure, so assignment copies its fields. Array members such as Comment,
''' UserText, Quick_Coefs, MeasureData and JudgeData are only references, so the copy and the
''' original share those arrays. Fresh fields start as 0, False or Nothing, and each array must be
''' sized with ReDim before any element is used.
''' </summary>
Module modUserType
    ' *****************************************************
    ' * ログファイル格納データ定義
    ' *****************************************************
    Friend Structure LogFileDataInfo_t

        ''' <summary>
        ''' 測定日時
        ''' </summary>
        Dim MeasureDateTime As Date

        ''' <summary>
        ''' 回路基板Aw値
        ''' </summary>
        Dim CellAw As Single

        ''' <summary>
        ''' 回路基板内温度
        ''' </summary>
        Dim CellTemp As Single

        ''' <summary>
        ''' 測定時温度 (℃)
        ''' </summary>
        Dim Temp As Single

        ''' <summary>
        ''' 測定時湿度 (%)
        ''' </summary>
        Dim Humi As Single

        ''' <summary>
        ''' ログデータ数
        ''' </summary>
        Dim LogDataCount As Integer

        ''' <summary>
        ''' ログインターバル (sec)
        ''' </summary>
        Dim LogInterval As Integer

        ''' <summary> 
        ''' Quick 測定直線性補正データ
        ''' </summary>
        Dim Quick_Span As Single

        ''' <summary>
        ''' Stability 測定直線性補正データ
        ''' </summary>
        Dim Stability_Span As Single

        ''' <summary>
        ''' 回路基板シリアル番号
        ''' </summary>
        Dim SerialNo As Long

        ''' <summary>
        ''' 測定スタート時の回路補正係数Alarm (Quick or Stability)
        ''' ※ 0: OK, 1: False 
        ''' </summary>
        Dim CellCoefs_Alarm As Integer

        ''' <summary>
        ''' 回路基板内温度 Min
        ''' </summary>
        Dim CellTemp_Min As Single

        ''' <summary>
        ''' 回路基板内温度 Max
        ''' </summary>
        Dim CellTemp_Max As Single

        ''' <summary>
        ''' 回路基板内温度 Error
        ''' </summary>
        Dim CellTemp_Error As Integer

        ''' <summary>
        ''' Aw デジット表示
        ''' </summary>
        Dim AwDispDigit As Integer

        ' Version 3.01.00 : Add Start
        Dim MeasureMode As Integer
        ''' <summary>
        ''' JudgeTime is Integer both here and in DeviceInfo_t, so it passes between them unchanged.
        ''' </summary>
        Dim JudgeTime As Integer
        ''' <summary>
        ''' JudgeRange is Single here but Integer in DeviceInfo_t, so storing this value there drops
        ''' the fraction. VB rounds halves to even, so CInt(0.5) gives 0 and CInt(1.5) gives 2.
        ''' </summary>
        Dim JudgeRange As Single
        ' Version 3.01.00 : Add End

    End Structure
    ' *****************************************************
    ' * ログファイル格納データ
    ' *****************************************************
    Friend Structure LogFileInfo_t
        ''' <summary>
        ''' File Name
        ''' </summary>
        Dim FileName As String

        ''' <summary>
        ''' LogFileDataInfo
        ''' </summary>
        Dim LogFileData As LogFileDataInfo_t

        ''' <summary>
        ''' 測定会社
        ''' </summary>
        Dim MeasureCompany As String

        ''' <summary>
        ''' 測定食品名
        ''' </summary>
        Dim FoodName As String

        ''' <summary>
        ''' 測定担当者名
        ''' </summary>
        Dim Person As String

        ''' <summary>
        ''' コメント
        ''' </summary>
        Dim Comment() As String
    End Structure
    ''' <summary>
    ''' ファイル設定
    ''' </summary>
    Structure FileSetting_t
        ''' <summary>
        ''' 追加するユーザー定義コメント 
        ''' </summary>
        Dim AddUserText() As Boolean
        ''' <summary>
        ''' Nothing here keeps AddUserText and UserText the same length. Code that walks both with
        ''' one index depends on their being sized together.
        ''' </summary>
        Dim UserText_All As String

        ''' <summary>
        ''' ユーザー定義コメント（追加する時は Format: XXXXX,YYYYYY,ZZZZZ を考慮）
        ''' ※ UserText_All で置き換え (ユーザー定義の一括入力処理)
        ''' </summary>
        Dim UserText() As String

        ''' <summary>
        ''' ファイル名に No を追加
        ''' </summary>
        Dim AddNo As Boolean

        ''' <summary>
        ''' ファイル名に日時を追加
        ''' </summary>
        Dim AddDateTime As Boolean

        ''' <summary>
        ''' ファイル名に日時 前側 or 後側 (オペレーション用)
        ''' 0: Before、1: After
        ''' </summary>
        Dim DateTimeBeforeAfter As Integer

        ''' <summary>
        ''' 一括連続保存時のファイル名追加フラグ
        ''' configファイル保存用
        ''' </summary>
        Dim BulkSaveFlag() As Boolean

        ''' <summary>
        ''' 一括連続保存ファイル名 (テキストボックス内容) configファイル保存用
        ''' </summary>
        Dim BulkSaveFileName As String

    End Structure
    ' *****************************************************
    ' * COM Format 追加(CtrlPos)
    ' *****************************************************
    ''' <summary>
    ''' シリアルフォーマットの制御コード位置
    ''' </summary>
    Structure CtrlPos_t
        ''' <summary>
        ''' Short holds positions only up to 32767. A new CtrlPos_t has STX, ETX and EOT all at 0,
        ''' which cannot be told apart from a real position of 0.
        ''' </summary>
        Dim STX As Short
        Dim ETX As Short
        Dim EOT As Short
    End Structure
    ' *****************************************************
    ' * COM Format 追加(CtrlPos)
    ' *****************************************************
    ''' <summary>
    ''' シリアルフォーマット定義
    ''' </summary>
    Structure CommFormat_t
        ''' <summary>
        ''' This is False in a freshly declared CommFormat_t, so the format counts as not OK until
        ''' code sets it.
        ''' </summary>
        Dim OKFlag As Boolean

        ''' <summary>
        ''' シリアルフォーマットの制御位置
        ''' </summary>
        Dim CtrlPos As CtrlPos_t

        ''' <summary>
        ''' Bcc is a Short like the positions in CtrlPos, with a range of -32768 to 32767, and reads
        ''' 0 until assigned.
        ''' </summary>
        Dim Bcc As Short

    End Structure
    ' *****************************************************
    ' * デバイス設定内容
    ' *****************************************************
    Structure DeviceInfo_t
        ''' <summary>
        ''' Version        
        ''' </summary>        
        Dim Version As String

        ' Version 3.00.00 : Aw Multi
        ''' <summary>
        ''' StartMode
        ''' </summary>        
        Dim StartMode As Integer

        ' Version 3.00.00 : Aw Multi
        ''' <summary>
        ''' MeasureMode
        ''' </summary>        
        Dim MeasureMode As Integer

        ' Version 3.01.00 : Aw Multi
        ''' <summary>
        ''' JudgeTime
        ''' </summary>        
        Dim JudgeTime As Integer

        ' Version 3.01.00 : Aw Multi
        ''' <summary>
        ''' JudgeRange
        ''' </summary>        
        Dim JudgeRange As Integer

        ''' <summary>
        ''' Use CH Count
        ''' </summary>        
        Dim UseCH As Integer

        ''' <summary>
        ''' Use CH Select
        ''' </summary>        
        Dim UseCH_Select As Integer

    End Structure

    ' *****************************************************
    ' * Operator 登録数
    ' *****************************************************
    Structure OperatorInfo_t

        ''' <summary>
        ''' 登録している Operator Name
        ''' </summary>
        Dim OperatorNames As Collection

        ''' <summary>
        ''' Operator 登録数
        ''' </summary>
        Dim OperatorRegCount As Short

        ' Version 3.00.00 : Add Start

        ''' <summary>
        ''' コンボボックスに設定されている Last Operator Name
        ''' </summary>
        Dim LastOperator As String
        ' Version 3.00.00 : Add End

    End Structure

    ' *****************************************************
    ' * Response Time 計算データ
    ' *****************************************************
    Structure ResponseTimeCalValue_t

        ' Version 3.00.00 : Add Start
        ''' <summary>
        ''' 測定時間
        ''' </summary>
        Dim MeasureTime As Integer

        ''' <summary>
        ''' ログインターバル
        ''' </summary>
        Dim LogInterval As Integer

        ' Version 3.00.00 : Add End

        ''' <summary>
        ''' 5分後の Aw値
        ''' </summary>
        Dim Measure5MinValue As Single

        ''' <summary>
        ''' 測定時間の Aw値
        ''' </summary>
        Dim MeasureTimeValue As Single

        ''' <summary>
        ''' 応答時間の Aw値
        ''' </summary>
        Dim AdjValue As Single

    End Structure

    ' *****************************************************
    ' *   MeasureData_t
    ' *****************************************************

    ''' <summary>
    ''' Measure Data
    ''' </summary>
    Structure MeasureData_t

        ''' <summary>
        ''' Cell Aw
        ''' </summary>
        Dim CellAw As Single

        ''' <summary>
        ''' Cell Temp.
        ''' </summary>
        Dim CellTemp As Single

    End Structure

    ''' <summary>
    ''' 測定状態の定義
    ''' </summary>
    Enum EnumSampleStatus
        ''' <summary>
        ''' なにもしていない
        ''' </summary>
        mcSAMPLE_NONE = 0

        ''' <summary>
        ''' 測定中
        ''' </summary>
        mcSAMPLE_BUSY = 1

        ''' <summary>
        ''' 測定動作停止
        ''' </summary>
        mcSAMPLE_STOP = 2

        ''' <summary>
        ''' 測定終了（測定完了）
        ''' </summary>
        mcSAMPLE_FINISH = 3

        ''' <summary>
        ''' 測定エラーストップ
        ''' </summary>
        mcSAMPLE_ERROR_STOP = 4

    End Enum

    ''' <summary>
    ''' 回路基板データ
    ''' </summary>
    Public Structure UserCellData_t

        ''' <summary>
        ''' 回路基板シリアル番号　※ ログへの記録
        ''' </summary>
        Dim SerialNo As Integer

        ''' <summary>
        ''' Quick Aw技術校正連続値
        ''' </summary>
        Dim Quick_LineType As Integer

        ''' <summary>
        ''' Quick Aw技術校正連続値の変更 判定用フラグ
        ''' </summary>
        Dim Quick_LineTypeChangeFlag As Boolean

        ''' <summary>
        ''' Quick 回路基板補正係数 (Aw, a, b)
        ''' AwAdjustCoefs_t
        ''' </summary>
        Dim Quick_Coefs() As AwAdjustCoefs_t

        ''' <summary>
        ''' Stability Aw技術校正連続値
        ''' </summary>
        Dim Stability_LineType As Integer

        ''' <summary>
        ''' Stability Aw技術校正連続値の変更 判定用フラグ
        ''' </summary>
        Dim Stability_LineTypeChangeFlag As Boolean

        ''' <summary>
        ''' Stability 回路基板補正係数 (Aw, a, b)
        ''' </summary>
        Dim Stability_Coefs() As AwAdjustCoefs_t

        ''' <summary>
        ''' 5分値
        ''' </summary>
        Dim Measure5MinValue As Single

        ''' <summary>
        ''' Measure time の値
        ''' </summary>
        Dim MeasureTimeValue As Single

        ''' <summary>
        ''' Response time 応答時間用のAw調整値
        ''' </summary>
        Dim ResponseTimeAdjValue As Single

        ''' <summary>
        ''' オペレーター名 ゲット
        ''' </summary>
        Dim OperatorName As String

        ''' <summary>
        ''' This is a single String, while LogFileInfo_t.Comment is a String array, so moving a
        ''' comment between them needs an explicit split or join.
        ''' </summary>
        Dim Comment As String

        ''' <summary>
        ''' SpanQk Aw Standard 登録用
        ''' </summary>
        Dim Quick_StdAw() As Single

        ''' <summary>
        ''' SpanSt Aw Standard 登録用
        ''' </summary>
        Dim Stability_StdAw() As Single

    End Structure

    ''' <summary>
    ''' Aw Adjust Coefs
    ''' </summary>
    Structure AwAdjustCoefs_t
        ''' <summary>
        ''' Array elements of this type can be changed in place, as in Quick_Coefs(i).a = value. A
        ''' copy pulled into a local variable must be assigned back, or the change is lost.
        ''' </summary>
        Dim Aw As Single
        Dim a As Single
        Dim b As Single
    End Structure

    ''' <summary>
    ''' 回路基板データの状態
    ''' </summary>
    Public Structure CellStatus_t
        ''' <summary>
        ''' True: 回路基板と接続している False: 接続していない
        ''' </summary>
        Dim Connect As Boolean

        ''' <summary>
        ''' 前回の接続状態
        ''' </summary>
        Dim PrevConnect As Boolean

        ''' <summary>
        ''' データゲット処理No.
        ''' </summary>
        Dim CellDataGet_ProcNo As Integer

        ''' <summary>
        ''' ステータス
        ''' </summary>
        Dim Status As Integer

        ''' <summary>
        ''' Aging Count Get
        ''' </summary>
        Dim AgingCount As Integer

        ''' <summary>
        ''' エラーステータス
        ''' </summary>
        Dim ErrorStatus As Integer

        ''' <summary>
        ''' 測定経過時間
        ''' </summary>
        Dim ElapsedTime As Integer

        ''' <summary>
        ''' ログインターバルカウント
        ''' </summary>
        Dim LogIntervalCount As Integer

        ''' <summary>
        ''' CellAw
        ''' </summary>
        Dim CellAw As Single

        ''' <summary>
        ''' CellTemp
        ''' </summary>
        Dim CellTemp As Single

        ''' <summary>
        ''' Cell Temp Min
        ''' </summary>
        Dim CellTemp_Min As Single

        ''' <summary>
        ''' Cell Temp Max
        ''' </summary>
        Dim CellTemp_Max As Single

        ''' <summary>
        ''' CellTempError
        ''' </summary>
        Dim CellTempError As Integer

        ' /* for Cell */
        ''' <summary>
        ''' CalCofisAlarmデータ変化した場合に記録するため
        ''' </summary>
        Dim CalCoefsAlarm As Integer

        ''' <summary>
        ''' レスポンスタイムのタイミングで 回路校正データが Alarm の時を記録するため
        ''' </summary>
        Dim CalCoefsAlarm_Timing As Integer

        ''' <summary>
        ''' Aw 動的測定 5分測定
        ''' </summary>
        Dim MeasureData() As MeasureData_t

        ''' <summary>
        ''' 測定結果処理用
        ''' </summary>
        Dim JudgeData() As Single

        ''' <summary>
        ''' Copying a CellStatus_t duplicates scalar fields like this one and the nested CellData by
        ''' value. MeasureData, JudgeData and the arrays inside CellData stay shared between both
        ''' copies.
        ''' </summary>
        Dim JudgeDataPtr As Integer

        ''' <summary>
        ''' 測定終了フラグ
        ''' </summary>
        Dim MeasureFinish As Boolean

        ''' <summary>
        ''' ブザー動作用フラグ
        ''' </summary>
        Dim BuzzerFlag As Boolean

        ''' <summary>
        ''' CellData データ
        ''' </summary>
        Dim CellData As UserCellData_t
    End Structure

End Module
