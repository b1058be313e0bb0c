''' <summary>
''' Collects the program's fixed values in one module: device identity strings, channel and
''' configuration counts, time units, file locations and extensions, paired Japanese/English CSV
''' titles, display formats, state enumerations, and serial-protocol codes and timeouts. Members
''' come in two kinds. Const members are fixed at compile time. Public fields are filled from
''' My.Resources when the module is first initialized, so their text follows the UI culture in
''' effect at that moment. Several arrays line up with an enumeration or mode constant declared
''' here, with entry i holding the text for value i, so an array and its matching values must be
''' reordered together.
''' </summary>
Module ModConst

#Region "バージョン情報"
    Public Const APP_NAME As String = "AW-Multi"
    Public Const TARGET_DEVICE_NAME As String = "AW-MULTI"
    Public Const DEVICE_CHECK_CODE As String = "AWMT"
    Public Const USB_DEVICE_NAME As String = "COMM-01"
    Public Const REGISTRY_VERSION As String = "0.06"
#End Region

#Region "セキュリティ"
    Public Const SYSTEM_PASSWORD As String = "sst"
#End Region

#Region "チャンネル数"
    ''' <summary>
    ''' Sixteen channels. CellStatus in modData is declared with the same upper bound, and each
    ''' CH_CONFIG_INIT row holds sixteen comma-separated fields.
    ''' </summary>
    Public Const MAX_CH As Integer = 16
#End Region

#Region "条数"
    ''' <summary>
    ''' Equals the number of rows in CH_CONFIG_INIT: it is declared with upper bound 12, which gives
    ''' 13 entries.
    ''' </summary>
    Public Const MAX_CH_CONFIG As Integer = 13

#End Region

#Region "補正多点数"
    Public Const MAX_POINT_AW As Integer = 3
#End Region

