' Stores and restores the application's settings in the per-user Visual Basic settings store
' through GetSetting and SaveSetting, under the application name "AW-Multi". Most values sit in
' section "SYSTEM", and the maker values sit in section "MakerSetup". Each settings group has a
' Load routine, a Save routine and usually an Init routine. Load copies stored text, or a default,
' into shared globals such as SetData, MakerSetData, OperatorInfo and FileSetting. Save writes
' those globals back as text, and Init runs Load and then Save. Load_Registry runs at start-up: it
' compares the stored version with "0.06", runs Init_Registry when they differ so that missing
' keys get written, and then loads every group into memory. Key names and number formats must stay
' the same between each Load and Save pair, because a changed name or format leaves the old stored
' value unread.
Option Explicit On

Imports AW_Multi.ModConst

Module modRegistry
    ''' <summary>
    ''' 起動時処理
    ''' </summary>
    Public Sub Load_Registry()
        ' Holds the stored version text; a missing Version key gives the default empty string.
        Dim Ver As String

        '-------------------------------------------------------------------------------------------
        'バージョンごとのアップデート
        '-------------------------------------------------------------------------------------------
        '旧レジストリーバージョンの読み込み
        Ver = GetSetting("AW-Multi", "SYSTEM", "Version", "")
        ' Any stored version other than "0.06" goes through Init_Registry, and "0.06" skips
        ' straight to loading. For example, a stored "0.05" takes the update branch, while a
        ' missing key returns "" and takes the new-install branch.
        If Ver <> "0.06" Then
            ' Both branches run the same Init_Registry; only the messages shown before and after
            ' it differ.
            If Ver = "" Then
                'レジストリー新規作成時初期値書き込み
                DispMessage_Registry_NewMake()
                Init_Registry()
                DispMessage_Registry_NewMake_Finish()
            Else
                'レジストリーVerUp時
                DispMessage_Registry_Update()
                Init_Registry()
                DispMessage_Registry_Update_Finish()
            End If
        End If

        'レジストリーの読み込み
        Reg_Load_SystemPassword()

        ' From here on, each call replaces in-memory values with stored ones or their defaults.
        ' Stored text that CInt, CSng, CLng or CBool cannot convert raises an
        ' InvalidCastException, which ends this routine partway through.
        Reg_Load_StartMode()
        Reg_Load_GraphAwAxisMinimumSelect()

        ' Loads run after any Init step, so a freshly written default is exactly what gets read
        ' back here.
        Call Reg_Load_ChConfig()

        Reg_Load_OperatorInfo()
        Reg_Load_DataSaveFolder()
        Reg_Load_Setup()
        Reg_Load_LineType()
        Reg_Load_StdAw()
        Reg_Load_SampleTime()
        Reg_Load_MeasureFinishSound()

        Call Reg_Load_MakerSetup()

        Call Reg_Load_FileSetting()

        Call Reg_Load_Language()

        Call Reg_Load_AwDispDigit()

        Call Reg_Load_QuickModeTimeSet()

        Call Reg_Load_StabilityModeCondition()

        Call Reg_Load_CalibrationSoundPlay()

        ' UseCh has no Init step in Init_Registry, so on a new install its values come from the
        ' defaults in Reg_Load_UseCh until Reg_Save_UseCh writes them.
        Call Reg_Load_UseCh()
    End Sub

    ''' <summary>
    ''' レジストリ初期化処理
    ''' </summary>
    Public Sub Init_Registry()

        ' The version is written before the groups are initialised. If a later step throws, the
        ' next start still finds "0.06" and does not run this routine again.
        SaveSetting("AW-Multi", "SYSTEM", "Version", "0.06")

        ' Each Reg_Init_ call loads the stored value, falling back to its default, and saves it
        ' straight back. Existing user values therefore survive a version update, and only keys
        ' that are missing gain their defaults.
        Call Reg_Init_StartMode()
        Call Reg_Init_GraphAwAxisMinimumSelect()

        Call Reg_Init_ChConfig()

        Call Reg_Init_OperatorInfo()
        Call Reg_Init_SaveFolder()
        Call Reg_Init_Setup()
        Call Reg_Init_LineType()
        Call Reg_Init_StdAw()
        Call Reg_Init_SampleTime()
        Call Reg_Init_MeasureFinishSound()
        ' Reg_Init_SerialNo uses the current SetData.SerialNo contents as its defaults, so the
        ' stored serial numbers take whatever values that array holds when this runs.
        Reg_Init_SerialNo()

        Call Reg_Init_MakerSetup()

        Call Reg_Init_FileSetting()

        Call Reg_Init_Language()

        Call Reg_Init_AwDispDigit()

        Call Reg_Init_QuickModeTimeSet()

        Call Reg_Init_StabilityModeCondition()

    End Sub

    ''' <summary>
    ''' システムパスワードレジストリー読込
    ''' </summary>
    Public Sub Reg_Load_SystemPassword()
        ' A missing Pwd key leaves SystemPassword as an empty string.
        SystemPassword = GetSetting("AW-Multi", "SYSTEM", "Pwd", "")
    End Sub

    ''' <summary>
    ''' スタートモードレジストリー初期化
    ''' </summary>
    Public Sub Reg_Init_StartMode()
        ' Loading first keeps an existing value; the save then writes it, or the default 0, back
        ' under StartMode.
        Call Reg_Load_StartMode()
        Call Reg_Save_StartMode()
    End Sub

    ''' <summary>
    ''' スタートモードレジストリー読込
    ''' </summary>
    Public Sub Reg_Load_StartMode()
        ' CInt throws InvalidCastException if the stored text is not numeric.
        SetData.StartMode = CInt(GetSetting("AW-Multi", "SYSTEM", "StartMode", "0"))
    End Sub

    ''' <summary>
    ''' スタートモードレジストリー保存
    ''' </summary>
    Public Sub Reg_Save_StartMode()
        ' Written as plain integer text, the form that Reg_Load_StartMode reads back with CInt.
        SaveSetting("AW-Multi", "SYSTEM", "StartMode", SetData.StartMode.ToString())
    End Sub

    ''' <summary>
    ''' Aw表示最小範囲選択レジストリー初期化
    ''' </summary>
    Public Sub Reg_Init_GraphAwAxisMinimumSelect()
        Call Reg_Load_GraphAwAxisMinimumSelect()
        Call Reg_Save_GraphAwAxisMinimumSelect()
    End Sub

    ''' <summary>
    ''' Aw表示最小範囲選択レジストリー読込
    ''' </summary>
    Public Sub Reg_Load_GraphAwAxisMinimumSelect()
        SetData.GraphAwAxisMinimumSelect = CInt(GetSetting("AW-Multi", "SYSTEM", "GraphAwAxisMinimumSelect", "0"))
    End Sub

    ''' <summary>
    ''' Aw表示最小範囲選択レジストリー保存
    ''' </summary>
    Public Sub Reg_Save_GraphAwAxisMinimumSelect()
        SaveSetting("AW-Multi", "SYSTEM", "GraphAwAxisMinimumSelect", SetData.GraphAwAxisMinimumSelect.ToString())
    End Sub

    ''' <summary>
    ''' Same load-then-save pattern as the other Reg_Init_ routines, applied to the UseCh pair.
    ''' </summary>
    Public Sub Reg_Init_UseCh()
        Call Reg_Load_UseCh()
        Call Reg_Save_UseCh()
    End Sub

    Public Sub Reg_Load_UseCh()
        ' Missing keys give 16 for UseCh and 12 for UseCh_Select.
        SetData.UseCh = CInt(GetSetting("AW-Multi", "SYSTEM", "UseCh", "16"))
        SetData.UseCh_Select = CInt(GetSetting("AW-Multi", "SYSTEM", "UseCh_Select", "12"))
    End Sub

    Public Sub Reg_Save_UseCh()
        SaveSetting("AW-Multi", "SYSTEM", "UseCh", SetData.UseCh.ToString())
        SaveSetting("AW-Multi", "SYSTEM", "UseCh_Select", SetData.UseCh_Select.ToString())
    End Sub

    ''' <summary>
    ''' Load-then-save for every ChConfig row, so the defaults from CH_CONFIG_INIT get written for
    ''' rows that are missing from the store.
    ''' </summary>
    Public Sub Reg_Init_ChConfig()
        Call Reg_Load_ChConfig()
        Call Reg_Save_ChConfig()
    End Sub

    ''' <summary>
    ''' Reads one comma-separated string per configuration row into ChConfig(row, channel), with
    ''' both indices starting at 1. Key names are offset by three: row 1 is "ChConfig_CH04" and row
    ''' 2 is "ChConfig_CH05". When a key is missing, the string CH_CONFIG_INIT(i - 1) is split
    ''' instead.
    ''' </summary>
    Public Sub Reg_Load_ChConfig()
        Dim i As Integer
        Dim KEY As String
        Dim Layer() As String
        Dim NO As Integer

        For i = 1 To MAX_CH_CONFIG
            KEY = String.Format("ChConfig_CH{0}", (i + 3).ToString("00"))
            ' The split string must hold at least MAX_CH items. Fewer items raise
            ' IndexOutOfRangeException when Layer(NO - 1) is read, and extra items are ignored.
            Layer = Split(GetSetting("AW-Multi", "SYSTEM", KEY, CH_CONFIG_INIT(i - 1)), ",")
            For NO = 1 To MAX_CH
                ChConfig(i, NO) = CInt(Layer(NO - 1))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes each row as two-digit, comma-separated values in channel order, which is the layout
    ''' Reg_Load_ChConfig splits. For example, a row whose first two channels hold 3 and 12 starts
    ''' "03,12,". Values of 100 or more keep all their digits, and CInt reads the padded text back
    ''' to the same number.
    ''' </summary>
    Public Sub Reg_Save_ChConfig()
        Dim i As Integer
        Dim KEY As String
        Dim Value As String
        Dim NO As Integer

        For i = 1 To MAX_CH_CONFIG
            KEY = String.Format("ChConfig_CH{0}", (i + 3).ToString("00"))
            ' The first value is written without a leading comma; the loop from channel 2 adds
            ' each later value after a comma.
            Value = String.Format("{0}", ChConfig(i, 1).ToString("00"))
            For NO = 2 To MAX_CH
                Value = Value & String.Format(",{0}", ChConfig(i, NO).ToString("00"))
            Next
            SaveSetting("AW-Multi", "SYSTEM", KEY, Value)
        Next

    End Sub

    ''' <summary>
    ''' オペレーターレジストリー初期化
    ''' </summary>
    Public Sub Reg_Init_OperatorInfo()
        ' The save recounts the collection, so Init compacts the list. For example, with a stored
        ' count of 3 and Operator2 rejected by IsAscNum, two names are loaded and written back as
        ' Operator1 and Operator2 with a count of 2.
        Call Reg_Load_OperatorInfo()
        Call Reg_Save_OperatorInfo()
    End Sub

    ''' <summary>
    ''' オペレーターレジストリー読込
    ''' </summary>
    Public Sub Reg_Load_OperatorInfo()
        ' Reads OperatorRegCount and then the keys Operator1 upward into a new Collection,
        ' replacing any previous list. OperatorRegCount keeps the stored number even when fewer
        ' names are added.
        Dim i As Short
        Dim Key As String
        Dim ReadData As String
        With OperatorInfo
            ' CShort throws OverflowException for counts above 32767 and InvalidCastException for
            ' non-numeric text. A count of 0 skips the loop and leaves the collection empty.
            .OperatorRegCount = CShort(GetSetting("AW-Multi", "SYSTEM", "OperatorRegCount", "0"))
            .OperatorNames = New Collection
            For i = 1 To .OperatorRegCount
                Key = "Operator" & i.ToString()
                ReadData = GetSetting("AW-Multi", "SYSTEM", Key, "")
                ' The first empty or missing entry ends the read, so names after a gap are not
                ' loaded.
                If ReadData = "" Then
                    Exit For
                Else
                    ' Entries for which IsAscNum returns False are skipped without stopping the
                    ' loop.
                    If IsAscNum(ReadData) = True Then
                        .OperatorNames.Add(ReadData)
                    End If
                End If
            Next
            .LastOperator = GetSetting("AW-Multi", "SYSTEM", "LastOperator", "")
            ' A LastOperator for which IsAscNum returns False is cleared to an empty string.
            If IsAscNum(.LastOperator) = False Then
                .LastOperator = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' オペレーターレジストリー保存
    ''' </summary>
    Public Sub Reg_Save_OperatorInfo()
        ' Writes Operator1 to OperatorN from the Collection, whose indices start at 1, and sets
        ' OperatorRegCount to the collection size. Keys above the new count stay in the store, but
        ' Reg_Load_OperatorInfo reads only up to OperatorRegCount, so they are not loaded.
        Dim i As Short
        Dim Key As String
        With OperatorInfo
            ' The count is refreshed from the collection before writing, so the stored count
            ' matches the number of names written below.
            .OperatorRegCount = CShort(.OperatorNames.Count())
            For i = 1 To .OperatorNames.Count
                Key = "Operator" & i.ToString()
                SaveSetting("AW-Multi", "SYSTEM", Key, .OperatorNames(i))
            Next
            SaveSetting("AW-Multi", "SYSTEM", "OperatorRegCount", .OperatorRegCount.ToString())
            SaveSetting("AW-Multi", "SYSTEM", "LastOperator", .LastOperator.ToString())
        End With
    End Sub

    ''' <summary>
    ''' データ保存フォルダ初期化
    ''' </summary>
    Public Sub Reg_Init_SaveFolder()
        Call Reg_Load_DataSaveFolder()
        Call Reg_Save_DataSaveFolder()
    End Sub

    ''' <summary>
    ''' データ保存フォルダレジストリー読込
    ''' </summary>
    Public Sub Reg_Load_DataSaveFolder()
        ' Default data folder used when the key is missing.
        DataSaveFolder = GetSetting("AW-Multi", "SYSTEM", "DataSaveFolder", "C:\AW_Multi\Data")
    End Sub

    ''' <summary>
    ''' データ保存フォルダレジストリー保存
    ''' </summary>
    Public Sub Reg_Save_DataSaveFolder()
        SaveSetting("AW-Multi", "SYSTEM", "DataSaveFolder", DataSaveFolder)
    End Sub

    ''' <summary>
    ''' Same load-then-save pattern for the CSV conversion file name, whose default comes from the
    ''' project resources.
    ''' </summary>
    Public Sub Reg_Init_CsvConvert_MeasureDataFileName()
        Call Reg_Load_CsvConvert_MeasureDataFileName()
        Call Reg_Save_CsvConvert_MeasureDataFileName()
    End Sub

    Public Sub Reg_Load_CsvConvert_MeasureDataFileName()
        CsvConvert_MeasureDataFileName = GetSetting("AW-Multi", "SYSTEM", "CsvConvertMeasureDataFileName", My.Resources.CSV_CONVERT_MEASURE_DATA_FILE_NAME)
    End Sub

    Public Sub Reg_Save_CsvConvert_MeasureDataFileName()
        SaveSetting("AW-Multi", "SYSTEM", "CsvConvertMeasureDataFileName", CsvConvert_MeasureDataFileName)
    End Sub

    ''' <summary>
    ''' Load-then-save over every index of the measuring-condition arrays.
    ''' </summary>
    Public Sub Reg_Init_Setup()
        Call Reg_Load_Setup()
        Call Reg_Save_Setup()
    End Sub

    ''' <summary>
    ''' Reads the per-index measuring conditions for every index from 0 to MAX_CH, index 0 included.
    ''' The first four key names use a two-digit index ("MeasureMode_03"), while the ResponseTimeCal
    ''' keys use the plain index ("ResponseTimeCal_MeasureTime_3"). Reg_Save_Setup builds the names
    ''' the same way, and changing either format would leave the old stored values unread.
    ''' </summary>
    Public Sub Reg_Load_Setup()
        Dim i As Integer
        ' Eight slots are declared; only indices 0 to 6 are used.
        Dim KEY(7) As String

        For i = 0 To MAX_CH
            KEY(0) = String.Format("MeasureMode_{0}", i.ToString("00"))
            KEY(1) = String.Format("JudgeTime_{0}", i.ToString("00"))
            KEY(2) = String.Format("JudgeRange_{0}", i.ToString("00"))
            KEY(3) = String.Format("LogInterval_{0}", i.ToString("00"))

            KEY(4) = String.Format("ResponseTimeCal_MeasureTime_{0}", i.ToString())
            KEY(5) = String.Format("ResponseTimeCal_LogInterval_{0}", i.ToString())
            KEY(6) = String.Format("ResponseTimeCal_CellType_{0}", i.ToString())

            SetData.MeasureMode(i) = CInt(GetSetting("AW-Multi", "SYSTEM", KEY(0), "1"))
            SetData.JudgeTime(i) = CInt(GetSetting("AW-Multi", "SYSTEM", KEY(1), "4"))
            ' CSng parses with the current culture, the same culture that ToString() uses when
            ' Reg_Save_Setup writes the value; the default is 0.001.
            SetData.JudgeRange(i) = CSng(GetSetting("AW-Multi", "SYSTEM", KEY(2), "0.001"))
            SetData.LogInterval(i) = CInt(GetSetting("AW-Multi", "SYSTEM", KEY(3), "60"))

            SetData.ResponseTimeCal_MeasureTime(i) = CInt(GetSetting("AW-Multi", "SYSTEM", KEY(4), "30"))
            SetData.ResponseTimeCal_LogInterval(i) = CInt(GetSetting("AW-Multi", "SYSTEM", KEY(5), "1"))
            SetData.ResponseTimeCal_CellType(i) = CInt(GetSetting("AW-Multi", "SYSTEM", KEY(6), "0"))

        Next
    End Sub

    ''' <summary>
    ''' Must build the same seven key names as Reg_Load_SetUp for each index from 0 to MAX_CH.
    ''' </summary>
    Public Sub Reg_Save_Setup()
        Dim i As Integer
        Dim KEY(7) As String

        For i = 0 To MAX_CH
            KEY(0) = String.Format("MeasureMode_{0}", i.ToString("00"))
            KEY(1) = String.Format("JudgeTime_{0}", i.ToString("00"))
            KEY(2) = String.Format("JudgeRange_{0}", i.ToString("00"))
            KEY(3) = String.Format("LogInterval_{0}", i.ToString("00"))

            KEY(4) = String.Format("ResponseTimeCal_MeasureTime_{0}", i.ToString())
            KEY(5) = String.Format("ResponseTimeCal_LogInterval_{0}", i.ToString())
            KEY(6) = String.Format("ResponseTimeCal_CellType_{0}", i.ToString())

            SaveSetting("AW-Multi", "SYSTEM", KEY(0), SetData.MeasureMode(i).ToString())
            SaveSetting("AW-Multi", "SYSTEM", KEY(1), SetData.JudgeTime(i).ToString())
            SaveSetting("AW-Multi", "SYSTEM", KEY(2), SetData.JudgeRange(i).ToString())
            SaveSetting("AW-Multi", "SYSTEM", KEY(3), SetData.LogInterval(i).ToString())

            SaveSetting("AW-Multi", "SYSTEM", KEY(4), SetData.ResponseTimeCal_MeasureTime(i).ToString())
            SaveSetting("AW-Multi", "SYSTEM", KEY(5), SetData.ResponseTimeCal_LogInterval(i).ToString())
            SaveSetting("AW-Multi", "SYSTEM", KEY(6), SetData.ResponseTimeCal_CellType(i).ToString())

        Next
    End Sub

    Public Sub Reg_Init_LineType()
        Call Reg_Load_LineType()
        Call Reg_Save_LineType()
    End Sub

    ''' <summary>
    ''' The fallback is the value already in SetData.LineType(i). The array must therefore be sized
    ''' to at least MAX_CH and filled before this runs, and an index with no stored value keeps its
    ''' current value.
    ''' </summary>
    Public Sub Reg_Load_LineType()
        Dim i As Integer
        Dim KEY As String

        For i = 0 To MAX_CH
            KEY = String.Format("LineType_{0}", i.ToString("00"))
            SetData.LineType(i) = CInt(GetSetting("AW-Multi", "SYSTEM", KEY, SetData.LineType(i).ToString()))
        Next

    End Sub

    Public Sub Reg_Save_LineType()
        Dim i As Integer
        Dim KEY As String

        For i = 0 To MAX_CH
            KEY = String.Format("LineType_{0}", i.ToString("00"))
            SaveSetting("AW-Multi", "SYSTEM", KEY, SetData.LineType(i).ToString())
        Next

    End Sub

    ''' <summary>
    ''' On a new install this writes the in-memory StdAw values, since they serve as the defaults.
    ''' </summary>
    Public Sub Reg_Init_StdAw()
        Call Reg_Load_StdAw()
        Call Reg_Save_StdAw()
    End Sub

    ''' <summary>
    ''' Reads a grid of StdAw(channel, point) for channels 0 to MAX_CH and points 1 to MAX_POINT_AW,
    ''' keyed like "StdAw_02_3" for channel 2, point 3. The fallback is the current in-memory value
    ''' formatted to three decimals.
    ''' </summary>
    Public Sub Reg_Load_StdAw()
        Dim i As Integer
        Dim NO As Integer
        Dim KEY As String

        For i = 0 To MAX_CH
            For NO = 1 To MAX_POINT_AW
                KEY = String.Format("StdAw_{0}_{1}", i.ToString("00"), NO.ToString())
                SetData.StdAw(i, NO) = CSng(GetSetting("AW-Multi", "SYSTEM", KEY, SetData.StdAw(i, NO).ToString("0.000")))
            Next
        Next

    End Sub

    ''' <summary>
    ''' Values are stored with three decimals, so 0.7534 is saved as "0.753" and reads back as
    ''' 0.753; any finer part is lost at the next load.
    ''' </summary>
    Public Sub Reg_Save_StdAw()
        Dim i As Integer
        Dim NO As Integer
        Dim KEY As String

        For i = 0 To MAX_CH
            For NO = 1 To MAX_POINT_AW
                KEY = String.Format("StdAw_{0}_{1}", i.ToString("00"), NO.ToString())
                SaveSetting("AW-Multi", "SYSTEM", KEY, SetData.StdAw(i, NO).ToString("0.000"))
            Next
        Next
    End Sub

    Public Sub Reg_Init_CalMode()
        Call Reg_Load_CalMode()
        Call Reg_Save_CalMode()
    End Sub

    ''' <summary>
    ''' Single key CalMode with a default of 1 when it is missing.
    ''' </summary>
    Public Sub Reg_Load_CalMode()
        Dim KEY As String

        KEY = "CalMode"
        SetData.CalMode = CInt(GetSetting("AW-Multi", "SYSTEM", KEY, "1"))

    End Sub

    Public Sub Reg_Save_CalMode()
        Dim KEY As String

        KEY = "CalMode"
        SaveSetting("AW-Multi", "SYSTEM", KEY, SetData.CalMode.ToString())

    End Sub

    ''' <summary>
    ''' サンプリングタイムレジストリー初期化
    ''' </summary>
    Public Sub Reg_Init_SampleTime()
        Call Reg_Load_SampleTime()
        Call Reg_Save_SampleTime()
    End Sub

    ''' <summary>
    ''' サンプリングタイムレジストリー読込
    ''' </summary>
    Public Sub Reg_Load_SampleTime()
        ' As with LineType, each index from 0 to MAX_CH falls back to the current
        ' SetData.SampleTime entry, so that array must be sized before this runs.
        Dim KEY As String
        Dim i As Integer

        For i = 0 To MAX_CH
            KEY = String.Format("SampleTime_{0}", i.ToString("00"))
            SetData.SampleTime(i) = CInt(GetSetting("AW-Multi", "SYSTEM", KEY, SetData.SampleTime(i).ToString()))
        Next
    End Sub

    ''' <summary>
    ''' サンプリングタイムレジストリー保存
    ''' </summary>
    Public Sub Reg_Save_SampleTime()
        Dim KEY As String
        Dim i As Integer

        For i = 0 To MAX_CH
            KEY = String.Format("SampleTime_{0}", i.ToString("00"))
            SaveSetting("AW-Multi", "SYSTEM", KEY, SetData.SampleTime(i).ToString())
        Next
    End Sub

    ''' <summary>
    ''' 測定終了音レジストリー初期化
    ''' </summary>
    Public Sub Reg_Init_MeasureFinishSound()
        Call Reg_Load_MeasureFinishSound()
        Call Reg_Save_MeasureFinishSound()
    End Sub

    ''' <summary>
    ''' 測定終了音レジストリー読込
    ''' </summary>
    Public Sub Reg_Load_MeasureFinishSound()
        ' When the keys are missing, the sound file defaults to a path under the Windows media
        ' folder and the type selection defaults to 0.
        SetData.MeasureFinishSoundFile = GetSetting("AW-Multi", "SYSTEM", "MeasureFinishSoundFile", "C:\Windows\Media\Ring01.wav")
        SetData.MeasureFinishSoundTypeSelect = CInt(GetSetting("AW-Multi", "SYSTEM", "MeasureFinishSoundTypeSelect", "0"))
    End Sub

    ''' <summary>
    ''' 測定終了音レジストリー保存
    ''' </summary>
    Public Sub Reg_Save_MeasureFinishSound()
        SaveSetting("AW-Multi", "SYSTEM", "MeasureFinishSoundFile", CStr(SetData.MeasureFinishSoundFile))
        SaveSetting("AW-Multi", "SYSTEM", "MeasureFinishSoundTypeSelect", SetData.MeasureFinishSoundTypeSelect.ToString())
    End Sub

    Public Sub Reg_Init_SerialNo()
        Call Reg_Load_SerialNo()
        Call Reg_Save_SerialNo()
    End Sub

    ''' <summary>
    ''' Covers channels 1 to MAX_CH only; index 0 is neither read nor written. The fallback is the
    ''' current SetData.SerialNo value.
    ''' </summary>
    Public Sub Reg_Load_SerialNo()
        Dim i As Integer
        Dim KEY As String

        For i = 1 To MAX_CH
            KEY = String.Format("SerialNo_{0}", i.ToString("00"))
            SetData.SerialNo(i) = CLng(GetSetting("AW-Multi", "SYSTEM", KEY, SetData.SerialNo(i).ToString()))
        Next
    End Sub

    Public Sub Reg_Save_SerialNo()
        Dim i As Integer
        Dim KEY As String


        For i = 1 To MAX_CH
            KEY = String.Format("SerialNo_{0}", i.ToString("00"))
            ' Serial numbers are zero-padded to six digits, so 42 is stored as "000042" and CLng
            ' reads it back as 42. Numbers above 999999 keep all their digits.
            SaveSetting("AW-Multi", "SYSTEM", KEY, SetData.SerialNo(i).ToString("000000"))
        Next
    End Sub

    Public Sub Reg_Init_AwDispDigit()
        Call Reg_Load_AwDispDigit()
        Call Reg_Save_AwDispDigit()
    End Sub

    Public Sub Reg_Load_AwDispDigit()
        ' Default of 1 when the key is missing.
        SetData.AwDispDigit = CInt(GetSetting("AW-Multi", "SYSTEM", "AwDispDigit", "1"))
    End Sub

    Public Sub Reg_Save_AwDispDigit()
        SaveSetting("AW-Multi", "SYSTEM", "AwDispDigit", SetData.AwDispDigit.ToString())
    End Sub

    ''' <summary>
    ''' クイックモード測定時間設定初期化
    ''' </summary>
    Public Sub Reg_Init_QuickModeTimeSet()
        Call Reg_Load_QuickModeTimeSet()
        Call Reg_Save_QuickModeTimeSet()
    End Sub

    ''' <summary>
    ''' クイックモード測定時間設定読込
    ''' </summary>
    Public Sub Reg_Load_QuickModeTimeSet()
        ' Defaults when missing: aging time 1, measure time 5 and log interval 60.
        SetData.QuickModeAgingTime = CInt(GetSetting("AW-Multi", "SYSTEM", "QuickModeAgingTime", "1"))
        SetData.QuickModeMeasureTime = CInt(GetSetting("AW-Multi", "SYSTEM", "QuickModeMeasureTime", "5"))
        SetData.QuickModeLogIntervalTime = CInt(GetSetting("AW-Multi", "SYSTEM", "QuickModeLogIntervalTime", "60"))
    End Sub

    ''' <summary>
    ''' クイックモード測定時間設定保存
    ''' </summary>
    Public Sub Reg_Save_QuickModeTimeSet()
        SaveSetting("AW-Multi", "SYSTEM", "QuickModeAgingTime", SetData.QuickModeAgingTime.ToString())
        SaveSetting("AW-Multi", "SYSTEM", "QuickModeMeasureTime", SetData.QuickModeMeasureTime.ToString())
        SaveSetting("AW-Multi", "SYSTEM", "QuickModeLogIntervalTime", SetData.QuickModeLogIntervalTime.ToString())
    End Sub

    ''' <summary>
    ''' 安定モード測定条件初期化
    ''' </summary>
    Public Sub Reg_Init_StabilityModeCondition()
        Call Reg_Load_StabilityModeCondition()
        Call Reg_Save_StabilityModeCondition()
    End Sub

    ''' <summary>
    ''' 安定モード測定条件読込
    ''' </summary>
    Public Sub Reg_Load_StabilityModeCondition()
        ' Defaults when missing: condition 1, judge time 4 and judge range 0.0010.
        SetData.StabilityModeCondition = CInt(GetSetting("AW-Multi", "SYSTEM", "StabilityModeCondition", "1"))
        SetData.StabilityModeJudgeTime = CInt(GetSetting("AW-Multi", "SYSTEM", "StabilityModeJudgeTime", "4"))
        SetData.StabilityModeJudgeRange = CSng(GetSetting("AW-Multi", "SYSTEM", "StabilityModeJudgeRange", "0.0010"))
    End Sub

    ''' <summary>
    ''' 安定モード測定条件保存
    ''' </summary>
    Public Sub Reg_Save_StabilityModeCondition()
        SaveSetting("AW-Multi", "SYSTEM", "StabilityModeCondition", SetData.StabilityModeCondition.ToString())
        SaveSetting("AW-Multi", "SYSTEM", "StabilityModeJudgeTime", SetData.StabilityModeJudgeTime.ToString())
        ' The range is written with four decimals, so 0.00234 is stored as "0.0023".
        SaveSetting("AW-Multi", "SYSTEM", "StabilityModeJudgeRange", SetData.StabilityModeJudgeRange.ToString("0.0000"))
    End Sub

    Public Sub Reg_Init_CalibrationSoundPlay()
        Call Reg_Load_CalibrationSoundPlay()
        Call Reg_Save_CalibrationSoundPlay()
    End Sub

    Public Sub Reg_Load_CalibrationSoundPlay()
        ' Default of 1 when the key is missing.
        SetData.CalibrationSoundPlay = CInt(GetSetting("AW-Multi", "SYSTEM", "CalibrationSoundPlay", "1"))
    End Sub

    Public Sub Reg_Save_CalibrationSoundPlay()
        SaveSetting("AW-Multi", "SYSTEM", "CalibrationSoundPlay", SetData.CalibrationSoundPlay.ToString())
    End Sub

    ''' <summary>
    ''' Load-then-save across all five maker groups. These live in section "MakerSetup" rather than
    ''' "SYSTEM".
    ''' </summary>
    Public Sub Reg_Init_MakerSetup()
        Call Reg_Load_MakerSetup()
        Call Reg_Save_MakerSetup()
    End Sub

    ''' <summary>
    ''' The order of the five loads has no effect, because each one writes different MakerSetData
    ''' fields.
    ''' </summary>
    Public Sub Reg_Load_MakerSetup()
        Call Reg_Load_MakerSetup_CalCoefsAlarm()
        Call Reg_Load_MakerSetup_CellTempMonitor()
        Call Reg_Load_MakerSetup_AwAdjust_QuickMode()
        Call Reg_Load_MakerSetup_AwAdjust_StabilityMode()
        Call Reg_Load_MakerSetup_QuickMode_TimeSelect()
    End Sub

    Public Sub Reg_Load_MakerSetup_CalCoefsAlarm()
        Dim KEY As String

        ' KEY holds the section name here, not the value name. Both alarm limits are Singles, with
        ' defaults 0.500 and 2.000.
        KEY = "MakerSetup"
        MakerSetData.CalCoefsAlarm_Min = CSng(GetSetting("AW-Multi", KEY, "CalCoefsAlarm_Min", "0.500"))
        MakerSetData.CalCoefsAlarm_Max = CSng(GetSetting("AW-Multi", KEY, "CalCoefsAlarm_Max", "2.000"))
    End Sub

    Public Sub Reg_Load_MakerSetup_CellTempMonitor()
        Dim KEY As String

        KEY = "MakerSetup"
        ' Single value with a default of 1.0 when the key is missing.
        MakerSetData.CellTempMonitorRange = CSng(GetSetting("AW-Multi", KEY, "CellTempMonitorRange", "1.0"))

    End Sub

    Public Sub Reg_Load_MakerSetup_AwAdjust_QuickMode()
        Dim KEY As String

        KEY = "MakerSetup"
        ' Six Aw points and six Adjust values, indexed 0 to 5. By default only Aw(1) is 1.0 and
        ' every other entry is 0.0.
        MakerSetData.AwAdjust_QuickMode_LineType = CInt(GetSetting("AW-Multi", KEY, "QuickMode_LineType", "0"))
        MakerSetData.AwAdjust_QuickMode_Aw(0) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Aw_0", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Aw(1) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Aw_1", "1.0"))
        MakerSetData.AwAdjust_QuickMode_Aw(2) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Aw_2", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Aw(3) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Aw_3", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Aw(4) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Aw_4", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Aw(5) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Aw_5", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Adjust(0) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Adjust_0", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Adjust(1) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Adjust_1", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Adjust(2) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Adjust_2", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Adjust(3) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Adjust_3", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Adjust(4) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Adjust_4", "0.0"))
        MakerSetData.AwAdjust_QuickMode_Adjust(5) = CSng(GetSetting("AW-Multi", KEY, "QuickMode_Adjust_5", "0.0"))

    End Sub

    Public Sub Reg_Load_MakerSetup_AwAdjust_StabilityMode()
        Dim KEY As String

        KEY = "MakerSetup"
        ' Mirrors the quick-mode group with StabilityMode_ key names and the same defaults.
        MakerSetData.AwAdjust_StabilityMode_LineType = CInt(GetSetting("AW-Multi", KEY, "StabilityMode_LineType", "0"))
        MakerSetData.AwAdjust_StabilityMode_Aw(0) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Aw_0", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Aw(1) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Aw_1", "1.0"))
        MakerSetData.AwAdjust_StabilityMode_Aw(2) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Aw_2", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Aw(3) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Aw_3", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Aw(4) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Aw_4", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Aw(5) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Aw_5", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Adjust(0) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Adjust_0", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Adjust(1) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Adjust_1", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Adjust(2) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Adjust_2", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Adjust(3) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Adjust_3", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Adjust(4) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Adjust_4", "0.0"))
        MakerSetData.AwAdjust_StabilityMode_Adjust(5) = CSng(GetSetting("AW-Multi", KEY, "StabilityMode_Adjust_5", "0.0"))
    End Sub

    Public Sub Reg_Load_MakerSetup_QuickMode_TimeSelect()
        Dim KEY As String

        KEY = "MakerSetup"
        ' Default of 0 when the key is missing.
        MakerSetData.QuickModeTimeSelect = CInt(GetSetting("AW-Multi", KEY, "QuickModeTimeSelect", "0"))
    End Sub

    ''' <summary>
    ''' Writes the same five groups under the names the loads read. Values are written with
    ''' ToString() and no fixed number format.
    ''' </summary>
    Public Sub Reg_Save_MakerSetup()
        Call Reg_Save_MakerSetup_CalCoefsAlarm()
        Call Reg_Save_MakerSetup_CellTempMonitor()
        Call Reg_Save_MakerSetup_AwAdjust_QuickMode()
        Call Reg_Save_MakerSetup_AwAdjust_StabilityMode()
        Call Reg_Save_MakerSetup_QuickMode_TimeSelect()

    End Sub

    Public Sub Reg_Save_MakerSetup_CalCoefsAlarm()
        Dim KEY As String

        KEY = "MakerSetup"
        SaveSetting("AW-Multi", KEY, "CalCoefsAlarm_Min", MakerSetData.CalCoefsAlarm_Min.ToString())
        SaveSetting("AW-Multi", KEY, "CalCoefsAlarm_Max", MakerSetData.CalCoefsAlarm_Max.ToString())
    End Sub

    Public Sub Reg_Save_MakerSetup_CellTempMonitor()
        Dim KEY As String

        KEY = "MakerSetup"
        SaveSetting("AW-Multi", KEY, "CellTempMonitorRange", MakerSetData.CellTempMonitorRange.ToString())

    End Sub

    Public Sub Reg_Save_MakerSetup_AwAdjust_QuickMode()
        Dim KEY As String

        KEY = "MakerSetup"
        ' Key names must match Reg_Load_MakerSetup_AwAdjust_QuickMode one for one, including the
        ' index suffix.
        SaveSetting("AW-Multi", KEY, "QuickMode_LineType", MakerSetData.AwAdjust_QuickMode_LineType.ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Aw_0", MakerSetData.AwAdjust_QuickMode_Aw(0).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Aw_1", MakerSetData.AwAdjust_QuickMode_Aw(1).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Aw_2", MakerSetData.AwAdjust_QuickMode_Aw(2).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Aw_3", MakerSetData.AwAdjust_QuickMode_Aw(3).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Aw_4", MakerSetData.AwAdjust_QuickMode_Aw(4).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Aw_5", MakerSetData.AwAdjust_QuickMode_Aw(5).ToString())

        SaveSetting("AW-Multi", KEY, "QuickMode_Adjust_0", MakerSetData.AwAdjust_QuickMode_Adjust(0).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Adjust_1", MakerSetData.AwAdjust_QuickMode_Adjust(1).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Adjust_2", MakerSetData.AwAdjust_QuickMode_Adjust(2).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Adjust_3", MakerSetData.AwAdjust_QuickMode_Adjust(3).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Adjust_4", MakerSetData.AwAdjust_QuickMode_Adjust(4).ToString())
        SaveSetting("AW-Multi", KEY, "QuickMode_Adjust_5", MakerSetData.AwAdjust_QuickMode_Adjust(5).ToString())

    End Sub

    Public Sub Reg_Save_MakerSetup_AwAdjust_StabilityMode()
        Dim KEY As String


        KEY = "MakerSetup"
        ' Key names must match Reg_Load_MakerSetup_AwAdjust_StabilityMode one for one.
        SaveSetting("AW-Multi", KEY, "StabilityMode_LineType", MakerSetData.AwAdjust_StabilityMode_LineType.ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Aw_0", MakerSetData.AwAdjust_StabilityMode_Aw(0).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Aw_1", MakerSetData.AwAdjust_StabilityMode_Aw(1).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Aw_2", MakerSetData.AwAdjust_StabilityMode_Aw(2).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Aw_3", MakerSetData.AwAdjust_StabilityMode_Aw(3).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Aw_4", MakerSetData.AwAdjust_StabilityMode_Aw(4).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Aw_5", MakerSetData.AwAdjust_StabilityMode_Aw(5).ToString())

        SaveSetting("AW-Multi", KEY, "StabilityMode_Adjust_0", MakerSetData.AwAdjust_StabilityMode_Adjust(0).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Adjust_1", MakerSetData.AwAdjust_StabilityMode_Adjust(1).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Adjust_2", MakerSetData.AwAdjust_StabilityMode_Adjust(2).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Adjust_3", MakerSetData.AwAdjust_StabilityMode_Adjust(3).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Adjust_4", MakerSetData.AwAdjust_StabilityMode_Adjust(4).ToString())
        SaveSetting("AW-Multi", KEY, "StabilityMode_Adjust_5", MakerSetData.AwAdjust_StabilityMode_Adjust(5).ToString())

    End Sub

    Public Sub Reg_Save_MakerSetup_QuickMode_TimeSelect()
        Dim KEY As String

        KEY = "MakerSetup"
        SaveSetting("AW-Multi", KEY, "QuickModeTimeSelect", MakerSetData.QuickModeTimeSelect.ToString())
    End Sub

    Public Sub Reg_Init_FileSetting()
        Call Reg_Load_FileSetting()
        Call Reg_Save_FileSetting()
    End Sub

    ''' <summary>
    ''' Loads the file-naming options, including three per-channel arrays and several single values.
    ''' </summary>
    Public Sub Reg_Load_FileSetting()
        Dim i As Integer
        Dim KEY As String

        ' ReDim recreates the three per-channel arrays with indices 0 to 16 and discards their
        ' previous contents, so it must come before the loop. The loop fills indices 1 to MAX_CH
        ' and therefore needs MAX_CH to be 16 or less.
        ReDim FileSetting.AddUserText(16)
        ReDim FileSetting.UserText(16)
        ReDim FileSetting.BulkSaveFlag(16)
        FileSetting.UserText_All = GetSetting("AW-Multi", "SYSTEM", "UserText_All", "")
        For i = 1 To MAX_CH
            KEY = String.Format("AddUserText_{0}", i.ToString())
            ' Booleans are stored as the text "True" or "False" produced by Boolean.ToString in
            ' Reg_Save_FileSetting, which CBool parses back.
            FileSetting.AddUserText(i) = CBool(GetSetting("AW-Multi", "SYSTEM", KEY, "False"))
            KEY = String.Format("UserText_{0}", i.ToString())
            FileSetting.UserText(i) = GetSetting("AW-Multi", "SYSTEM", KEY, "")
            KEY = String.Format("BulkSave_{0}", i.ToString())
            FileSetting.BulkSaveFlag(i) = CBool(GetSetting("AW-Multi", "SYSTEM", KEY, "False"))
        Next
        ' AddNo defaults to True, AddDateTime to False and DateTimeBeforeAfter to 0.
        FileSetting.AddNo = CBool(GetSetting("AW-Multi", "SYSTEM", "AddNo", "True"))
        FileSetting.AddDateTime = CBool(GetSetting("AW-Multi", "SYSTEM", "AddDateTime", "False"))
        FileSetting.DateTimeBeforeAfter = CInt(GetSetting("AW-Multi", "SYSTEM", "DateTimeBeforeAfter", "0"))

        FileSetting.BulkSaveFileName = CStr(GetSetting("AW-Multi", "SYSTEM", "BulkSaveFileName", "CollectiveSaveFile"))
    End Sub

    ''' <summary>
    ''' Per-channel key names carry no zero padding, e.g. "UserText_3", matching
    ''' Reg_Load_FileSetting. The arrays must already be sized, as Reg_Load_FileSetting does, before
    ''' this runs.
    ''' </summary>
    Public Sub Reg_Save_FileSetting()
        Dim i As Integer
        Dim KEY As String

        SaveSetting("AW-Multi", "SYSTEM", "UserText_All", FileSetting.UserText_All)
        For i = 1 To MAX_CH
            KEY = String.Format("AddUserText_{0}", i.ToString())
            SaveSetting("AW-Multi", "SYSTEM", KEY, FileSetting.AddUserText(i).ToString())
            KEY = String.Format("UserText_{0}", i.ToString())
            SaveSetting("AW-Multi", "SYSTEM", KEY, FileSetting.UserText(i))
            KEY = String.Format("BulkSave_{0}", i.ToString())
            SaveSetting("AW-Multi", "SYSTEM", KEY, FileSetting.BulkSaveFlag(i).ToString())
        Next
        SaveSetting("AW-Multi", "SYSTEM", "AddNo", FileSetting.AddNo.ToString())
        SaveSetting("AW-Multi", "SYSTEM", "AddDateTime", FileSetting.AddDateTime.ToString())
        SaveSetting("AW-Multi", "SYSTEM", "DateTimeBeforeAfter", FileSetting.DateTimeBeforeAfter.ToString())

        SaveSetting("AW-Multi", "SYSTEM", "BulkSaveFileName", FileSetting.BulkSaveFileName)
    End Sub
    Public Sub Reg_Init_Language()
        Call Reg_Load_Language()
        Call Reg_Save_Language()
    End Sub

    Public Sub Reg_Load_Language()
        Dim KEY As String

        KEY = "Language"
        ' Default culture name ja-JP when the key is missing.
        SetData.Language = GetSetting("AW-Multi", "SYSTEM", KEY, "ja-JP")
    End Sub

    Public Sub Reg_Save_Language()
        Dim KEY As String

        KEY = "Language"
        SaveSetting("AW-Multi", "SYSTEM", KEY, SetData.Language)
    End Sub
End Module
