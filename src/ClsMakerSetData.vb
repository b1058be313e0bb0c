''' <summary>
''' Holds maker-side settings as public fields, all filled with fixed values by the constructor: the
''' outlier thresholds for registered calibration coefficients, a cell temperature monitor range,
''' and, for quick mode and stability mode, a curve type plus two parallel six-slot arrays pairing
''' Aw points with adjustment values. Callers read and overwrite the fields directly.
''' </summary>
Public Class ClsMakerSetData
    Public CalCoefsAlarm_Min As Single
    Public CalCoefsAlarm_Max As Single
    Public CellTempMonitorRange As Single

    'Aw調整（クイックモード）
    Public AwAdjust_QuickMode_LineType As Integer
    ''' <summary>
    ''' Upper bound 5 gives six elements, indices 0 to 5, matched by index with
    ''' AwAdjust_QuickMode_Adjust; the constructor fills four points (0.0, 0.4, 0.6, 1.0) and leaves
    ''' slots 4 and 5 at 0.0.
    ''' </summary>
    Public AwAdjust_QuickMode_Aw(5) As Single
    Public AwAdjust_QuickMode_Adjust(5) As Single

    'Aw調整（安定性モード）
    Public AwAdjust_StabilityMode_LineType As Integer
    ''' <summary>
    ''' Stability mode fills only three points (0.0, 0.6, 1.0); indices 3 to 5 hold 0.0, the same
    ''' value as index 0, so a 0.0 entry alone does not mark the end of the used points.
    ''' </summary>
    Public AwAdjust_StabilityMode_Aw(5) As Single
    Public AwAdjust_StabilityMode_Adjust(5) As Single

    'Single ch選択時のch番号記録
    Public ChSelect_Quick As Integer
    Public ChSelect_Stability As Integer
    Public ChSelect_CellLoad As Integer
    Public ChSelect_CellSave As Integer

    Public QuickModeTimeSelect As Integer

    Public Sub New()
        '登録済校正係数を外れ値として扱うしきい値
        CalCoefsAlarm_Min = 0.1
        CalCoefsAlarm_Max = 2.0

        CellTempMonitorRange = 1.0

        'Aw調整（クイックモード）
        AwAdjust_QuickMode_LineType = 2                             '0直線，1折線，2スプライン
        AwAdjust_QuickMode_Aw(0) = 0.0                              'Aw(n)(砒素化カドミウム)
        AwAdjust_QuickMode_Aw(1) = 0.4                              'Aw(n)(二酸化マンガン)
        AwAdjust_QuickMode_Aw(2) = 0.6                              'Aw(n)(二酸化鉛)
        AwAdjust_QuickMode_Aw(3) = 1.0                              'Aw(n)(酸化銀)
        AwAdjust_QuickMode_Aw(4) = 0.0                              'Aw(n)()
        AwAdjust_QuickMode_Aw(5) = 0.0                              'Aw(n)()
        ' Each adjustment pairs with the Aw point at the same index: Aw 0.0 gets -0.05 and Aw 1.0
        ' gets 0.5, while the middle points stay 0.0.
        AwAdjust_QuickMode_Adjust(0) = -0.05                        'Aw調整値(n)(砒素化カドミウム)
        AwAdjust_QuickMode_Adjust(1) = 0.0                          'Aw調整値(n)(二酸化マンガン)
        AwAdjust_QuickMode_Adjust(2) = 0.0                          'Aw調整値(n)(二酸化鉛)
        AwAdjust_QuickMode_Adjust(3) = 0.5                          'Aw調整値(n)(酸化銀)
        AwAdjust_QuickMode_Adjust(4) = 0.0                          'Aw調整値(n)()
        AwAdjust_QuickMode_Adjust(5) = 0.0                          'Aw調整値(n)()

        'Aw調整（安定性モード）
        AwAdjust_StabilityMode_LineType = 1                         '0直線，1折線，2スプライン
        AwAdjust_StabilityMode_Aw(0) = 0.0                          'Aw(n)(砒素化カドミウム)
        AwAdjust_StabilityMode_Aw(1) = 0.6                          'Aw(n)(二酸化マンガン)
        AwAdjust_StabilityMode_Aw(2) = 1.0                          'Aw(n)(二酸化鉛)
        AwAdjust_StabilityMode_Aw(3) = 0.0                          'Aw(n)(酸化銀)
        AwAdjust_StabilityMode_Aw(4) = 0.0                          'Aw(n)()
        AwAdjust_StabilityMode_Aw(5) = 0.0                          'Aw(n)()
        AwAdjust_StabilityMode_Adjust(0) = 0.0                      'Aw調整値(n)(砒素化カドミウム)
        AwAdjust_StabilityMode_Adjust(1) = 0.0                      'Aw調整値(n)(二酸化マンガン)
        ' Only the stability point at Aw 1.0 carries a nonzero adjustment, 0.02.
        AwAdjust_StabilityMode_Adjust(2) = 0.02                     'Aw調整値(n)(二酸化鉛)
        AwAdjust_StabilityMode_Adjust(3) = 0.0                      'Aw調整値(n)(酸化銀)
        AwAdjust_StabilityMode_Adjust(4) = 0.0                      'Aw調整値(n)()
        AwAdjust_StabilityMode_Adjust(5) = 0.0                      'Aw調整値(n)()

        'single ch選択時の数字記録
        ChSelect_Quick = 0
        ChSelect_Stability = 0
        ChSelect_CellLoad = 0
        ChSelect_CellSave = 0

        QuickModeTimeSelect = 0
    End Sub

End Class