#Region "時間単位"
    ''' <summary>
    ''' 24 * 60 * 60 seconds.
    ''' </summary>
    Public Const SEC_OF_DAY As Integer = 86400
    ''' <summary>
    ''' Axis steps are expressed as fractions of a day: 10 minutes is 600 / 86400 = 1/144 of a day.
    ''' </summary>
    Public Const AXIS_TIME_10MIN As Double = 1 / 144 '10min
    ''' <summary>
    ''' 60 minutes is 3600 / 86400 = 1/24 of a day.
    ''' </summary>
    Public Const AXIS_TIME_60MIN As Double = 1 / 24 '60min
#End Region

#Region "クイックモードパラメータ"
    Public Const QUICK_MODE_AGING_TIME_DEFAULT As Integer = 1
    Public Const QUICK_MODE_MEASURE_TIME_DEFAULT As Integer = 5 '2013.09.09 Change 標準時間を5に変更

#End Region

#Region "ファイル関連情報"
    ''' <summary>
    ''' Absolute path on drive C, independent of the folder the program runs from (compare AppPath
    ''' in modData).
    ''' </summary>
    Public Const DATA_SAVE_FOLDER As String = "C:\AW_Multi\Data" '計測データ保存フォルダ
    Public Const DEFAULT_BULK_SAVE_FILE_NAME As String = "CollectiveSaveFile" '一括計測データ保存のデフォルトファイル名
    ''' <summary>
    ''' Each extension includes its leading dot, so it is appended directly: "Data" &amp;
    ''' DATA_FILE_EXT gives "Data.csv".
    ''' </summary>
    Public Const DATA_FILE_EXT As String = ".csv" '計測データログファイルの拡張子
    Public Const USER_CELL_DATA_FILE_EXT As String = ".awcell" 'ユーザーセルデータファイルの拡張子
    Public Const MAKER_CELL_DATA_FILE_EXT As String = ".awmaker" 'メーカーセルデータファイルの拡張子
    Public Const INIT_MEASURE_FINISH_SOUND_FILE As String = "C:\Windows\Media\Ring01.wav"
#End Region

#Region "ファイルタイトル"

    ''' <summary>
    ''' Each title is paired with an _EN constant holding the English text for the same field; keep
    ''' both in step when adding or renaming a title.
    ''' </summary>
    Public Const FILE_TITLE_FILE_NAME As String = "ファイル名"
    Public Const FILE_TITLE_FILE_NAME_EN As String = "FileName"
    Public Const FILE_TITLE_SAVE_FILE_NAME As String = "保存ファイル名"
    Public Const FILE_TITLE_SAVE_FILE_NAME_EN As String = "SaveFileName"
    Public Const FILE_TITLE_MEASURE_MODE As String = "測定モード"
    Public Const FILE_TITLE_MEASURE_MODE_EN As String = "MeasureMode"

    Public Const FILE_TITLE_PERSON As String = "記録者"
    Public Const FILE_TITLE_PERSON_EN As String = "Recorder"
    Public Const FILE_TITLE_COMMENT As String = "備考"
    Public Const FILE_TITLE_COMMENT_EN As String = "Comments"
    Public Const FILE_TITLE_OPERATOR As String = "作業者名"
    Public Const FILE_TITLE_OPERATOR_EN As String = "OperatorName"
    Public Const FILE_TITLE_MEASURE_DATETIME As String = "測定日時"
    Public Const FILE_TITLE_MEASURE_DATETIME_EN As String = "MeasureDateTime"
    Public Const FILE_TITLE_SERIAL_NO As String = "シリアル番号"
    Public Const FILE_TITLE_SERIAL_NO_EN As String = "SerialNo."
    Public Const FILE_TITLE_MEASURE_VALUE As String = "測定値"
    Public Const FILE_TITLE_MEASURE_VALUE_EN As String = "MeasureValue"

    Public Const FILE_TITLE_AW_VALUE As String = "水分活性[aw]"
    Public Const FILE_TITLE_AW_VALUE_EN As String = "WaterActivity[aw]"
    Public Const FILE_TITLE_CELL_TEMP_VALUE As String = "セル内温度[℃]"
    Public Const FILE_TITLE_CELL_TEMP_VALUE_EN As String = "CellTemp[℃]"
    Public Const FILE_TITLE_TEMP_VALUE As String = "温度[℃]"
    Public Const FILE_TITLE_TEMP_VALUE_EN As String = "Temp[℃]"
    Public Const FILE_TITLE_HUMI_VALUE As String = "湿度[%RH]"
    Public Const FILE_TITLE_HUMI_VALUE_EN As String = "Humi[%RH]"

    Public Const FILE_TITLE_CELL_COEFS_ALARM As String = "校正係数警報"
    Public Const FILE_TITLE_CELL_COEFS_ALARM_EN As String = "CalFactAlert"
    Public Const FILE_TITLE_CELL_TEMP_ERROR As String = "セル内温度変動"
    Public Const FILE_TITLE_CELL_TEMP_ERROR_EN As String = "CellTempFluct"
    Public Const FILE_TITLE_AW_DISP_DIGIT As String = "水分活性表示桁数"
    Public Const FILE_TITLE_AW_DISP_DIGIT_EN As String = "DispDigit"

    Public Const FILE_TITLE_CELL_TEMP_MIN As String = "セル内温度最小値[℃]"
    Public Const FILE_TITLE_CELL_TEMP_MIN_EN As String = "CellTempMin[℃]"
    Public Const FILE_TITLE_CELL_TEMP_MAX As String = "セル内温度最大値[℃]"
    Public Const FILE_TITLE_CELL_TEMP_MAX_EN As String = "CellTempMax[℃]"
    Public Const FILE_TITLE_LOG_DATA_COUNT As String = "データ数"
    Public Const FILE_TITLE_LOG_DATA_COUNT_EN As String = "DataCount"
    Public Const FILE_TITLE_LOG_INTERVAL As String = "記録間隔[秒]"
    Public Const FILE_TITLE_LOG_INTERVAL_EN As String = "LogIInterval[sec.]"
    Public Const FILE_TITLE_MEASURE_LOG As String = "測定ログ"
    Public Const FILE_TITLE_MEASURE_LOG_EN As String = "MeasureLog"
    Public Const FILE_TITLE_CELL_DATA_FILE As String = "セルデータファイル"
    Public Const FILE_TITLE_CELL_DATA_FILE_EN As String = "CellDataFile"
    Public Const FILE_TITLE_MEASURE_TIME As String = "測定時間[分]"
    Public Const FILE_TITLE_MEASURE_TIME_EN As String = "MeasureTime[min.]"
    Public Const FILE_TITLE_SAVE_INTERVAL As String = "保存周期[分]"
    Public Const FILE_TITLE_SAVE_INTERVAL_EN As String = "SaveInterval[min.]"
    Public Const FILE_TITLE_JUDGE_TIME As String = "安定時間[分]"
    Public Const FILE_TITLE_JUDGE_TIME_EN As String = "StabilityTime[min.]"
    Public Const FILE_TITLE_JUDGE_RANGE As String = "許容値aw"
    Public Const FILE_TITLE_JUDGE_RANGE_EN As String = "ToleranceAw"
    Public Const FILE_TITLE_CELL_QUICK_COEFS As String = "クイックモード校正係数"
    Public Const FILE_TITLE_CELL_QUICK_COEFS_EN As String = "QuickModeCalFactor"
    Public Const FILE_TITLE_CELL_STABILITY_COEFS As String = "スタビリティモード校正係数"
    Public Const FILE_TITLE_CELL_STABILITY_COEFS_EN As String = "StabilityModeCalFactor"
    Public Const FILE_TITLE_MEASURE_5MIN_VALUE As String = "5分経過時測定値"
    Public Const FILE_TITLE_MEASURE_5MIN_VALUE_EN As String = "5minValue"
    Public Const FILE_TITLE_MEASURE_REGULATION_TIME As String = "規定時間経過時測定値"
    Public Const FILE_TITLE_MEASURE_REGULATION_TIME_EN As String = "RegulationTimeValue"
    Public Const FILE_TITLE_MEASURE_TIME_VALUE As String = "測定時間経過時測定値"
    Public Const FILE_TITLE_MEASURE_TIME_VALUE_EN As String = "MeasureTimeValue"
    Public Const FILE_TITLE_RESPONSE_TIME_ADJ_VALUE As String = "応答時間補正値"
    Public Const FILE_TITLE_RESPONSE_TIME_ADJ_VALUE_EN As String = "ResponseTimeValue"

    Public Const FILE_TITLE_MAKER_CELL_DATA_FILE As String = "メーカーセルデータファイル"
    Public Const FILE_TITLE_MAKER_CELL_DATA_FILE_EN As String = "MakerCellDataFile"
    ''' <summary>
    ''' These two English texts match FILE_TITLE_CELL_QUICK_COEFS_EN and
    ''' FILE_TITLE_CELL_STABILITY_COEFS_EN. Only the Japanese text differs, so the English text
    ''' alone does not tell the maker titles from the cell titles.
    ''' </summary>
    Public Const FILE_TITLE_MAKER_CELL_QUICK As String = "クイックモード補正係数"
    Public Const FILE_TITLE_MAKER_CELL_QUICK_EN As String = "QuickModeCalFactor"
    Public Const FILE_TITLE_MAKER_CELL_STABILITY As String = "スタビリティモード補正係数"
    Public Const FILE_TITLE_MAKER_CELL_STABILITY_EN As String = "StabilityModeCalFactor"
    Public Const FILE_TITLE_STDAW As String = "基準水分活性"
    Public Const FILE_TITLE_STDAW_EN As String = "StandardWaterActivity"

