Friend Class ClsSetData
    '環境設定
    Public StartMode As Integer                                     '「環境設定」→「起動時の測定モード」の設定値
    Public UseCh As Integer                                         '「環境設定」→「許容接続セル数」の設定値
    Public UseCh_Select As Integer                                  '「環境設定」→「シングル測定のcho」の設定値
    Public Person(16) As String                                     '各chの担当者
    Public SampleTime(16) As Integer                                '各chの加温時間
    Public SerialNo(16) As Long                                     '各chのセル番号
    ''' <summary>
    ''' Channel arrays are declared (16), so they have indexes 0 to 16. The constructor fills
    ''' channels 1 to 16 and sets only some fields of index 0. StdAw's second index holds standards
    ''' 1 to 3, and column 0 stays 0.
    ''' </summary>
    Public StdAw(16, 3) As Single                                   '標準Aw値
    Public CalMode As Integer                                       '較正式モード
    Public LineType(16) As Integer                                  '校正曲線の取り方のモード
    Public MeasureMode(16) As Integer                               '測定方法
    Public CalibrateDate As String                                  '較正実施日
    Public JudgeTime(16) As Integer                                 '判定時間
    Public JudgeRange(16) As Single                                 '判定範囲
    Public LogInterval(16) As Integer                               'データ取得間隔
    Public ResponseTimeCal_MeasureTime(16) As Integer               '応答時間計算モード 測定時間
    Public ResponseTimeCal_LogInterval(16) As Integer               '応答時間計算モード データロギング間隔設定
    Public ResponseTimeCal_CellType(16) As Integer                  '応答時間計算モード センサ素子選択
    Public MeasureFinishSoundFile As String                         '測定終了音ファイル（パス込み）
    Public MeasureFinishSoundTypeSelect As Integer                  '測定終了音選択
    Public GraphAwAxisMinimumSelect As Integer                      'グラフ左軸最低値設定
    Public AwDispDigit As Integer                                   'Aw表示桁
    Public QuickModeAgingTime As Integer                            'クイックモード 状態調整時間
    Public QuickModeMeasureTime As Integer                          'クイックモード 測定時間
    Public QuickModeLogIntervalTime As Integer                      'クイックモード データロギング間隔設定
    Public StabilityModeCondition As Integer                        '安定性モード 記録条件
    Public StabilityModeJudgeTime As Integer                        '安定性モード 判定時間秒数
    Public StabilityModeJudgeRange As Single                        '安定性モード 判定範囲
    Public CalibrationSoundPlay As Integer                          '較正完了サウンド再生 0:しない 1:する

    Private myLanguage As String
    Public Property Language() As String
        Get
            Language = myLanguage
        End Get
        Set(value As String)
            ' Only "ja-JP" and "en-US" are kept. Any other value, including Nothing, is stored as
            ' "ja-JP".
            Select Case value
                Case "ja-JP", "en-US"
                    myLanguage = value
                Case Else
                    myLanguage = "ja-JP"
            End Select
        End Set
    End Property
    Public EnglishOnly As Boolean

    Public Sub New()
        ' Today is a Date, so assigning it to this String converts it using the current culture's
        ' date format.
        CalibrateDate = Today

        '基本設定---- 各ch
        CalMode = 1                                                 '測定特性式モード 0:log 1:線形 2:3点
        ' Index 0 gets its own response-time defaults: measure time 5 and log interval 0. Channels
        ' 1 to 16 get 30 and 1.
        SampleTime(0) = 30                                          'サンプル加温時間
        LineType(0) = 1                                             '校正曲線の取り方のモード 0:直線When not calibrate 1:折線，2:スプライン
        StdAw(0, 1) = 0.753                                         '標準液毎の濃度(Aw)(0)　砒素化カドミウム
        StdAw(0, 2) = 0.843                                         '標準液毎の濃度(Aw)(1)　二酸化マンガン
        StdAw(0, 3) = 0.93                                          '標準液毎の濃度(Aw)(2)　二酸化鉛
        ResponseTimeCal_MeasureTime(0) = 5                          '応答時間計算モード 測定時間
        ResponseTimeCal_LogInterval(0) = 0                          '応答時間計算モード データロギング間隔 0:1Sec 1:5Sec
        ResponseTimeCal_CellType(0) = 0                             '応答時間計算モード 0:AWE-CL 1:AWE
        For i As Integer = 1 To MAX_CH
            ' Each channel's name starts as an empty string rather than Nothing.
            Person(i) = ""                                          '校正者名
            SampleTime(i) = 30                                      'サンプル加温時間
            SerialNo(i) = 0                                         'セル番号
            MeasureMode(i) = 1                                      '測定方法：1:RUN
            JudgeTime(i) = 4                                        '判定時間：4分間　※安定性モードのみ
            JudgeRange(i) = 0.001                                   '判定範囲：0.001　※安定性モードのみ
            LogInterval(i) = 60                                     '測定取得間隔　※安定性モードのみ
            LineType(i) = 1                                         '校正曲線の取り方のモード
            StdAw(i, 1) = 0.753                                     '標準液毎の濃度(Aw)(0)　砒素化カドミウム
            StdAw(i, 2) = 0.843                                     '標準液毎の濃度(Aw)(1)　二酸化マンガン
            StdAw(i, 3) = 0.93                                      '標準液毎の濃度(Aw)(2)　二酸化鉛
            ResponseTimeCal_MeasureTime(i) = 30                     '応答時間計算モード 測定時間
            ResponseTimeCal_LogInterval(i) = 1                      '応答時間計算モード データロギング間隔 0:1Sec 1:5Sec
            ResponseTimeCal_CellType(i) = 0                         '応答時間計算モード 0:AWE-CL 1:AWE
        Next

        UseCh = 16                                                  '許容接続セル数
        ' This is derived once from UseCh, so the default of 16 gives 12. Changing UseCh later
        ' does not update it.
        UseCh_Select = UseCh - 4

        ' This is a fixed absolute path, and its existence is not checked here.
        MeasureFinishSoundFile = "C:\Windows\Media\Ring01.wav"      '測定終了音ファイル（パス込み）
        MeasureFinishSoundTypeSelect = 0                            '測定終了音選択
        GraphAwAxisMinimumSelect = 0                                'グラフ左軸最低値設定
        AwDispDigit = 1                                             'Aw表示桁

        QuickModeAgingTime = 1                                      'クイックモード 状態調整時間
        QuickModeMeasureTime = 5                                    'クイックモード 測定時間
        QuickModeLogIntervalTime = 60                               'クイックモード データロギング間隔設定

        StabilityModeCondition = 1                                  '安定性モード 記録条件
        StabilityModeJudgeTime = 30                                 '安定性モード 判定時間秒数
        StabilityModeJudgeRange = 0.001                             '安定性モード 判定範囲

        CalibrationSoundPlay = 1                                    '較正完了サウンド再生 0:しない 1:する

        ' This assignment goes through the Language setter, so the fallback rule applies here too.
        Language = "ja-JP"
        EnglishOnly = False
    End Sub
End Class
