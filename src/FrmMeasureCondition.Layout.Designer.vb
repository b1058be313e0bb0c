Partial Class FrmMeasureCondition
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMeasureCondition))
        Me.BtnSet = New System.Windows.Forms.Button()
        Me.OptQuick_01 = New System.Windows.Forms.RadioButton()
        Me.OptStability_01 = New System.Windows.Forms.RadioButton()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.UdJudgeRange_01 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeRangeTitle_01 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeUnit_01 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_01 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeTitle_01 = New System.Windows.Forms.Label()
        Me.LblLogIntervalUnit_01 = New System.Windows.Forms.Label()
        Me.UdLogInterval_01 = New System.Windows.Forms.NumericUpDown()
        Me.LblLogIntervalTitle_01 = New System.Windows.Forms.Label()
        Me.GrpNo01 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboStartMode = New System.Windows.Forms.ComboBox()
        Me.GrpNo02 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_02 = New System.Windows.Forms.Label()
        Me.OptStability_02 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_02 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_02 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_02 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_02 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_02 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_02 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_02 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_02 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo03 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_03 = New System.Windows.Forms.Label()
        Me.OptStability_03 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_03 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_03 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_03 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_03 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_03 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_03 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_03 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_03 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo04 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_04 = New System.Windows.Forms.Label()
        Me.OptStability_04 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_04 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_04 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_04 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_04 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_04 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_04 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_04 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_04 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo08 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_08 = New System.Windows.Forms.Label()
        Me.OptStability_08 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_08 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_08 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_08 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_08 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_08 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_08 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_08 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_08 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo07 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_07 = New System.Windows.Forms.Label()
        Me.OptStability_07 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_07 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_07 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_07 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_07 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_07 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_07 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_07 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_07 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo06 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_06 = New System.Windows.Forms.Label()
        Me.OptStability_06 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_06 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_06 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_06 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_06 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_06 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_06 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_06 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_06 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo05 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_05 = New System.Windows.Forms.Label()
        Me.OptStability_05 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_05 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_05 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_05 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_05 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_05 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_05 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_05 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_05 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo16 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_16 = New System.Windows.Forms.Label()
        Me.OptStability_16 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_16 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_16 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_16 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_16 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_16 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_16 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_16 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_16 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo15 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_15 = New System.Windows.Forms.Label()
        Me.OptStability_15 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_15 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_15 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_15 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_15 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_15 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_15 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_15 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_15 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo14 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_14 = New System.Windows.Forms.Label()
        Me.OptStability_14 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_14 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_14 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_14 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_14 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_14 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_14 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_14 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_14 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo13 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_13 = New System.Windows.Forms.Label()
        Me.OptStability_13 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_13 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_13 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_13 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_13 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_13 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_13 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_13 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_13 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo12 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_12 = New System.Windows.Forms.Label()
        Me.OptStability_12 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_12 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_12 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_12 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_12 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_12 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_12 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_12 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_12 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo11 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_11 = New System.Windows.Forms.Label()
        Me.OptStability_11 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_11 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_11 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_11 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_11 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_11 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_11 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_11 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_11 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo10 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_10 = New System.Windows.Forms.Label()
        Me.OptStability_10 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_10 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_10 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_10 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_10 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_10 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_10 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_10 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_10 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo09 = New System.Windows.Forms.GroupBox()
        Me.LblLogIntervalUnit_09 = New System.Windows.Forms.Label()
        Me.OptStability_09 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_09 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_09 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_09 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_09 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_09 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_09 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_09 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_09 = New System.Windows.Forms.NumericUpDown()
        Me.GrpNo00 = New System.Windows.Forms.GroupBox()
        Me.BtnAllSet = New System.Windows.Forms.Button()
        Me.LblLogIntervalUnit_00 = New System.Windows.Forms.Label()
        Me.OptStability_00 = New System.Windows.Forms.RadioButton()
        Me.UdLogInterval_00 = New System.Windows.Forms.NumericUpDown()
        Me.LblJudgeTimeUnit_00 = New System.Windows.Forms.Label()
        Me.LblLogIntervalTitle_00 = New System.Windows.Forms.Label()
        Me.UdJudgeTime_00 = New System.Windows.Forms.NumericUpDown()
        Me.OptQuick_00 = New System.Windows.Forms.RadioButton()
        Me.LblJudgeRangeTitle_00 = New System.Windows.Forms.Label()
        Me.LblJudgeTimeTitle_00 = New System.Windows.Forms.Label()
        Me.UdJudgeRange_00 = New System.Windows.Forms.NumericUpDown()
        Me.GrpMeasureFinishSoundFile = New System.Windows.Forms.GroupBox()
        Me.BtnSoundStart = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnRef = New System.Windows.Forms.Button()
        Me.LblMeasureFinishFileNameTitle = New System.Windows.Forms.Label()
        Me.LblMeasureFinishSoundFileName = New System.Windows.Forms.Label()
        Me.CboMeasureFinishSoundTypeSelect = New System.Windows.Forms.ComboBox()
        Me.DlgSoundFileOpen = New System.Windows.Forms.OpenFileDialog()
        Me.GrpAwDispDigit = New System.Windows.Forms.GroupBox()
        Me.Opt3Digit = New System.Windows.Forms.RadioButton()
        Me.Opt2Digit = New System.Windows.Forms.RadioButton()
        Me.GrpQuickModeTimeSet = New System.Windows.Forms.GroupBox()
        Me.LblQuickModeLogIntervalTimeUnit = New System.Windows.Forms.Label()
        Me.UdQuickModeLogIntervalTime = New System.Windows.Forms.NumericUpDown()
        Me.LblQuickModeLogIntervalTimeTitle = New System.Windows.Forms.Label()
        Me.LblQuickModeMeasureTimeUnit = New System.Windows.Forms.Label()
        Me.LblQuickModeAgingTimeUnit = New System.Windows.Forms.Label()
        Me.UdQuickModeMeasureTime = New System.Windows.Forms.NumericUpDown()
        Me.UdQuickModeAgingTime = New System.Windows.Forms.NumericUpDown()
        Me.LblQuickModeMeasureTimeTitle = New System.Windows.Forms.Label()
        Me.LblQuickModeAgingTimeTitle = New System.Windows.Forms.Label()
        CType(Me.UdJudgeRange_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdLogInterval_01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo01.SuspendLayout()
        Me.GrpNo02.SuspendLayout()
        CType(Me.UdLogInterval_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo03.SuspendLayout()
        CType(Me.UdLogInterval_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo04.SuspendLayout()
        CType(Me.UdLogInterval_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo08.SuspendLayout()
        CType(Me.UdLogInterval_08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_08, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo07.SuspendLayout()
        CType(Me.UdLogInterval_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_07, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo06.SuspendLayout()
        CType(Me.UdLogInterval_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo05.SuspendLayout()
        CType(Me.UdLogInterval_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo16.SuspendLayout()
        CType(Me.UdLogInterval_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo15.SuspendLayout()
        CType(Me.UdLogInterval_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo14.SuspendLayout()
        CType(Me.UdLogInterval_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo13.SuspendLayout()
        CType(Me.UdLogInterval_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo12.SuspendLayout()
        CType(Me.UdLogInterval_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo11.SuspendLayout()
        CType(Me.UdLogInterval_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo10.SuspendLayout()
        CType(Me.UdLogInterval_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo09.SuspendLayout()
        CType(Me.UdLogInterval_09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_09, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpNo00.SuspendLayout()
        CType(Me.UdLogInterval_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeTime_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdJudgeRange_00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpMeasureFinishSoundFile.SuspendLayout()
        Me.GrpAwDispDigit.SuspendLayout()
        Me.GrpQuickModeTimeSet.SuspendLayout()
        CType(Me.UdQuickModeLogIntervalTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdQuickModeMeasureTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdQuickModeAgingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSet
        '
        resources.ApplyResources(Me.BtnSet, "BtnSet")
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.UseVisualStyleBackColor = True
        '
        'OptQuick_01
        '
        resources.ApplyResources(Me.OptQuick_01, "OptQuick_01")
        Me.OptQuick_01.Name = "OptQuick_01"
        Me.OptQuick_01.TabStop = True
        Me.OptQuick_01.Tag = "1"
        Me.OptQuick_01.UseVisualStyleBackColor = True
        '
        'OptStability_01
        '
        resources.ApplyResources(Me.OptStability_01, "OptStability_01")
        Me.OptStability_01.Name = "OptStability_01"
        Me.OptStability_01.TabStop = True
        Me.OptStability_01.Tag = "1"
        Me.OptStability_01.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'UdJudgeRange_01
        '
        Me.UdJudgeRange_01.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_01, "UdJudgeRange_01")
        Me.UdJudgeRange_01.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_01.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_01.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_01.Name = "UdJudgeRange_01"
        Me.UdJudgeRange_01.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'LblJudgeRangeTitle_01
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_01, "LblJudgeRangeTitle_01")
        Me.LblJudgeRangeTitle_01.Name = "LblJudgeRangeTitle_01"
        '
        'LblJudgeTimeUnit_01
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_01, "LblJudgeTimeUnit_01")
        Me.LblJudgeTimeUnit_01.Name = "LblJudgeTimeUnit_01"
        '
        'UdJudgeTime_01
        '
        resources.ApplyResources(Me.UdJudgeTime_01, "UdJudgeTime_01")
        Me.UdJudgeTime_01.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_01.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_01.Name = "UdJudgeTime_01"
        Me.UdJudgeTime_01.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'LblJudgeTimeTitle_01
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_01, "LblJudgeTimeTitle_01")
        Me.LblJudgeTimeTitle_01.Name = "LblJudgeTimeTitle_01"
        '
        'LblLogIntervalUnit_01
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_01, "LblLogIntervalUnit_01")
        Me.LblLogIntervalUnit_01.Name = "LblLogIntervalUnit_01"
        '
        'UdLogInterval_01
        '
        resources.ApplyResources(Me.UdLogInterval_01, "UdLogInterval_01")
        Me.UdLogInterval_01.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_01.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_01.Name = "UdLogInterval_01"
        Me.UdLogInterval_01.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblLogIntervalTitle_01
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_01, "LblLogIntervalTitle_01")
        Me.LblLogIntervalTitle_01.Name = "LblLogIntervalTitle_01"
        '
        'GrpNo01
        '
        Me.GrpNo01.Controls.Add(Me.LblLogIntervalUnit_01)
        Me.GrpNo01.Controls.Add(Me.OptStability_01)
        Me.GrpNo01.Controls.Add(Me.UdLogInterval_01)
        Me.GrpNo01.Controls.Add(Me.LblJudgeTimeUnit_01)
        Me.GrpNo01.Controls.Add(Me.LblLogIntervalTitle_01)
        Me.GrpNo01.Controls.Add(Me.UdJudgeTime_01)
        Me.GrpNo01.Controls.Add(Me.OptQuick_01)
        Me.GrpNo01.Controls.Add(Me.LblJudgeRangeTitle_01)
        Me.GrpNo01.Controls.Add(Me.LblJudgeTimeTitle_01)
        Me.GrpNo01.Controls.Add(Me.UdJudgeRange_01)
        resources.ApplyResources(Me.GrpNo01, "GrpNo01")
        Me.GrpNo01.Name = "GrpNo01"
        Me.GrpNo01.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'CboStartMode
        '
        Me.CboStartMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CboStartMode, "CboStartMode")
        Me.CboStartMode.FormattingEnabled = True
        Me.CboStartMode.Items.AddRange(New Object() {resources.GetString("CboStartMode.Items"), resources.GetString("CboStartMode.Items1")})
        Me.CboStartMode.Name = "CboStartMode"
        '
        'GrpNo02
        '
        Me.GrpNo02.Controls.Add(Me.LblLogIntervalUnit_02)
        Me.GrpNo02.Controls.Add(Me.OptStability_02)
        Me.GrpNo02.Controls.Add(Me.UdLogInterval_02)
        Me.GrpNo02.Controls.Add(Me.LblJudgeTimeUnit_02)
        Me.GrpNo02.Controls.Add(Me.LblLogIntervalTitle_02)
        Me.GrpNo02.Controls.Add(Me.UdJudgeTime_02)
        Me.GrpNo02.Controls.Add(Me.OptQuick_02)
        Me.GrpNo02.Controls.Add(Me.LblJudgeRangeTitle_02)
        Me.GrpNo02.Controls.Add(Me.LblJudgeTimeTitle_02)
        Me.GrpNo02.Controls.Add(Me.UdJudgeRange_02)
        resources.ApplyResources(Me.GrpNo02, "GrpNo02")
        Me.GrpNo02.Name = "GrpNo02"
        Me.GrpNo02.TabStop = False
        '
        'LblLogIntervalUnit_02
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_02, "LblLogIntervalUnit_02")
        Me.LblLogIntervalUnit_02.Name = "LblLogIntervalUnit_02"
        '
        'OptStability_02
        '
        resources.ApplyResources(Me.OptStability_02, "OptStability_02")
        Me.OptStability_02.Name = "OptStability_02"
        Me.OptStability_02.TabStop = True
        Me.OptStability_02.Tag = "2"
        Me.OptStability_02.UseVisualStyleBackColor = True
        '
        'UdLogInterval_02
        '
        resources.ApplyResources(Me.UdLogInterval_02, "UdLogInterval_02")
        Me.UdLogInterval_02.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_02.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_02.Name = "UdLogInterval_02"
        Me.UdLogInterval_02.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_02
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_02, "LblJudgeTimeUnit_02")
        Me.LblJudgeTimeUnit_02.Name = "LblJudgeTimeUnit_02"
        '
        'LblLogIntervalTitle_02
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_02, "LblLogIntervalTitle_02")
        Me.LblLogIntervalTitle_02.Name = "LblLogIntervalTitle_02"
        '
        'UdJudgeTime_02
        '
        resources.ApplyResources(Me.UdJudgeTime_02, "UdJudgeTime_02")
        Me.UdJudgeTime_02.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_02.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_02.Name = "UdJudgeTime_02"
        Me.UdJudgeTime_02.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_02
        '
        resources.ApplyResources(Me.OptQuick_02, "OptQuick_02")
        Me.OptQuick_02.Name = "OptQuick_02"
        Me.OptQuick_02.TabStop = True
        Me.OptQuick_02.Tag = "2"
        Me.OptQuick_02.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_02
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_02, "LblJudgeRangeTitle_02")
        Me.LblJudgeRangeTitle_02.Name = "LblJudgeRangeTitle_02"
        '
        'LblJudgeTimeTitle_02
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_02, "LblJudgeTimeTitle_02")
        Me.LblJudgeTimeTitle_02.Name = "LblJudgeTimeTitle_02"
        '
        'UdJudgeRange_02
        '
        Me.UdJudgeRange_02.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_02, "UdJudgeRange_02")
        Me.UdJudgeRange_02.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_02.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_02.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_02.Name = "UdJudgeRange_02"
        Me.UdJudgeRange_02.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo03
        '
        Me.GrpNo03.Controls.Add(Me.LblLogIntervalUnit_03)
        Me.GrpNo03.Controls.Add(Me.OptStability_03)
        Me.GrpNo03.Controls.Add(Me.UdLogInterval_03)
        Me.GrpNo03.Controls.Add(Me.LblJudgeTimeUnit_03)
        Me.GrpNo03.Controls.Add(Me.LblLogIntervalTitle_03)
        Me.GrpNo03.Controls.Add(Me.UdJudgeTime_03)
        Me.GrpNo03.Controls.Add(Me.OptQuick_03)
        Me.GrpNo03.Controls.Add(Me.LblJudgeRangeTitle_03)
        Me.GrpNo03.Controls.Add(Me.LblJudgeTimeTitle_03)
        Me.GrpNo03.Controls.Add(Me.UdJudgeRange_03)
        resources.ApplyResources(Me.GrpNo03, "GrpNo03")
        Me.GrpNo03.Name = "GrpNo03"
        Me.GrpNo03.TabStop = False
        '
        'LblLogIntervalUnit_03
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_03, "LblLogIntervalUnit_03")
        Me.LblLogIntervalUnit_03.Name = "LblLogIntervalUnit_03"
        '
        'OptStability_03
        '
        resources.ApplyResources(Me.OptStability_03, "OptStability_03")
        Me.OptStability_03.Name = "OptStability_03"
        Me.OptStability_03.TabStop = True
        Me.OptStability_03.Tag = "3"
        Me.OptStability_03.UseVisualStyleBackColor = True
        '
        'UdLogInterval_03
        '
        resources.ApplyResources(Me.UdLogInterval_03, "UdLogInterval_03")
        Me.UdLogInterval_03.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_03.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_03.Name = "UdLogInterval_03"
        Me.UdLogInterval_03.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_03
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_03, "LblJudgeTimeUnit_03")
        Me.LblJudgeTimeUnit_03.Name = "LblJudgeTimeUnit_03"
        '
        'LblLogIntervalTitle_03
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_03, "LblLogIntervalTitle_03")
        Me.LblLogIntervalTitle_03.Name = "LblLogIntervalTitle_03"
        '
        'UdJudgeTime_03
        '
        resources.ApplyResources(Me.UdJudgeTime_03, "UdJudgeTime_03")
        Me.UdJudgeTime_03.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_03.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_03.Name = "UdJudgeTime_03"
        Me.UdJudgeTime_03.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_03
        '
        resources.ApplyResources(Me.OptQuick_03, "OptQuick_03")
        Me.OptQuick_03.Name = "OptQuick_03"
        Me.OptQuick_03.TabStop = True
        Me.OptQuick_03.Tag = "3"
        Me.OptQuick_03.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_03
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_03, "LblJudgeRangeTitle_03")
        Me.LblJudgeRangeTitle_03.Name = "LblJudgeRangeTitle_03"
        '
        'LblJudgeTimeTitle_03
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_03, "LblJudgeTimeTitle_03")
        Me.LblJudgeTimeTitle_03.Name = "LblJudgeTimeTitle_03"
        '
        'UdJudgeRange_03
        '
        Me.UdJudgeRange_03.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_03, "UdJudgeRange_03")
        Me.UdJudgeRange_03.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_03.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_03.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_03.Name = "UdJudgeRange_03"
        Me.UdJudgeRange_03.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo04
        '
        Me.GrpNo04.Controls.Add(Me.LblLogIntervalUnit_04)
        Me.GrpNo04.Controls.Add(Me.OptStability_04)
        Me.GrpNo04.Controls.Add(Me.UdLogInterval_04)
        Me.GrpNo04.Controls.Add(Me.LblJudgeTimeUnit_04)
        Me.GrpNo04.Controls.Add(Me.LblLogIntervalTitle_04)
        Me.GrpNo04.Controls.Add(Me.UdJudgeTime_04)
        Me.GrpNo04.Controls.Add(Me.OptQuick_04)
        Me.GrpNo04.Controls.Add(Me.LblJudgeRangeTitle_04)
        Me.GrpNo04.Controls.Add(Me.LblJudgeTimeTitle_04)
        Me.GrpNo04.Controls.Add(Me.UdJudgeRange_04)
        resources.ApplyResources(Me.GrpNo04, "GrpNo04")
        Me.GrpNo04.Name = "GrpNo04"
        Me.GrpNo04.TabStop = False
        '
        'LblLogIntervalUnit_04
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_04, "LblLogIntervalUnit_04")
        Me.LblLogIntervalUnit_04.Name = "LblLogIntervalUnit_04"
        '
        'OptStability_04
        '
        resources.ApplyResources(Me.OptStability_04, "OptStability_04")
        Me.OptStability_04.Name = "OptStability_04"
        Me.OptStability_04.TabStop = True
        Me.OptStability_04.Tag = "4"
        Me.OptStability_04.UseVisualStyleBackColor = True
        '
        'UdLogInterval_04
        '
        resources.ApplyResources(Me.UdLogInterval_04, "UdLogInterval_04")
        Me.UdLogInterval_04.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_04.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_04.Name = "UdLogInterval_04"
        Me.UdLogInterval_04.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_04
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_04, "LblJudgeTimeUnit_04")
        Me.LblJudgeTimeUnit_04.Name = "LblJudgeTimeUnit_04"
        '
        'LblLogIntervalTitle_04
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_04, "LblLogIntervalTitle_04")
        Me.LblLogIntervalTitle_04.Name = "LblLogIntervalTitle_04"
        '
        'UdJudgeTime_04
        '
        resources.ApplyResources(Me.UdJudgeTime_04, "UdJudgeTime_04")
        Me.UdJudgeTime_04.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_04.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_04.Name = "UdJudgeTime_04"
        Me.UdJudgeTime_04.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_04
        '
        resources.ApplyResources(Me.OptQuick_04, "OptQuick_04")
        Me.OptQuick_04.Name = "OptQuick_04"
        Me.OptQuick_04.TabStop = True
        Me.OptQuick_04.Tag = "4"
        Me.OptQuick_04.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_04
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_04, "LblJudgeRangeTitle_04")
        Me.LblJudgeRangeTitle_04.Name = "LblJudgeRangeTitle_04"
        '
        'LblJudgeTimeTitle_04
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_04, "LblJudgeTimeTitle_04")
        Me.LblJudgeTimeTitle_04.Name = "LblJudgeTimeTitle_04"
        '
        'UdJudgeRange_04
        '
        Me.UdJudgeRange_04.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_04, "UdJudgeRange_04")
        Me.UdJudgeRange_04.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_04.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_04.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_04.Name = "UdJudgeRange_04"
        Me.UdJudgeRange_04.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo08
        '
        Me.GrpNo08.Controls.Add(Me.LblLogIntervalUnit_08)
        Me.GrpNo08.Controls.Add(Me.OptStability_08)
        Me.GrpNo08.Controls.Add(Me.UdLogInterval_08)
        Me.GrpNo08.Controls.Add(Me.LblJudgeTimeUnit_08)
        Me.GrpNo08.Controls.Add(Me.LblLogIntervalTitle_08)
        Me.GrpNo08.Controls.Add(Me.UdJudgeTime_08)
        Me.GrpNo08.Controls.Add(Me.OptQuick_08)
        Me.GrpNo08.Controls.Add(Me.LblJudgeRangeTitle_08)
        Me.GrpNo08.Controls.Add(Me.LblJudgeTimeTitle_08)
        Me.GrpNo08.Controls.Add(Me.UdJudgeRange_08)
        resources.ApplyResources(Me.GrpNo08, "GrpNo08")
        Me.GrpNo08.Name = "GrpNo08"
        Me.GrpNo08.TabStop = False
        '
        'LblLogIntervalUnit_08
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_08, "LblLogIntervalUnit_08")
        Me.LblLogIntervalUnit_08.Name = "LblLogIntervalUnit_08"
        '
        'OptStability_08
        '
        resources.ApplyResources(Me.OptStability_08, "OptStability_08")
        Me.OptStability_08.Name = "OptStability_08"
        Me.OptStability_08.TabStop = True
        Me.OptStability_08.Tag = "8"
        Me.OptStability_08.UseVisualStyleBackColor = True
        '
        'UdLogInterval_08
        '
        resources.ApplyResources(Me.UdLogInterval_08, "UdLogInterval_08")
        Me.UdLogInterval_08.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_08.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_08.Name = "UdLogInterval_08"
        Me.UdLogInterval_08.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_08
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_08, "LblJudgeTimeUnit_08")
        Me.LblJudgeTimeUnit_08.Name = "LblJudgeTimeUnit_08"
        '
        'LblLogIntervalTitle_08
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_08, "LblLogIntervalTitle_08")
        Me.LblLogIntervalTitle_08.Name = "LblLogIntervalTitle_08"
        '
        'UdJudgeTime_08
        '
        resources.ApplyResources(Me.UdJudgeTime_08, "UdJudgeTime_08")
        Me.UdJudgeTime_08.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_08.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_08.Name = "UdJudgeTime_08"
        Me.UdJudgeTime_08.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_08
        '
        resources.ApplyResources(Me.OptQuick_08, "OptQuick_08")
        Me.OptQuick_08.Name = "OptQuick_08"
        Me.OptQuick_08.TabStop = True
        Me.OptQuick_08.Tag = "8"
        Me.OptQuick_08.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_08
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_08, "LblJudgeRangeTitle_08")
        Me.LblJudgeRangeTitle_08.Name = "LblJudgeRangeTitle_08"
        '
        'LblJudgeTimeTitle_08
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_08, "LblJudgeTimeTitle_08")
        Me.LblJudgeTimeTitle_08.Name = "LblJudgeTimeTitle_08"
        '
        'UdJudgeRange_08
        '
        Me.UdJudgeRange_08.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_08, "UdJudgeRange_08")
        Me.UdJudgeRange_08.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_08.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_08.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_08.Name = "UdJudgeRange_08"
        Me.UdJudgeRange_08.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo07
        '
        Me.GrpNo07.Controls.Add(Me.LblLogIntervalUnit_07)
        Me.GrpNo07.Controls.Add(Me.OptStability_07)
        Me.GrpNo07.Controls.Add(Me.UdLogInterval_07)
        Me.GrpNo07.Controls.Add(Me.LblJudgeTimeUnit_07)
        Me.GrpNo07.Controls.Add(Me.LblLogIntervalTitle_07)
        Me.GrpNo07.Controls.Add(Me.UdJudgeTime_07)
        Me.GrpNo07.Controls.Add(Me.OptQuick_07)
        Me.GrpNo07.Controls.Add(Me.LblJudgeRangeTitle_07)
        Me.GrpNo07.Controls.Add(Me.LblJudgeTimeTitle_07)
        Me.GrpNo07.Controls.Add(Me.UdJudgeRange_07)
        resources.ApplyResources(Me.GrpNo07, "GrpNo07")
        Me.GrpNo07.Name = "GrpNo07"
        Me.GrpNo07.TabStop = False
        '
        'LblLogIntervalUnit_07
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_07, "LblLogIntervalUnit_07")
        Me.LblLogIntervalUnit_07.Name = "LblLogIntervalUnit_07"
        '
        'OptStability_07
        '
        resources.ApplyResources(Me.OptStability_07, "OptStability_07")
        Me.OptStability_07.Name = "OptStability_07"
        Me.OptStability_07.TabStop = True
        Me.OptStability_07.Tag = "7"
        Me.OptStability_07.UseVisualStyleBackColor = True
        '
        'UdLogInterval_07
        '
        resources.ApplyResources(Me.UdLogInterval_07, "UdLogInterval_07")
        Me.UdLogInterval_07.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_07.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_07.Name = "UdLogInterval_07"
        Me.UdLogInterval_07.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_07
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_07, "LblJudgeTimeUnit_07")
        Me.LblJudgeTimeUnit_07.Name = "LblJudgeTimeUnit_07"
        '
        'LblLogIntervalTitle_07
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_07, "LblLogIntervalTitle_07")
        Me.LblLogIntervalTitle_07.Name = "LblLogIntervalTitle_07"
        '
        'UdJudgeTime_07
        '
        resources.ApplyResources(Me.UdJudgeTime_07, "UdJudgeTime_07")
        Me.UdJudgeTime_07.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_07.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_07.Name = "UdJudgeTime_07"
        Me.UdJudgeTime_07.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_07
        '
        resources.ApplyResources(Me.OptQuick_07, "OptQuick_07")
        Me.OptQuick_07.Name = "OptQuick_07"
        Me.OptQuick_07.TabStop = True
        Me.OptQuick_07.Tag = "7"
        Me.OptQuick_07.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_07
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_07, "LblJudgeRangeTitle_07")
        Me.LblJudgeRangeTitle_07.Name = "LblJudgeRangeTitle_07"
        '
        'LblJudgeTimeTitle_07
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_07, "LblJudgeTimeTitle_07")
        Me.LblJudgeTimeTitle_07.Name = "LblJudgeTimeTitle_07"
        '
        'UdJudgeRange_07
        '
        Me.UdJudgeRange_07.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_07, "UdJudgeRange_07")
        Me.UdJudgeRange_07.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_07.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_07.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_07.Name = "UdJudgeRange_07"
        Me.UdJudgeRange_07.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo06
        '
        Me.GrpNo06.Controls.Add(Me.LblLogIntervalUnit_06)
        Me.GrpNo06.Controls.Add(Me.OptStability_06)
        Me.GrpNo06.Controls.Add(Me.UdLogInterval_06)
        Me.GrpNo06.Controls.Add(Me.LblJudgeTimeUnit_06)
        Me.GrpNo06.Controls.Add(Me.LblLogIntervalTitle_06)
        Me.GrpNo06.Controls.Add(Me.UdJudgeTime_06)
        Me.GrpNo06.Controls.Add(Me.OptQuick_06)
        Me.GrpNo06.Controls.Add(Me.LblJudgeRangeTitle_06)
        Me.GrpNo06.Controls.Add(Me.LblJudgeTimeTitle_06)
        Me.GrpNo06.Controls.Add(Me.UdJudgeRange_06)
        resources.ApplyResources(Me.GrpNo06, "GrpNo06")
        Me.GrpNo06.Name = "GrpNo06"
        Me.GrpNo06.TabStop = False
        '
        'LblLogIntervalUnit_06
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_06, "LblLogIntervalUnit_06")
        Me.LblLogIntervalUnit_06.Name = "LblLogIntervalUnit_06"
        '
        'OptStability_06
        '
        resources.ApplyResources(Me.OptStability_06, "OptStability_06")
        Me.OptStability_06.Name = "OptStability_06"
        Me.OptStability_06.TabStop = True
        Me.OptStability_06.Tag = "6"
        Me.OptStability_06.UseVisualStyleBackColor = True
        '
        'UdLogInterval_06
        '
        resources.ApplyResources(Me.UdLogInterval_06, "UdLogInterval_06")
        Me.UdLogInterval_06.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_06.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_06.Name = "UdLogInterval_06"
        Me.UdLogInterval_06.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_06
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_06, "LblJudgeTimeUnit_06")
        Me.LblJudgeTimeUnit_06.Name = "LblJudgeTimeUnit_06"
        '
        'LblLogIntervalTitle_06
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_06, "LblLogIntervalTitle_06")
        Me.LblLogIntervalTitle_06.Name = "LblLogIntervalTitle_06"
        '
        'UdJudgeTime_06
        '
        resources.ApplyResources(Me.UdJudgeTime_06, "UdJudgeTime_06")
        Me.UdJudgeTime_06.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_06.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_06.Name = "UdJudgeTime_06"
        Me.UdJudgeTime_06.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_06
        '
        resources.ApplyResources(Me.OptQuick_06, "OptQuick_06")
        Me.OptQuick_06.Name = "OptQuick_06"
        Me.OptQuick_06.TabStop = True
        Me.OptQuick_06.Tag = "6"
        Me.OptQuick_06.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_06
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_06, "LblJudgeRangeTitle_06")
        Me.LblJudgeRangeTitle_06.Name = "LblJudgeRangeTitle_06"
        '
        'LblJudgeTimeTitle_06
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_06, "LblJudgeTimeTitle_06")
        Me.LblJudgeTimeTitle_06.Name = "LblJudgeTimeTitle_06"
        '
        'UdJudgeRange_06
        '
        Me.UdJudgeRange_06.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_06, "UdJudgeRange_06")
        Me.UdJudgeRange_06.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_06.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_06.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_06.Name = "UdJudgeRange_06"
        Me.UdJudgeRange_06.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo05
        '
        Me.GrpNo05.Controls.Add(Me.LblLogIntervalUnit_05)
        Me.GrpNo05.Controls.Add(Me.OptStability_05)
        Me.GrpNo05.Controls.Add(Me.UdLogInterval_05)
        Me.GrpNo05.Controls.Add(Me.LblJudgeTimeUnit_05)
        Me.GrpNo05.Controls.Add(Me.LblLogIntervalTitle_05)
        Me.GrpNo05.Controls.Add(Me.UdJudgeTime_05)
        Me.GrpNo05.Controls.Add(Me.OptQuick_05)
        Me.GrpNo05.Controls.Add(Me.LblJudgeRangeTitle_05)
        Me.GrpNo05.Controls.Add(Me.LblJudgeTimeTitle_05)
        Me.GrpNo05.Controls.Add(Me.UdJudgeRange_05)
        resources.ApplyResources(Me.GrpNo05, "GrpNo05")
        Me.GrpNo05.Name = "GrpNo05"
        Me.GrpNo05.TabStop = False
        '
        'LblLogIntervalUnit_05
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_05, "LblLogIntervalUnit_05")
        Me.LblLogIntervalUnit_05.Name = "LblLogIntervalUnit_05"
        '
        'OptStability_05
        '
        resources.ApplyResources(Me.OptStability_05, "OptStability_05")
        Me.OptStability_05.Name = "OptStability_05"
        Me.OptStability_05.TabStop = True
        Me.OptStability_05.Tag = "5"
        Me.OptStability_05.UseVisualStyleBackColor = True
        '
        'UdLogInterval_05
        '
        resources.ApplyResources(Me.UdLogInterval_05, "UdLogInterval_05")
        Me.UdLogInterval_05.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_05.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_05.Name = "UdLogInterval_05"
        Me.UdLogInterval_05.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_05
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_05, "LblJudgeTimeUnit_05")
        Me.LblJudgeTimeUnit_05.Name = "LblJudgeTimeUnit_05"
        '
        'LblLogIntervalTitle_05
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_05, "LblLogIntervalTitle_05")
        Me.LblLogIntervalTitle_05.Name = "LblLogIntervalTitle_05"
        '
        'UdJudgeTime_05
        '
        resources.ApplyResources(Me.UdJudgeTime_05, "UdJudgeTime_05")
        Me.UdJudgeTime_05.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_05.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_05.Name = "UdJudgeTime_05"
        Me.UdJudgeTime_05.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_05
        '
        resources.ApplyResources(Me.OptQuick_05, "OptQuick_05")
        Me.OptQuick_05.Name = "OptQuick_05"
        Me.OptQuick_05.TabStop = True
        Me.OptQuick_05.Tag = "5"
        Me.OptQuick_05.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_05
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_05, "LblJudgeRangeTitle_05")
        Me.LblJudgeRangeTitle_05.Name = "LblJudgeRangeTitle_05"
        '
        'LblJudgeTimeTitle_05
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_05, "LblJudgeTimeTitle_05")
        Me.LblJudgeTimeTitle_05.Name = "LblJudgeTimeTitle_05"
        '
        'UdJudgeRange_05
        '
        Me.UdJudgeRange_05.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_05, "UdJudgeRange_05")
        Me.UdJudgeRange_05.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_05.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_05.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_05.Name = "UdJudgeRange_05"
        Me.UdJudgeRange_05.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo16
        '
        Me.GrpNo16.Controls.Add(Me.LblLogIntervalUnit_16)
        Me.GrpNo16.Controls.Add(Me.OptStability_16)
        Me.GrpNo16.Controls.Add(Me.UdLogInterval_16)
        Me.GrpNo16.Controls.Add(Me.LblJudgeTimeUnit_16)
        Me.GrpNo16.Controls.Add(Me.LblLogIntervalTitle_16)
        Me.GrpNo16.Controls.Add(Me.UdJudgeTime_16)
        Me.GrpNo16.Controls.Add(Me.OptQuick_16)
        Me.GrpNo16.Controls.Add(Me.LblJudgeRangeTitle_16)
        Me.GrpNo16.Controls.Add(Me.LblJudgeTimeTitle_16)
        Me.GrpNo16.Controls.Add(Me.UdJudgeRange_16)
        resources.ApplyResources(Me.GrpNo16, "GrpNo16")
        Me.GrpNo16.Name = "GrpNo16"
        Me.GrpNo16.TabStop = False
        '
        'LblLogIntervalUnit_16
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_16, "LblLogIntervalUnit_16")
        Me.LblLogIntervalUnit_16.Name = "LblLogIntervalUnit_16"
        '
        'OptStability_16
        '
        resources.ApplyResources(Me.OptStability_16, "OptStability_16")
        Me.OptStability_16.Name = "OptStability_16"
        Me.OptStability_16.TabStop = True
        Me.OptStability_16.Tag = "16"
        Me.OptStability_16.UseVisualStyleBackColor = True
        '
        'UdLogInterval_16
        '
        resources.ApplyResources(Me.UdLogInterval_16, "UdLogInterval_16")
        Me.UdLogInterval_16.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_16.Name = "UdLogInterval_16"
        Me.UdLogInterval_16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_16
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_16, "LblJudgeTimeUnit_16")
        Me.LblJudgeTimeUnit_16.Name = "LblJudgeTimeUnit_16"
        '
        'LblLogIntervalTitle_16
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_16, "LblLogIntervalTitle_16")
        Me.LblLogIntervalTitle_16.Name = "LblLogIntervalTitle_16"
        '
        'UdJudgeTime_16
        '
        resources.ApplyResources(Me.UdJudgeTime_16, "UdJudgeTime_16")
        Me.UdJudgeTime_16.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_16.Name = "UdJudgeTime_16"
        Me.UdJudgeTime_16.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_16
        '
        resources.ApplyResources(Me.OptQuick_16, "OptQuick_16")
        Me.OptQuick_16.Name = "OptQuick_16"
        Me.OptQuick_16.TabStop = True
        Me.OptQuick_16.Tag = "16"
        Me.OptQuick_16.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_16
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_16, "LblJudgeRangeTitle_16")
        Me.LblJudgeRangeTitle_16.Name = "LblJudgeRangeTitle_16"
        '
        'LblJudgeTimeTitle_16
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_16, "LblJudgeTimeTitle_16")
        Me.LblJudgeTimeTitle_16.Name = "LblJudgeTimeTitle_16"
        '
        'UdJudgeRange_16
        '
        Me.UdJudgeRange_16.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_16, "UdJudgeRange_16")
        Me.UdJudgeRange_16.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_16.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_16.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_16.Name = "UdJudgeRange_16"
        Me.UdJudgeRange_16.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo15
        '
        Me.GrpNo15.Controls.Add(Me.LblLogIntervalUnit_15)
        Me.GrpNo15.Controls.Add(Me.OptStability_15)
        Me.GrpNo15.Controls.Add(Me.UdLogInterval_15)
        Me.GrpNo15.Controls.Add(Me.LblJudgeTimeUnit_15)
        Me.GrpNo15.Controls.Add(Me.LblLogIntervalTitle_15)
        Me.GrpNo15.Controls.Add(Me.UdJudgeTime_15)
        Me.GrpNo15.Controls.Add(Me.OptQuick_15)
        Me.GrpNo15.Controls.Add(Me.LblJudgeRangeTitle_15)
        Me.GrpNo15.Controls.Add(Me.LblJudgeTimeTitle_15)
        Me.GrpNo15.Controls.Add(Me.UdJudgeRange_15)
        resources.ApplyResources(Me.GrpNo15, "GrpNo15")
        Me.GrpNo15.Name = "GrpNo15"
        Me.GrpNo15.TabStop = False
        '
        'LblLogIntervalUnit_15
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_15, "LblLogIntervalUnit_15")
        Me.LblLogIntervalUnit_15.Name = "LblLogIntervalUnit_15"
        '
        'OptStability_15
        '
        resources.ApplyResources(Me.OptStability_15, "OptStability_15")
        Me.OptStability_15.Name = "OptStability_15"
        Me.OptStability_15.TabStop = True
        Me.OptStability_15.Tag = "15"
        Me.OptStability_15.UseVisualStyleBackColor = True
        '
        'UdLogInterval_15
        '
        resources.ApplyResources(Me.UdLogInterval_15, "UdLogInterval_15")
        Me.UdLogInterval_15.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_15.Name = "UdLogInterval_15"
        Me.UdLogInterval_15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_15
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_15, "LblJudgeTimeUnit_15")
        Me.LblJudgeTimeUnit_15.Name = "LblJudgeTimeUnit_15"
        '
        'LblLogIntervalTitle_15
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_15, "LblLogIntervalTitle_15")
        Me.LblLogIntervalTitle_15.Name = "LblLogIntervalTitle_15"
        '
        'UdJudgeTime_15
        '
        resources.ApplyResources(Me.UdJudgeTime_15, "UdJudgeTime_15")
        Me.UdJudgeTime_15.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_15.Name = "UdJudgeTime_15"
        Me.UdJudgeTime_15.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_15
        '
        resources.ApplyResources(Me.OptQuick_15, "OptQuick_15")
        Me.OptQuick_15.Name = "OptQuick_15"
        Me.OptQuick_15.TabStop = True
        Me.OptQuick_15.Tag = "15"
        Me.OptQuick_15.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_15
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_15, "LblJudgeRangeTitle_15")
        Me.LblJudgeRangeTitle_15.Name = "LblJudgeRangeTitle_15"
        '
        'LblJudgeTimeTitle_15
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_15, "LblJudgeTimeTitle_15")
        Me.LblJudgeTimeTitle_15.Name = "LblJudgeTimeTitle_15"
        '
        'UdJudgeRange_15
        '
        Me.UdJudgeRange_15.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_15, "UdJudgeRange_15")
        Me.UdJudgeRange_15.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_15.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_15.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_15.Name = "UdJudgeRange_15"
        Me.UdJudgeRange_15.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo14
        '
        Me.GrpNo14.Controls.Add(Me.LblLogIntervalUnit_14)
        Me.GrpNo14.Controls.Add(Me.OptStability_14)
        Me.GrpNo14.Controls.Add(Me.UdLogInterval_14)
        Me.GrpNo14.Controls.Add(Me.LblJudgeTimeUnit_14)
        Me.GrpNo14.Controls.Add(Me.LblLogIntervalTitle_14)
        Me.GrpNo14.Controls.Add(Me.UdJudgeTime_14)
        Me.GrpNo14.Controls.Add(Me.OptQuick_14)
        Me.GrpNo14.Controls.Add(Me.LblJudgeRangeTitle_14)
        Me.GrpNo14.Controls.Add(Me.LblJudgeTimeTitle_14)
        Me.GrpNo14.Controls.Add(Me.UdJudgeRange_14)
        resources.ApplyResources(Me.GrpNo14, "GrpNo14")
        Me.GrpNo14.Name = "GrpNo14"
        Me.GrpNo14.TabStop = False
        '
        'LblLogIntervalUnit_14
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_14, "LblLogIntervalUnit_14")
        Me.LblLogIntervalUnit_14.Name = "LblLogIntervalUnit_14"
        '
        'OptStability_14
        '
        resources.ApplyResources(Me.OptStability_14, "OptStability_14")
        Me.OptStability_14.Name = "OptStability_14"
        Me.OptStability_14.TabStop = True
        Me.OptStability_14.Tag = "14"
        Me.OptStability_14.UseVisualStyleBackColor = True
        '
        'UdLogInterval_14
        '
        resources.ApplyResources(Me.UdLogInterval_14, "UdLogInterval_14")
        Me.UdLogInterval_14.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_14.Name = "UdLogInterval_14"
        Me.UdLogInterval_14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_14
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_14, "LblJudgeTimeUnit_14")
        Me.LblJudgeTimeUnit_14.Name = "LblJudgeTimeUnit_14"
        '
        'LblLogIntervalTitle_14
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_14, "LblLogIntervalTitle_14")
        Me.LblLogIntervalTitle_14.Name = "LblLogIntervalTitle_14"
        '
        'UdJudgeTime_14
        '
        resources.ApplyResources(Me.UdJudgeTime_14, "UdJudgeTime_14")
        Me.UdJudgeTime_14.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_14.Name = "UdJudgeTime_14"
        Me.UdJudgeTime_14.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_14
        '
        resources.ApplyResources(Me.OptQuick_14, "OptQuick_14")
        Me.OptQuick_14.Name = "OptQuick_14"
        Me.OptQuick_14.TabStop = True
        Me.OptQuick_14.Tag = "14"
        Me.OptQuick_14.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_14
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_14, "LblJudgeRangeTitle_14")
        Me.LblJudgeRangeTitle_14.Name = "LblJudgeRangeTitle_14"
        '
        'LblJudgeTimeTitle_14
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_14, "LblJudgeTimeTitle_14")
        Me.LblJudgeTimeTitle_14.Name = "LblJudgeTimeTitle_14"
        '
        'UdJudgeRange_14
        '
        Me.UdJudgeRange_14.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_14, "UdJudgeRange_14")
        Me.UdJudgeRange_14.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_14.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_14.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_14.Name = "UdJudgeRange_14"
        Me.UdJudgeRange_14.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo13
        '
        Me.GrpNo13.Controls.Add(Me.LblLogIntervalUnit_13)
        Me.GrpNo13.Controls.Add(Me.OptStability_13)
        Me.GrpNo13.Controls.Add(Me.UdLogInterval_13)
        Me.GrpNo13.Controls.Add(Me.LblJudgeTimeUnit_13)
        Me.GrpNo13.Controls.Add(Me.LblLogIntervalTitle_13)
        Me.GrpNo13.Controls.Add(Me.UdJudgeTime_13)
        Me.GrpNo13.Controls.Add(Me.OptQuick_13)
        Me.GrpNo13.Controls.Add(Me.LblJudgeRangeTitle_13)
        Me.GrpNo13.Controls.Add(Me.LblJudgeTimeTitle_13)
        Me.GrpNo13.Controls.Add(Me.UdJudgeRange_13)
        resources.ApplyResources(Me.GrpNo13, "GrpNo13")
        Me.GrpNo13.Name = "GrpNo13"
        Me.GrpNo13.TabStop = False
        '
        'LblLogIntervalUnit_13
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_13, "LblLogIntervalUnit_13")
        Me.LblLogIntervalUnit_13.Name = "LblLogIntervalUnit_13"
        '
        'OptStability_13
        '
        resources.ApplyResources(Me.OptStability_13, "OptStability_13")
        Me.OptStability_13.Name = "OptStability_13"
        Me.OptStability_13.TabStop = True
        Me.OptStability_13.Tag = "13"
        Me.OptStability_13.UseVisualStyleBackColor = True
        '
        'UdLogInterval_13
        '
        resources.ApplyResources(Me.UdLogInterval_13, "UdLogInterval_13")
        Me.UdLogInterval_13.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_13.Name = "UdLogInterval_13"
        Me.UdLogInterval_13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_13
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_13, "LblJudgeTimeUnit_13")
        Me.LblJudgeTimeUnit_13.Name = "LblJudgeTimeUnit_13"
        '
        'LblLogIntervalTitle_13
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_13, "LblLogIntervalTitle_13")
        Me.LblLogIntervalTitle_13.Name = "LblLogIntervalTitle_13"
        '
        'UdJudgeTime_13
        '
        resources.ApplyResources(Me.UdJudgeTime_13, "UdJudgeTime_13")
        Me.UdJudgeTime_13.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_13.Name = "UdJudgeTime_13"
        Me.UdJudgeTime_13.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_13
        '
        resources.ApplyResources(Me.OptQuick_13, "OptQuick_13")
        Me.OptQuick_13.Name = "OptQuick_13"
        Me.OptQuick_13.TabStop = True
        Me.OptQuick_13.Tag = "13"
        Me.OptQuick_13.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_13
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_13, "LblJudgeRangeTitle_13")
        Me.LblJudgeRangeTitle_13.Name = "LblJudgeRangeTitle_13"
        '
        'LblJudgeTimeTitle_13
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_13, "LblJudgeTimeTitle_13")
        Me.LblJudgeTimeTitle_13.Name = "LblJudgeTimeTitle_13"
        '
        'UdJudgeRange_13
        '
        Me.UdJudgeRange_13.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_13, "UdJudgeRange_13")
        Me.UdJudgeRange_13.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_13.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_13.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_13.Name = "UdJudgeRange_13"
        Me.UdJudgeRange_13.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo12
        '
        Me.GrpNo12.Controls.Add(Me.LblLogIntervalUnit_12)
        Me.GrpNo12.Controls.Add(Me.OptStability_12)
        Me.GrpNo12.Controls.Add(Me.UdLogInterval_12)
        Me.GrpNo12.Controls.Add(Me.LblJudgeTimeUnit_12)
        Me.GrpNo12.Controls.Add(Me.LblLogIntervalTitle_12)
        Me.GrpNo12.Controls.Add(Me.UdJudgeTime_12)
        Me.GrpNo12.Controls.Add(Me.OptQuick_12)
        Me.GrpNo12.Controls.Add(Me.LblJudgeRangeTitle_12)
        Me.GrpNo12.Controls.Add(Me.LblJudgeTimeTitle_12)
        Me.GrpNo12.Controls.Add(Me.UdJudgeRange_12)
        resources.ApplyResources(Me.GrpNo12, "GrpNo12")
        Me.GrpNo12.Name = "GrpNo12"
        Me.GrpNo12.TabStop = False
        '
        'LblLogIntervalUnit_12
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_12, "LblLogIntervalUnit_12")
        Me.LblLogIntervalUnit_12.Name = "LblLogIntervalUnit_12"
        '
        'OptStability_12
        '
        resources.ApplyResources(Me.OptStability_12, "OptStability_12")
        Me.OptStability_12.Name = "OptStability_12"
        Me.OptStability_12.TabStop = True
        Me.OptStability_12.Tag = "12"
        Me.OptStability_12.UseVisualStyleBackColor = True
        '
        'UdLogInterval_12
        '
        resources.ApplyResources(Me.UdLogInterval_12, "UdLogInterval_12")
        Me.UdLogInterval_12.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_12.Name = "UdLogInterval_12"
        Me.UdLogInterval_12.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_12
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_12, "LblJudgeTimeUnit_12")
        Me.LblJudgeTimeUnit_12.Name = "LblJudgeTimeUnit_12"
        '
        'LblLogIntervalTitle_12
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_12, "LblLogIntervalTitle_12")
        Me.LblLogIntervalTitle_12.Name = "LblLogIntervalTitle_12"
        '
        'UdJudgeTime_12
        '
        resources.ApplyResources(Me.UdJudgeTime_12, "UdJudgeTime_12")
        Me.UdJudgeTime_12.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_12.Name = "UdJudgeTime_12"
        Me.UdJudgeTime_12.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_12
        '
        resources.ApplyResources(Me.OptQuick_12, "OptQuick_12")
        Me.OptQuick_12.Name = "OptQuick_12"
        Me.OptQuick_12.TabStop = True
        Me.OptQuick_12.Tag = "12"
        Me.OptQuick_12.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_12
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_12, "LblJudgeRangeTitle_12")
        Me.LblJudgeRangeTitle_12.Name = "LblJudgeRangeTitle_12"
        '
        'LblJudgeTimeTitle_12
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_12, "LblJudgeTimeTitle_12")
        Me.LblJudgeTimeTitle_12.Name = "LblJudgeTimeTitle_12"
        '
        'UdJudgeRange_12
        '
        Me.UdJudgeRange_12.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_12, "UdJudgeRange_12")
        Me.UdJudgeRange_12.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_12.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_12.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_12.Name = "UdJudgeRange_12"
        Me.UdJudgeRange_12.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo11
        '
        Me.GrpNo11.Controls.Add(Me.LblLogIntervalUnit_11)
        Me.GrpNo11.Controls.Add(Me.OptStability_11)
        Me.GrpNo11.Controls.Add(Me.UdLogInterval_11)
        Me.GrpNo11.Controls.Add(Me.LblJudgeTimeUnit_11)
        Me.GrpNo11.Controls.Add(Me.LblLogIntervalTitle_11)
        Me.GrpNo11.Controls.Add(Me.UdJudgeTime_11)
        Me.GrpNo11.Controls.Add(Me.OptQuick_11)
        Me.GrpNo11.Controls.Add(Me.LblJudgeRangeTitle_11)
        Me.GrpNo11.Controls.Add(Me.LblJudgeTimeTitle_11)
        Me.GrpNo11.Controls.Add(Me.UdJudgeRange_11)
        resources.ApplyResources(Me.GrpNo11, "GrpNo11")
        Me.GrpNo11.Name = "GrpNo11"
        Me.GrpNo11.TabStop = False
        '
        'LblLogIntervalUnit_11
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_11, "LblLogIntervalUnit_11")
        Me.LblLogIntervalUnit_11.Name = "LblLogIntervalUnit_11"
        '
        'OptStability_11
        '
        resources.ApplyResources(Me.OptStability_11, "OptStability_11")
        Me.OptStability_11.Name = "OptStability_11"
        Me.OptStability_11.TabStop = True
        Me.OptStability_11.Tag = "11"
        Me.OptStability_11.UseVisualStyleBackColor = True
        '
        'UdLogInterval_11
        '
        resources.ApplyResources(Me.UdLogInterval_11, "UdLogInterval_11")
        Me.UdLogInterval_11.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_11.Name = "UdLogInterval_11"
        Me.UdLogInterval_11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_11
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_11, "LblJudgeTimeUnit_11")
        Me.LblJudgeTimeUnit_11.Name = "LblJudgeTimeUnit_11"
        '
        'LblLogIntervalTitle_11
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_11, "LblLogIntervalTitle_11")
        Me.LblLogIntervalTitle_11.Name = "LblLogIntervalTitle_11"
        '
        'UdJudgeTime_11
        '
        resources.ApplyResources(Me.UdJudgeTime_11, "UdJudgeTime_11")
        Me.UdJudgeTime_11.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_11.Name = "UdJudgeTime_11"
        Me.UdJudgeTime_11.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_11
        '
        resources.ApplyResources(Me.OptQuick_11, "OptQuick_11")
        Me.OptQuick_11.Name = "OptQuick_11"
        Me.OptQuick_11.TabStop = True
        Me.OptQuick_11.Tag = "11"
        Me.OptQuick_11.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_11
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_11, "LblJudgeRangeTitle_11")
        Me.LblJudgeRangeTitle_11.Name = "LblJudgeRangeTitle_11"
        '
        'LblJudgeTimeTitle_11
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_11, "LblJudgeTimeTitle_11")
        Me.LblJudgeTimeTitle_11.Name = "LblJudgeTimeTitle_11"
        '
        'UdJudgeRange_11
        '
        Me.UdJudgeRange_11.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_11, "UdJudgeRange_11")
        Me.UdJudgeRange_11.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_11.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_11.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_11.Name = "UdJudgeRange_11"
        Me.UdJudgeRange_11.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo10
        '
        Me.GrpNo10.Controls.Add(Me.LblLogIntervalUnit_10)
        Me.GrpNo10.Controls.Add(Me.OptStability_10)
        Me.GrpNo10.Controls.Add(Me.UdLogInterval_10)
        Me.GrpNo10.Controls.Add(Me.LblJudgeTimeUnit_10)
        Me.GrpNo10.Controls.Add(Me.LblLogIntervalTitle_10)
        Me.GrpNo10.Controls.Add(Me.UdJudgeTime_10)
        Me.GrpNo10.Controls.Add(Me.OptQuick_10)
        Me.GrpNo10.Controls.Add(Me.LblJudgeRangeTitle_10)
        Me.GrpNo10.Controls.Add(Me.LblJudgeTimeTitle_10)
        Me.GrpNo10.Controls.Add(Me.UdJudgeRange_10)
        resources.ApplyResources(Me.GrpNo10, "GrpNo10")
        Me.GrpNo10.Name = "GrpNo10"
        Me.GrpNo10.TabStop = False
        '
        'LblLogIntervalUnit_10
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_10, "LblLogIntervalUnit_10")
        Me.LblLogIntervalUnit_10.Name = "LblLogIntervalUnit_10"
        '
        'OptStability_10
        '
        resources.ApplyResources(Me.OptStability_10, "OptStability_10")
        Me.OptStability_10.Name = "OptStability_10"
        Me.OptStability_10.TabStop = True
        Me.OptStability_10.Tag = "10"
        Me.OptStability_10.UseVisualStyleBackColor = True
        '
        'UdLogInterval_10
        '
        resources.ApplyResources(Me.UdLogInterval_10, "UdLogInterval_10")
        Me.UdLogInterval_10.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_10.Name = "UdLogInterval_10"
        Me.UdLogInterval_10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_10
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_10, "LblJudgeTimeUnit_10")
        Me.LblJudgeTimeUnit_10.Name = "LblJudgeTimeUnit_10"
        '
        'LblLogIntervalTitle_10
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_10, "LblLogIntervalTitle_10")
        Me.LblLogIntervalTitle_10.Name = "LblLogIntervalTitle_10"
        '
        'UdJudgeTime_10
        '
        resources.ApplyResources(Me.UdJudgeTime_10, "UdJudgeTime_10")
        Me.UdJudgeTime_10.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_10.Name = "UdJudgeTime_10"
        Me.UdJudgeTime_10.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_10
        '
        resources.ApplyResources(Me.OptQuick_10, "OptQuick_10")
        Me.OptQuick_10.Name = "OptQuick_10"
        Me.OptQuick_10.TabStop = True
        Me.OptQuick_10.Tag = "10"
        Me.OptQuick_10.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_10
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_10, "LblJudgeRangeTitle_10")
        Me.LblJudgeRangeTitle_10.Name = "LblJudgeRangeTitle_10"
        '
        'LblJudgeTimeTitle_10
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_10, "LblJudgeTimeTitle_10")
        Me.LblJudgeTimeTitle_10.Name = "LblJudgeTimeTitle_10"
        '
        'UdJudgeRange_10
        '
        Me.UdJudgeRange_10.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_10, "UdJudgeRange_10")
        Me.UdJudgeRange_10.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_10.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_10.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_10.Name = "UdJudgeRange_10"
        Me.UdJudgeRange_10.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo09
        '
        Me.GrpNo09.Controls.Add(Me.LblLogIntervalUnit_09)
        Me.GrpNo09.Controls.Add(Me.OptStability_09)
        Me.GrpNo09.Controls.Add(Me.UdLogInterval_09)
        Me.GrpNo09.Controls.Add(Me.LblJudgeTimeUnit_09)
        Me.GrpNo09.Controls.Add(Me.LblLogIntervalTitle_09)
        Me.GrpNo09.Controls.Add(Me.UdJudgeTime_09)
        Me.GrpNo09.Controls.Add(Me.OptQuick_09)
        Me.GrpNo09.Controls.Add(Me.LblJudgeRangeTitle_09)
        Me.GrpNo09.Controls.Add(Me.LblJudgeTimeTitle_09)
        Me.GrpNo09.Controls.Add(Me.UdJudgeRange_09)
        resources.ApplyResources(Me.GrpNo09, "GrpNo09")
        Me.GrpNo09.Name = "GrpNo09"
        Me.GrpNo09.TabStop = False
        '
        'LblLogIntervalUnit_09
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_09, "LblLogIntervalUnit_09")
        Me.LblLogIntervalUnit_09.Name = "LblLogIntervalUnit_09"
        '
        'OptStability_09
        '
        resources.ApplyResources(Me.OptStability_09, "OptStability_09")
        Me.OptStability_09.Name = "OptStability_09"
        Me.OptStability_09.TabStop = True
        Me.OptStability_09.Tag = "9"
        Me.OptStability_09.UseVisualStyleBackColor = True
        '
        'UdLogInterval_09
        '
        resources.ApplyResources(Me.UdLogInterval_09, "UdLogInterval_09")
        Me.UdLogInterval_09.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_09.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_09.Name = "UdLogInterval_09"
        Me.UdLogInterval_09.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_09
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_09, "LblJudgeTimeUnit_09")
        Me.LblJudgeTimeUnit_09.Name = "LblJudgeTimeUnit_09"
        '
        'LblLogIntervalTitle_09
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_09, "LblLogIntervalTitle_09")
        Me.LblLogIntervalTitle_09.Name = "LblLogIntervalTitle_09"
        '
        'UdJudgeTime_09
        '
        resources.ApplyResources(Me.UdJudgeTime_09, "UdJudgeTime_09")
        Me.UdJudgeTime_09.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_09.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_09.Name = "UdJudgeTime_09"
        Me.UdJudgeTime_09.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_09
        '
        resources.ApplyResources(Me.OptQuick_09, "OptQuick_09")
        Me.OptQuick_09.Name = "OptQuick_09"
        Me.OptQuick_09.TabStop = True
        Me.OptQuick_09.Tag = "9"
        Me.OptQuick_09.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_09
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_09, "LblJudgeRangeTitle_09")
        Me.LblJudgeRangeTitle_09.Name = "LblJudgeRangeTitle_09"
        '
        'LblJudgeTimeTitle_09
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_09, "LblJudgeTimeTitle_09")
        Me.LblJudgeTimeTitle_09.Name = "LblJudgeTimeTitle_09"
        '
        'UdJudgeRange_09
        '
        Me.UdJudgeRange_09.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_09, "UdJudgeRange_09")
        Me.UdJudgeRange_09.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_09.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_09.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_09.Name = "UdJudgeRange_09"
        Me.UdJudgeRange_09.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpNo00
        '
        Me.GrpNo00.Controls.Add(Me.BtnAllSet)
        Me.GrpNo00.Controls.Add(Me.LblLogIntervalUnit_00)
        Me.GrpNo00.Controls.Add(Me.OptStability_00)
        Me.GrpNo00.Controls.Add(Me.UdLogInterval_00)
        Me.GrpNo00.Controls.Add(Me.LblJudgeTimeUnit_00)
        Me.GrpNo00.Controls.Add(Me.LblLogIntervalTitle_00)
        Me.GrpNo00.Controls.Add(Me.UdJudgeTime_00)
        Me.GrpNo00.Controls.Add(Me.OptQuick_00)
        Me.GrpNo00.Controls.Add(Me.LblJudgeRangeTitle_00)
        Me.GrpNo00.Controls.Add(Me.LblJudgeTimeTitle_00)
        Me.GrpNo00.Controls.Add(Me.UdJudgeRange_00)
        resources.ApplyResources(Me.GrpNo00, "GrpNo00")
        Me.GrpNo00.Name = "GrpNo00"
        Me.GrpNo00.TabStop = False
        '
        'BtnAllSet
        '
        resources.ApplyResources(Me.BtnAllSet, "BtnAllSet")
        Me.BtnAllSet.Name = "BtnAllSet"
        Me.BtnAllSet.UseVisualStyleBackColor = True
        '
        'LblLogIntervalUnit_00
        '
        resources.ApplyResources(Me.LblLogIntervalUnit_00, "LblLogIntervalUnit_00")
        Me.LblLogIntervalUnit_00.Name = "LblLogIntervalUnit_00"
        '
        'OptStability_00
        '
        resources.ApplyResources(Me.OptStability_00, "OptStability_00")
        Me.OptStability_00.Name = "OptStability_00"
        Me.OptStability_00.TabStop = True
        Me.OptStability_00.UseVisualStyleBackColor = True
        '
        'UdLogInterval_00
        '
        resources.ApplyResources(Me.UdLogInterval_00, "UdLogInterval_00")
        Me.UdLogInterval_00.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdLogInterval_00.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdLogInterval_00.Name = "UdLogInterval_00"
        Me.UdLogInterval_00.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblJudgeTimeUnit_00
        '
        resources.ApplyResources(Me.LblJudgeTimeUnit_00, "LblJudgeTimeUnit_00")
        Me.LblJudgeTimeUnit_00.Name = "LblJudgeTimeUnit_00"
        '
        'LblLogIntervalTitle_00
        '
        resources.ApplyResources(Me.LblLogIntervalTitle_00, "LblLogIntervalTitle_00")
        Me.LblLogIntervalTitle_00.Name = "LblLogIntervalTitle_00"
        '
        'UdJudgeTime_00
        '
        resources.ApplyResources(Me.UdJudgeTime_00, "UdJudgeTime_00")
        Me.UdJudgeTime_00.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdJudgeTime_00.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdJudgeTime_00.Name = "UdJudgeTime_00"
        Me.UdJudgeTime_00.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'OptQuick_00
        '
        resources.ApplyResources(Me.OptQuick_00, "OptQuick_00")
        Me.OptQuick_00.Name = "OptQuick_00"
        Me.OptQuick_00.TabStop = True
        Me.OptQuick_00.UseVisualStyleBackColor = True
        '
        'LblJudgeRangeTitle_00
        '
        resources.ApplyResources(Me.LblJudgeRangeTitle_00, "LblJudgeRangeTitle_00")
        Me.LblJudgeRangeTitle_00.Name = "LblJudgeRangeTitle_00"
        '
        'LblJudgeTimeTitle_00
        '
        resources.ApplyResources(Me.LblJudgeTimeTitle_00, "LblJudgeTimeTitle_00")
        Me.LblJudgeTimeTitle_00.Name = "LblJudgeTimeTitle_00"
        '
        'UdJudgeRange_00
        '
        Me.UdJudgeRange_00.DecimalPlaces = 4
        resources.ApplyResources(Me.UdJudgeRange_00, "UdJudgeRange_00")
        Me.UdJudgeRange_00.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_00.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdJudgeRange_00.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdJudgeRange_00.Name = "UdJudgeRange_00"
        Me.UdJudgeRange_00.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'GrpMeasureFinishSoundFile
        '
        Me.GrpMeasureFinishSoundFile.Controls.Add(Me.BtnSoundStart)
        Me.GrpMeasureFinishSoundFile.Controls.Add(Me.Label1)
        Me.GrpMeasureFinishSoundFile.Controls.Add(Me.BtnRef)
        Me.GrpMeasureFinishSoundFile.Controls.Add(Me.LblMeasureFinishFileNameTitle)
        Me.GrpMeasureFinishSoundFile.Controls.Add(Me.LblMeasureFinishSoundFileName)
        Me.GrpMeasureFinishSoundFile.Controls.Add(Me.CboMeasureFinishSoundTypeSelect)
        resources.ApplyResources(Me.GrpMeasureFinishSoundFile, "GrpMeasureFinishSoundFile")
        Me.GrpMeasureFinishSoundFile.Name = "GrpMeasureFinishSoundFile"
        Me.GrpMeasureFinishSoundFile.TabStop = False
        '
        'BtnSoundStart
        '
        resources.ApplyResources(Me.BtnSoundStart, "BtnSoundStart")
        Me.BtnSoundStart.Name = "BtnSoundStart"
        Me.BtnSoundStart.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'BtnRef
        '
        resources.ApplyResources(Me.BtnRef, "BtnRef")
        Me.BtnRef.Name = "BtnRef"
        Me.BtnRef.UseVisualStyleBackColor = True
        '
        'LblMeasureFinishFileNameTitle
        '
        resources.ApplyResources(Me.LblMeasureFinishFileNameTitle, "LblMeasureFinishFileNameTitle")
        Me.LblMeasureFinishFileNameTitle.Name = "LblMeasureFinishFileNameTitle"
        '
        'LblMeasureFinishSoundFileName
        '
        Me.LblMeasureFinishSoundFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblMeasureFinishSoundFileName, "LblMeasureFinishSoundFileName")
        Me.LblMeasureFinishSoundFileName.Name = "LblMeasureFinishSoundFileName"
        '
        'CboMeasureFinishSoundTypeSelect
        '
        Me.CboMeasureFinishSoundTypeSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMeasureFinishSoundTypeSelect.FormattingEnabled = True
        Me.CboMeasureFinishSoundTypeSelect.Items.AddRange(New Object() {resources.GetString("CboMeasureFinishSoundTypeSelect.Items"), resources.GetString("CboMeasureFinishSoundTypeSelect.Items1"), resources.GetString("CboMeasureFinishSoundTypeSelect.Items2")})
        resources.ApplyResources(Me.CboMeasureFinishSoundTypeSelect, "CboMeasureFinishSoundTypeSelect")
        Me.CboMeasureFinishSoundTypeSelect.Name = "CboMeasureFinishSoundTypeSelect"
        '
        'DlgSoundFileOpen
        '
        Me.DlgSoundFileOpen.DefaultExt = "wav"
        resources.ApplyResources(Me.DlgSoundFileOpen, "DlgSoundFileOpen")
        '
        'GrpAwDispDigit
        '
        Me.GrpAwDispDigit.Controls.Add(Me.Opt3Digit)
        Me.GrpAwDispDigit.Controls.Add(Me.Opt2Digit)
        resources.ApplyResources(Me.GrpAwDispDigit, "GrpAwDispDigit")
        Me.GrpAwDispDigit.Name = "GrpAwDispDigit"
        Me.GrpAwDispDigit.TabStop = False
        '
        'Opt3Digit
        '
        resources.ApplyResources(Me.Opt3Digit, "Opt3Digit")
        Me.Opt3Digit.Name = "Opt3Digit"
        Me.Opt3Digit.TabStop = True
        Me.Opt3Digit.UseVisualStyleBackColor = True
        '
        'Opt2Digit
        '
        resources.ApplyResources(Me.Opt2Digit, "Opt2Digit")
        Me.Opt2Digit.Name = "Opt2Digit"
        Me.Opt2Digit.TabStop = True
        Me.Opt2Digit.UseVisualStyleBackColor = True
        '
        'GrpQuickModeTimeSet
        '
        Me.GrpQuickModeTimeSet.Controls.Add(Me.LblQuickModeLogIntervalTimeUnit)
        Me.GrpQuickModeTimeSet.Controls.Add(Me.UdQuickModeLogIntervalTime)
        Me.GrpQuickModeTimeSet.Controls.Add(Me.LblQuickModeLogIntervalTimeTitle)
        Me.GrpQuickModeTimeSet.Controls.Add(Me.LblQuickModeMeasureTimeUnit)
        Me.GrpQuickModeTimeSet.Controls.Add(Me.LblQuickModeAgingTimeUnit)
        Me.GrpQuickModeTimeSet.Controls.Add(Me.UdQuickModeMeasureTime)
        Me.GrpQuickModeTimeSet.Controls.Add(Me.UdQuickModeAgingTime)
        Me.GrpQuickModeTimeSet.Controls.Add(Me.LblQuickModeMeasureTimeTitle)
        Me.GrpQuickModeTimeSet.Controls.Add(Me.LblQuickModeAgingTimeTitle)
        resources.ApplyResources(Me.GrpQuickModeTimeSet, "GrpQuickModeTimeSet")
        Me.GrpQuickModeTimeSet.Name = "GrpQuickModeTimeSet"
        Me.GrpQuickModeTimeSet.TabStop = False
        '
        'LblQuickModeLogIntervalTimeUnit
        '
        resources.ApplyResources(Me.LblQuickModeLogIntervalTimeUnit, "LblQuickModeLogIntervalTimeUnit")
        Me.LblQuickModeLogIntervalTimeUnit.Name = "LblQuickModeLogIntervalTimeUnit"
        '
        'UdQuickModeLogIntervalTime
        '
        resources.ApplyResources(Me.UdQuickModeLogIntervalTime, "UdQuickModeLogIntervalTime")
        Me.UdQuickModeLogIntervalTime.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.UdQuickModeLogIntervalTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdQuickModeLogIntervalTime.Name = "UdQuickModeLogIntervalTime"
        Me.UdQuickModeLogIntervalTime.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'LblQuickModeLogIntervalTimeTitle
        '
        resources.ApplyResources(Me.LblQuickModeLogIntervalTimeTitle, "LblQuickModeLogIntervalTimeTitle")
        Me.LblQuickModeLogIntervalTimeTitle.Name = "LblQuickModeLogIntervalTimeTitle"
        '
        'LblQuickModeMeasureTimeUnit
        '
        resources.ApplyResources(Me.LblQuickModeMeasureTimeUnit, "LblQuickModeMeasureTimeUnit")
        Me.LblQuickModeMeasureTimeUnit.Name = "LblQuickModeMeasureTimeUnit"
        '
        'LblQuickModeAgingTimeUnit
        '
        resources.ApplyResources(Me.LblQuickModeAgingTimeUnit, "LblQuickModeAgingTimeUnit")
        Me.LblQuickModeAgingTimeUnit.Name = "LblQuickModeAgingTimeUnit"
        '
        'UdQuickModeMeasureTime
        '
        resources.ApplyResources(Me.UdQuickModeMeasureTime, "UdQuickModeMeasureTime")
        Me.UdQuickModeMeasureTime.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.UdQuickModeMeasureTime.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.UdQuickModeMeasureTime.Name = "UdQuickModeMeasureTime"
        Me.UdQuickModeMeasureTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'UdQuickModeAgingTime
        '
        resources.ApplyResources(Me.UdQuickModeAgingTime, "UdQuickModeAgingTime")
        Me.UdQuickModeAgingTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.UdQuickModeAgingTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdQuickModeAgingTime.Name = "UdQuickModeAgingTime"
        Me.UdQuickModeAgingTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblQuickModeMeasureTimeTitle
        '
        resources.ApplyResources(Me.LblQuickModeMeasureTimeTitle, "LblQuickModeMeasureTimeTitle")
        Me.LblQuickModeMeasureTimeTitle.Name = "LblQuickModeMeasureTimeTitle"
        '
        'LblQuickModeAgingTimeTitle
        '
        resources.ApplyResources(Me.LblQuickModeAgingTimeTitle, "LblQuickModeAgingTimeTitle")
        Me.LblQuickModeAgingTimeTitle.Name = "LblQuickModeAgingTimeTitle"
        '
        'FrmMeasureCondition
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpQuickModeTimeSet)
        Me.Controls.Add(Me.GrpAwDispDigit)
        Me.Controls.Add(Me.GrpMeasureFinishSoundFile)
        Me.Controls.Add(Me.GrpNo00)
        Me.Controls.Add(Me.GrpNo16)
        Me.Controls.Add(Me.GrpNo15)
        Me.Controls.Add(Me.GrpNo14)
        Me.Controls.Add(Me.GrpNo13)
        Me.Controls.Add(Me.GrpNo12)
        Me.Controls.Add(Me.GrpNo11)
        Me.Controls.Add(Me.GrpNo10)
        Me.Controls.Add(Me.GrpNo09)
        Me.Controls.Add(Me.GrpNo08)
        Me.Controls.Add(Me.GrpNo07)
        Me.Controls.Add(Me.GrpNo06)
        Me.Controls.Add(Me.GrpNo05)
        Me.Controls.Add(Me.GrpNo04)
        Me.Controls.Add(Me.GrpNo03)
        Me.Controls.Add(Me.GrpNo02)
        Me.Controls.Add(Me.GrpNo01)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnSet)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboStartMode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmMeasureCondition"
        CType(Me.UdJudgeRange_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdLogInterval_01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo01.ResumeLayout(False)
        Me.GrpNo01.PerformLayout()
        Me.GrpNo02.ResumeLayout(False)
        Me.GrpNo02.PerformLayout()
        CType(Me.UdLogInterval_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo03.ResumeLayout(False)
        Me.GrpNo03.PerformLayout()
        CType(Me.UdLogInterval_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo04.ResumeLayout(False)
        Me.GrpNo04.PerformLayout()
        CType(Me.UdLogInterval_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo08.ResumeLayout(False)
        Me.GrpNo08.PerformLayout()
        CType(Me.UdLogInterval_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_08, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo07.ResumeLayout(False)
        Me.GrpNo07.PerformLayout()
        CType(Me.UdLogInterval_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_07, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo06.ResumeLayout(False)
        Me.GrpNo06.PerformLayout()
        CType(Me.UdLogInterval_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo05.ResumeLayout(False)
        Me.GrpNo05.PerformLayout()
        CType(Me.UdLogInterval_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo16.ResumeLayout(False)
        Me.GrpNo16.PerformLayout()
        CType(Me.UdLogInterval_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo15.ResumeLayout(False)
        Me.GrpNo15.PerformLayout()
        CType(Me.UdLogInterval_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo14.ResumeLayout(False)
        Me.GrpNo14.PerformLayout()
        CType(Me.UdLogInterval_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo13.ResumeLayout(False)
        Me.GrpNo13.PerformLayout()
        CType(Me.UdLogInterval_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo12.ResumeLayout(False)
        Me.GrpNo12.PerformLayout()
        CType(Me.UdLogInterval_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo11.ResumeLayout(False)
        Me.GrpNo11.PerformLayout()
        CType(Me.UdLogInterval_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo10.ResumeLayout(False)
        Me.GrpNo10.PerformLayout()
        CType(Me.UdLogInterval_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo09.ResumeLayout(False)
        Me.GrpNo09.PerformLayout()
        CType(Me.UdLogInterval_09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_09, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpNo00.ResumeLayout(False)
        Me.GrpNo00.PerformLayout()
        CType(Me.UdLogInterval_00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeTime_00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdJudgeRange_00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpMeasureFinishSoundFile.ResumeLayout(False)
        Me.GrpMeasureFinishSoundFile.PerformLayout()
        Me.GrpAwDispDigit.ResumeLayout(False)
        Me.GrpAwDispDigit.PerformLayout()
        Me.GrpQuickModeTimeSet.ResumeLayout(False)
        Me.GrpQuickModeTimeSet.PerformLayout()
        CType(Me.UdQuickModeLogIntervalTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdQuickModeMeasureTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdQuickModeAgingTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