#End Region

#Region "測定モード関連情報"
    ''' <summary>
    ''' Same numbers as enum_CalMode.Quick and enum_CalMode.Stability, and in the same order as the
    ''' entries of CSV_MEASURE_MODE and PRINT_MEASURE_MODE.
    ''' </summary>
    Public Const MEASURE_MODE_QUICK As Integer = 0
    Public Const MEASURE_MODE_STABILITY As Integer = 1
#End Region

#Region "Box選択画面"
    ''' <summary>
    ''' Values run 0 to 11 implicitly in declaration order, so inserting a member shifts every later
    ''' value.
    ''' </summary>
    Public Enum EnumCellStatus_t
        CELL_STATUS_IDLE              '未接続0
        CELL_STATUS_CONNECT           '接続済み(エージング待機中)1
        CELL_STATUS_WARMUP            'エージング中-暖機中2
        CELL_STATUS_AGING_WAIT        'エージング待機中3
        CELL_STATUS_AGING             'エージング中4
        CELL_STATUS_MEASURE_WAIT      '測定待機中5
        CELL_STATUS_MEASURE           '測定中6
        CELL_STATUS_MEASURE_STOP      '測定停止中7
        CELL_STATUS_MEASURE_FINISH    '測定終了8
        CELL_STATUS_MEASURE_TIMEOUT   '測定タイムアウト終了中9
        CELL_STATUS_CAL               '校正中10
        CELL_STATUS_ERROR             'エラー11
    End Enum

    Public Enum EnumCELLSTATUS
        CELLSTATUS_OPERATING_INIT = 0   '未接続
    End Enum

    '較正モード(CAL:コマンド)
    Public Enum EnumCALMODE
        CAL_MODE_NONE = 0               '通常測定
        CAL_MODE_CELLMAMAGE = 3         'セルデータ管理
    End Enum

    ''' <summary>
    ''' Quick and Stability match MEASURE_MODE_QUICK and MEASURE_MODE_STABILITY, so converting
    ''' between the enum and those Integer constants keeps the meaning.
    ''' </summary>
    Public Enum enum_CalMode
        Quick = 0
        Stability = 1
    End Enum

    Public Enum enum_StabilityModeCondition
        SampleTime = 0
        StabilityTime = 1
    End Enum

    'MultiPointMeasure.EnumMeasureStatus と同じ値
    Public Enum enum_MeasureStatus
        ''' <summary>
        ''' No1 to No4 take the values 1 to 4 implicitly.
        ''' </summary>
        No0 = 0     '待機
        No1         '開始
        No2         'メッセージ待ち
        No3         '測定中
        No4         '終了
    End Enum

    Public Enum enum_CellDataGet_ProcNo_t
        ''' <summary>
        ''' InitializeState and ProcNo0 share the value 0, so a step value of 0 tests equal to both
        ''' names.
        ''' </summary>
        InitializeState = 0
        ProcNo0 = 0
        GetCellDataRequest = 1
        CellDataWaitResponse = 2
        GetCellDataComplete = 3
    End Enum

    Public Enum EnumOnOff
        OFF = 0
        ''' <summary>
        ''' ON is bracketed because On is a Visual Basic keyword; qualified access as EnumOnOff.ON
        ''' needs no brackets.
        ''' </summary>
        [ON] = 1
    End Enum

    'USER_LINE_TYPE の添字
    Public Enum EnumUSER_LINE_TYPE
        USER_LINETYPE_LIN_LIN = 0
        USER_LINETYPE_EXP_LIN_LIN = 1
        USER_LINETYPE_EXP_EXP_LIN = 2
    End Enum

    Public Enum USER_DATA_FILE_RESULT
        USER_DATA_FILE_OK = 0
        USER_DATA_FILE_NG = 1
    End Enum

    '応答時間校正 セル種類
    Public Enum EnumCellType
        ''' <summary>
        ''' Values follow the order of the CELL_TYPE array, so CELL_TYPE(EnumCellType.ADCell) gives
        ''' the CELL_TYPE_AD text.
        ''' </summary>
        SHT3x = 0
        ADCell = 1
    End Enum

    'データー入力画面の各項目の最小と最大値
    Public Const EDIT_VALUE_AW_MIN As Integer = 0
    Public Const EDIT_VALUE_AW_MAX As Integer = 1
    Public Const EDIT_VALUE_AW_UNIT As String = "aw"

    Public Const TEMP_FORMAT As String = "0.0"
    Public Const HUMI_FORMAT As String = "0.0"
    ''' <summary>
    ''' The trailing space pads the result to the width of the three-digit format: 0.85 becomes
    ''' "0.85 ", five characters, the same as "0.850".
    ''' </summary>
    Public Const AW_FORMAT_2DIGIT As String = "0.00 "
    Public Const AW_FORMAT_3DIGIT As String = "0.000"
    ''' <summary>
    ''' Same pattern as AW_FORMAT_3DIGIT.
    ''' </summary>
    Public Const AW_FORMAT As String = "0.000"
    ''' <summary>
    ''' Rounds to four decimals: 0.85126 becomes "0.8513".
    ''' </summary>
    Public Const AW_MEASURE_FORMAT As String = "0.0000"
    Public Const RANGE_FORMAT As String = "0.0000"
    Public Const COEFS_FORMAT As String = "0.00000"
    ''' <summary>
    ''' Pads with zeros to six digits, so 42 becomes "000042"; longer numbers are not cut, so
    ''' 1234567 stays "1234567".
    ''' </summary>
    Public Const SERIAL_NO_FORMAT As String = "000000"

    ''' <summary>
    ''' Cannot be Const because the resource is read at run time. It reads the same resource as
    ''' CELL_STATUS(0).
    ''' </summary>
    Public CELL_STATUS_DISCONNECT As String = My.Resources.CELL_STATUS_0

#End Region

#Region "通信関連"
    ' パケット制御コード
    Public Const SOH = &H1S
    ''' <summary>
    ''' Characters, not numbers, so frames are built and searched with the control codes themselves.
    ''' </summary>
    Public Const STX As Char = ChrW(&H2)
    Public Const ETX As Char = ChrW(&H3)
    Public Const EOT As Char = ChrW(&H4)
    Public Const ACK = &H6S
    Public Const NAK = &H15S

    ''' <summary>
    ''' Zero and positive values name results reported in the device's response; the negative values
    ''' name outcomes on this side (cancel, timeout, erase failure, I/O). No member has the value 6
    ''' or 7.
    ''' </summary>
    Public Enum EnumCOMM_RESPONSE As Integer
        COMM_RES_OK = 0 '正常終了
        COMM_RES_ERROR_FORMAT = 1 '応答異常(伝文フォーマット異常)
        COMM_RES_ERROR_VALUE = 2 '応答異常(異常値)
        COMM_RES_ERROR_EEPROM = 3 '応答異常(EEPROM異常)
        COMM_RES_ERROR_NOTACCEPT = 4 '応答異常(実行受付不可)
        COMM_RES_ERROR_DATA = 5 '応答異常(データエラー)
        COMM_RES_ERROR_CMD_VOID = 8 'ON LINE モード中のコマンド受信
        COMM_RES_ERROR_CMD = 9 'コマンドエラー
        COMM_RES_CANCEL = -1 '実行中キャンセル
        COMM_RES_TIMEOUT = -2 '応答タイムアウト
        COMM_RES_ERASE_NG = -3 'ログデータ消去NG
        COMM_RES_IO_ERROR = -4 '応答異常(ＩＯエラー)
    End Enum

    ''' <summary>
    ''' Declared Short, matching the type of RetryCount in modData.
    ''' </summary>
    Public Const RETRY_MAX = 3S           'エラー時リトライ回数

    Public Const COMM_RECEIVEDATA_TIMEOUT As Integer = 500        'データー受信タイムアウト(ms)
    Public Const COMM_DATASAVE_RESPONSE_TIMEOUT As Integer = 1000 'データー保存用応答確認タイムアウト
    Public Const COMM_LOG_ERASE_TIMEOUT As Integer = 10000        'ログデーター消去
    Public Const COMM_LOG_DATA_RECEIVE_TIMEOUT As Integer = 3000  'ログデータータイムアウト(ms)
#End Region

#Region "文字列定数"
    Public Const MSG_BLANK As String = ""
#End Region

#Region "Box選択画面"
    ''' <summary>
    ''' The two-element arrays take index 0 or 1, here MSG_NONE then MSG_YES. CInt(True) is -1 in
    ''' Visual Basic, so a Boolean must be mapped explicitly before it is used as an index.
    ''' </summary>
    Public CSV_CELL_COEFS_ALARM As String() = New String(1) {My.Resources.MSG_NONE, My.Resources.MSG_YES}
    Public CSV_CELL_TEMP_ERROR As String() = New String(1) {My.Resources.MSG_NONE, My.Resources.MSG_YES}
    ''' <summary>
    ''' Index 0 is the two-digit text and index 1 the three-digit text, matching AW_FORMAT_2DIGIT
    ''' and AW_FORMAT_3DIGIT.
    ''' </summary>
    Public CSV_AW_DISP_DIGIT As String() = New String(1) {My.Resources.AW_DISP_2DIGIT, My.Resources.AW_DISP_3DIGIT}
    ''' <summary>
    ''' Entry order follows MEASURE_MODE_QUICK = 0 and MEASURE_MODE_STABILITY = 1.
    ''' </summary>
    Public CSV_MEASURE_MODE As String() = New String(1) {My.Resources.MSG_MODE_QUICK, My.Resources.MSG_MODE_STABILITY}
    Public PRINT_MEASURE_MODE As String() = New String(1) {My.Resources.MSG_MODE_QUICK, My.Resources.MSG_MODE_STABILITY}
    Public CELL_TYPE As String() = New String(1) {My.Resources.CELL_TYPE_SHT3X, My.Resources.CELL_TYPE_AD}
    Public QUICK_MODE_TIME_SELECT As String() = New String(1) {My.Resources.QUICK_MODE_TIME_SELECT_DEFAULT, My.Resources.QUICK_MODE_TIME_SELECT_CUSTOM}
    ''' <summary>
    ''' Five entries, valid indices 0 to 4. Element 0 is the same resource that
    ''' CELL_STATUS_DISCONNECT reads.
    ''' </summary>
    Public CELL_STATUS As String() = New String(4) {My.Resources.CELL_STATUS_0, My.Resources.CELL_STATUS_1, My.Resources.CELL_STATUS_2, My.Resources.CELL_STATUS_3, My.Resources.CELL_STATUS_4}
    Public LINE_TYPE As String() = New String(4) {My.Resources.LINE_TYPE_0, My.Resources.LINE_TYPE_1, My.Resources.LINE_TYPE_2, My.Resources.LINE_TYPE_3, My.Resources.LINE_TYPE_4}
    ''' <summary>
    ''' Three entries in the order of EnumUSER_LINE_TYPE; LINE_TYPE above has five.
    ''' </summary>
    Public USER_LINE_TYPE As String() = New String(2) {My.Resources.USER_LINE_TYPE_0, My.Resources.USER_LINE_TYPE_1, My.Resources.USER_LINE_TYPE_2}

    ''' <summary>
    ''' Four frames of four characters each, with the dash one column further right in each; step
    ''' the index modulo 4 to stay within 0 to 3.
    ''' </summary>
    Public AgingString As String() = New String(3) {"-   ", " -  ", "  - ", "   -"}

    'CH_CONFIG初期値定数
    Public CH_CONFIG_INIT As String() = New String(12) {"01,02,03,04,00,00,00,00,00,00,00,00,00,00,00,00",
                                              "01,02,03,04,05,00,00,00,00,00,00,00,00,00,00,00",
                                              "01,02,03,04,05,06,00,00,00,00,00,00,00,00,00,00",
                                              "01,02,03,04,05,06,07,00,00,00,00,00,00,00,00,00",
                                              "07,05,08,06,11,09,12,10,00,00,00,00,00,00,00,00",
                                              "01,02,03,04,05,06,07,08,09,00,00,00,00,00,00,00",
                                              "01,02,03,04,05,06,07,08,09,10,00,00,00,00,00,00",
                                              "01,02,03,04,05,06,07,08,09,10,11,00,00,00,00,00",
                                              "01,02,03,04,05,06,07,08,09,10,11,12,00,00,00,00",
                                              "01,02,03,04,05,06,07,08,09,10,11,12,13,00,00,00",
                                              "01,02,03,04,05,06,07,08,09,10,11,12,13,14,00,00",
                                              "01,02,03,04,05,06,07,08,09,10,11,12,13,14,15,00",
                                              "03,01,04,02,07,05,08,06,11,09,12,10,15,13,16,14"}


#End Region

#Region "データロガー関連"
    ''' <summary>
    ''' MSGID_BLANK is explicitly 0 and the rest count up from 1 to 10 in declaration order, so
    ''' inserting a member renumbers every later message.
    ''' </summary>
    Public Enum EnumMSGID
        MSGID_BLANK = 0             '空白
        MSGID_NO_SAMPLE             'サンプル数が指定されていません。
        MSGID_NO_FINISH_POINT       '終了ポイントが指定されていません。
        MSGID_EXEC_SAMPLE           'サンプルを実行します。
        MSGID_STOP_SAMPLE           'サンプル実行を停止します。
        MSGID_FINISH_SAMPLE         'サンプルの終了時刻になりました。
        MSGID_FINISH_CAL_COEFS      '校正係数の設定を終了します。
        MSGID_FINISH_HUMI_COEFS     '湿度補正係数の設定を終了します。
        MSGID_ERROR_COMM            '通信エラーが発生しました。
        MSGID_ERROR_HUMI_COEFS      '湿度補正係数は、4つ以上の行を選択してください。連続している行を選択してください。
        MSGID_ERROR_NOTACCEPT       '実行受付不可
    End Enum

#End Region
End Module
