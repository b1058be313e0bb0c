Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0.1R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0006944444444444445R, 0.2R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.001388888888888889R, 0.15R)
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0020833333333333333R, 0.16R)
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.002777777777777778R, 0.18R)
        Dim DataPoint6 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.003472222222222222R, 0.21R)
        Dim DataPoint7 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.004166666666666667R, 0.25R)
        Dim DataPoint8 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.004861111111111111R, 0.26R)
        Dim DataPoint9 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.005555555555555556R, 0.3R)
        Dim DataPoint10 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.00625R, 0.31R)
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint11 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim DataPoint12 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0006944444444444445R, 0.5R)
        Dim DataPoint13 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.001388888888888889R, 1R)
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint14 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim DataPoint15 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0006944444444444445R, 0.5R)
        Dim DataPoint16 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0006944444444444445R, 0.6R)
        Dim DataPoint17 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.001388888888888889R, 0.8R)
        Me.GrpNo01 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No01 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No01 = New System.Windows.Forms.Label()
        Me.LblLed_No01 = New System.Windows.Forms.Label()
        Me.LblNo01_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No01 = New System.Windows.Forms.Label()
        Me.GrpNo02 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No02 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No02 = New System.Windows.Forms.Label()
        Me.LblLed_No02 = New System.Windows.Forms.Label()
        Me.LblNo02_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No02 = New System.Windows.Forms.Label()
        Me.GrpNo03 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No03 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No03 = New System.Windows.Forms.Label()
        Me.LblLed_No03 = New System.Windows.Forms.Label()
        Me.LblNo03_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No03 = New System.Windows.Forms.Label()
        Me.GrpNo04 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No04 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No04 = New System.Windows.Forms.Label()
        Me.LblLed_No04 = New System.Windows.Forms.Label()
        Me.LblNo04_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No04 = New System.Windows.Forms.Label()
        Me.GrpNo05 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No05 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No05 = New System.Windows.Forms.Label()
        Me.LblLed_No05 = New System.Windows.Forms.Label()
        Me.LblNo05_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No05 = New System.Windows.Forms.Label()
        Me.GrpNo06 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No06 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No06 = New System.Windows.Forms.Label()
        Me.LblLed_No06 = New System.Windows.Forms.Label()
        Me.LblNo06_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No06 = New System.Windows.Forms.Label()
        Me.GrpNo07 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No07 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No07 = New System.Windows.Forms.Label()
        Me.LblLed_No07 = New System.Windows.Forms.Label()
        Me.LblNo07_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No07 = New System.Windows.Forms.Label()
        Me.GrpNo08 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No08 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No08 = New System.Windows.Forms.Label()
        Me.LblLed_No08 = New System.Windows.Forms.Label()
        Me.LblNo08_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No08 = New System.Windows.Forms.Label()
        Me.GrpNo09 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No09 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No09 = New System.Windows.Forms.Label()
        Me.LblLed_No09 = New System.Windows.Forms.Label()
        Me.LblNo09_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No09 = New System.Windows.Forms.Label()
        Me.GrpNo10 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No10 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No10 = New System.Windows.Forms.Label()
        Me.LblLed_No10 = New System.Windows.Forms.Label()
        Me.LblNo10_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No10 = New System.Windows.Forms.Label()
        Me.GrpNo11 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No11 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No11 = New System.Windows.Forms.Label()
        Me.LblLed_No11 = New System.Windows.Forms.Label()
        Me.LblNo11_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No11 = New System.Windows.Forms.Label()
        Me.GrpNo12 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No12 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No12 = New System.Windows.Forms.Label()
        Me.LblLed_No12 = New System.Windows.Forms.Label()
        Me.LblNo12_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No12 = New System.Windows.Forms.Label()
        Me.GrpNo13 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No13 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No13 = New System.Windows.Forms.Label()
        Me.LblLed_No13 = New System.Windows.Forms.Label()
        Me.LblNo13_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No13 = New System.Windows.Forms.Label()
        Me.GrpNo14 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No14 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No14 = New System.Windows.Forms.Label()
        Me.LblLed_No14 = New System.Windows.Forms.Label()
        Me.LblNo14_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No14 = New System.Windows.Forms.Label()
        Me.GrpNo15 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No15 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No15 = New System.Windows.Forms.Label()
        Me.LblLed_No15 = New System.Windows.Forms.Label()
        Me.LblNo15_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No15 = New System.Windows.Forms.Label()
        Me.GrpNo16 = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit_No16 = New System.Windows.Forms.Label()
        Me.LblCellTemp_No16 = New System.Windows.Forms.Label()
        Me.LblLed_No16 = New System.Windows.Forms.Label()
        Me.LblNo16_Unit = New System.Windows.Forms.Label()
        Me.LblMeasureData_No16 = New System.Windows.Forms.Label()
        Me.PnlGraph = New System.Windows.Forms.Panel()
        Me.LblAwAxisTitle = New System.Windows.Forms.Label()
        Me.CboAwAxis = New System.Windows.Forms.ComboBox()
        Me.LblDispGraphChTitle = New System.Windows.Forms.Label()
        Me.CboDispGraphCh = New System.Windows.Forms.ComboBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PopupMenu_Cal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_AwCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_ResponseTimeCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnCal = New System.Windows.Forms.Button()
        Me.BtnDispGraphChange = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.TmrCommTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.BtnAllStart = New System.Windows.Forms.Button()
        Me.BtnCellManage = New System.Windows.Forms.Button()
        Me.GrpMeasureCondition = New System.Windows.Forms.GroupBox()
        Me.LblSoundCondition = New System.Windows.Forms.Label()
        Me.LblSoundConditionTitle = New System.Windows.Forms.Label()
        Me.GrpAllStart = New System.Windows.Forms.GroupBox()
        Me.BtnAllStop = New System.Windows.Forms.Button()
        Me.LblUseCh = New System.Windows.Forms.Label()
        Me.LblStartMode = New System.Windows.Forms.Label()
        Me.BtnMeasureConditionSet = New System.Windows.Forms.Button()
        Me.LblUseChTitle = New System.Windows.Forms.Label()
        Me.LblStartModeTitle = New System.Windows.Forms.Label()
        Me.TmrTick = New System.Windows.Forms.Timer(Me.components)
        Me.BtnMakerSetup = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblHumi = New System.Windows.Forms.Label()
        Me.LblTemp = New System.Windows.Forms.Label()
        Me.GrpTemp = New System.Windows.Forms.GroupBox()
        Me.LblHumiUnit = New System.Windows.Forms.Label()
        Me.LblTempUnit = New System.Windows.Forms.Label()
        Me.BtnSoundStop = New System.Windows.Forms.Button()
        Me.PnlFileSetting = New System.Windows.Forms.Panel()
        Me.GrpBulkSaveFile = New System.Windows.Forms.GroupBox()
        Me.LblBulkFileExt = New System.Windows.Forms.Label()
        Me.TxtBulkSaveFileName = New System.Windows.Forms.TextBox()
        Me.BtnUserFileNameAllSet = New System.Windows.Forms.Button()
        Me.LblUserFileNameAllTitle = New System.Windows.Forms.Label()
        Me.TxtUserFileNameAll = New System.Windows.Forms.TextBox()
        Me.ChkAddNo = New System.Windows.Forms.CheckBox()
        Me.GrpFileSetting_No15 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No15 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No15 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No15 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No15 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No15 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No16 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No16 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No16 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No16 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No16 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No16 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No12 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No12 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No12 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No12 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No12 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No12 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No11 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No11 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No11 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No11 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No11 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No11 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No10 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No10 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No10 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No10 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No10 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No10 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No09 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No09 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No09 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No09 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No09 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No09 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No14 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No14 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No14 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No14 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No14 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No14 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No08 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No08 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No08 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No08 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No08 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No08 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No07 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No07 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No07 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No07 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No07 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No07 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No13 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No13 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No13 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No13 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No13 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No13 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No06 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No06 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No06 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No06 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No06 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No06 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No05 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No05 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No05 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No05 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No05 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No05 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No04 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No04 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No04 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No04 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No04 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No04 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No03 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No03 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No03 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No03 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No03 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No03 = New System.Windows.Forms.TextBox()
        Me.GrpFileSetting_No02 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No02 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No02 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No02 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No02 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No02 = New System.Windows.Forms.TextBox()
        Me.CboDateTimeBeforeAfter = New System.Windows.Forms.ComboBox()
        Me.LblAddDateTimeTitle = New System.Windows.Forms.Label()
        Me.ChkAddDateTime = New System.Windows.Forms.CheckBox()
        Me.LblFileSettingTitle = New System.Windows.Forms.Label()
        Me.GrpFileSetting_No01 = New System.Windows.Forms.GroupBox()
        Me.ChkBulkSave_No01 = New System.Windows.Forms.CheckBox()
        Me.LblFileNameSampleTitle_No01 = New System.Windows.Forms.Label()
        Me.LblFileNameSample_No01 = New System.Windows.Forms.Label()
        Me.ChkAddUserText_No01 = New System.Windows.Forms.CheckBox()
        Me.TxtUserFileName_No01 = New System.Windows.Forms.TextBox()
        Me.MnuLanguage = New System.Windows.Forms.MenuStrip()
        Me.LanguageSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguage_Japanese = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguage_English = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrpNo01.SuspendLayout()
        Me.GrpNo02.SuspendLayout()
        Me.GrpNo03.SuspendLayout()
        Me.GrpNo04.SuspendLayout()
        Me.GrpNo05.SuspendLayout()
        Me.GrpNo06.SuspendLayout()
        Me.GrpNo07.SuspendLayout()
        Me.GrpNo08.SuspendLayout()
        Me.GrpNo09.SuspendLayout()
        Me.GrpNo10.SuspendLayout()
        Me.GrpNo11.SuspendLayout()
        Me.GrpNo12.SuspendLayout()
        Me.GrpNo13.SuspendLayout()
        Me.GrpNo14.SuspendLayout()
        Me.GrpNo15.SuspendLayout()
        Me.GrpNo16.SuspendLayout()
        Me.PnlGraph.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupMenu_Cal.SuspendLayout()
        Me.GrpMeasureCondition.SuspendLayout()
        Me.GrpAllStart.SuspendLayout()
        Me.GrpTemp.SuspendLayout()
        Me.PnlFileSetting.SuspendLayout()
        Me.GrpBulkSaveFile.SuspendLayout()
        Me.GrpFileSetting_No15.SuspendLayout()
        Me.GrpFileSetting_No16.SuspendLayout()
        Me.GrpFileSetting_No12.SuspendLayout()
        Me.GrpFileSetting_No11.SuspendLayout()
        Me.GrpFileSetting_No10.SuspendLayout()
        Me.GrpFileSetting_No09.SuspendLayout()
        Me.GrpFileSetting_No14.SuspendLayout()
        Me.GrpFileSetting_No08.SuspendLayout()
        Me.GrpFileSetting_No07.SuspendLayout()
        Me.GrpFileSetting_No13.SuspendLayout()
        Me.GrpFileSetting_No06.SuspendLayout()
        Me.GrpFileSetting_No05.SuspendLayout()
        Me.GrpFileSetting_No04.SuspendLayout()
        Me.GrpFileSetting_No03.SuspendLayout()
        Me.GrpFileSetting_No02.SuspendLayout()
        Me.GrpFileSetting_No01.SuspendLayout()
        Me.MnuLanguage.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpNo01
        '
        resources.ApplyResources(Me.GrpNo01, "GrpNo01")
        Me.GrpNo01.BackColor = System.Drawing.SystemColors.Control
        Me.GrpNo01.Controls.Add(Me.LblCellTempUnit_No01)
        Me.GrpNo01.Controls.Add(Me.LblCellTemp_No01)
        Me.GrpNo01.Controls.Add(Me.LblLed_No01)
        Me.GrpNo01.Controls.Add(Me.LblNo01_Unit)
        Me.GrpNo01.Controls.Add(Me.LblMeasureData_No01)
        Me.GrpNo01.Name = "GrpNo01"
        Me.GrpNo01.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo01, resources.GetString("GrpNo01.ToolTip"))
        '
        'LblCellTempUnit_No01
        '
        resources.ApplyResources(Me.LblCellTempUnit_No01, "LblCellTempUnit_No01")
        Me.LblCellTempUnit_No01.Name = "LblCellTempUnit_No01"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No01, resources.GetString("LblCellTempUnit_No01.ToolTip"))
        '
        'LblCellTemp_No01
        '
        resources.ApplyResources(Me.LblCellTemp_No01, "LblCellTemp_No01")
        Me.LblCellTemp_No01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No01.Name = "LblCellTemp_No01"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No01, resources.GetString("LblCellTemp_No01.ToolTip"))
        '
        'LblLed_No01
        '
        resources.ApplyResources(Me.LblLed_No01, "LblLed_No01")
        Me.LblLed_No01.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No01.Name = "LblLed_No01"
        Me.ToolTip1.SetToolTip(Me.LblLed_No01, resources.GetString("LblLed_No01.ToolTip"))
        '
        'LblNo01_Unit
        '
        resources.ApplyResources(Me.LblNo01_Unit, "LblNo01_Unit")
        Me.LblNo01_Unit.Name = "LblNo01_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo01_Unit, resources.GetString("LblNo01_Unit.ToolTip"))
        '
        'LblMeasureData_No01
        '
        resources.ApplyResources(Me.LblMeasureData_No01, "LblMeasureData_No01")
        Me.LblMeasureData_No01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No01.Name = "LblMeasureData_No01"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No01, resources.GetString("LblMeasureData_No01.ToolTip"))
        '
        'GrpNo02
        '
        resources.ApplyResources(Me.GrpNo02, "GrpNo02")
        Me.GrpNo02.Controls.Add(Me.LblCellTempUnit_No02)
        Me.GrpNo02.Controls.Add(Me.LblCellTemp_No02)
        Me.GrpNo02.Controls.Add(Me.LblLed_No02)
        Me.GrpNo02.Controls.Add(Me.LblNo02_Unit)
        Me.GrpNo02.Controls.Add(Me.LblMeasureData_No02)
        Me.GrpNo02.Name = "GrpNo02"
        Me.GrpNo02.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo02, resources.GetString("GrpNo02.ToolTip"))
        '
        'LblCellTempUnit_No02
        '
        resources.ApplyResources(Me.LblCellTempUnit_No02, "LblCellTempUnit_No02")
        Me.LblCellTempUnit_No02.Name = "LblCellTempUnit_No02"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No02, resources.GetString("LblCellTempUnit_No02.ToolTip"))
        '
        'LblCellTemp_No02
        '
        resources.ApplyResources(Me.LblCellTemp_No02, "LblCellTemp_No02")
        Me.LblCellTemp_No02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No02.Name = "LblCellTemp_No02"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No02, resources.GetString("LblCellTemp_No02.ToolTip"))
        '
        'LblLed_No02
        '
        resources.ApplyResources(Me.LblLed_No02, "LblLed_No02")
        Me.LblLed_No02.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No02.Name = "LblLed_No02"
        Me.ToolTip1.SetToolTip(Me.LblLed_No02, resources.GetString("LblLed_No02.ToolTip"))
        '
        'LblNo02_Unit
        '
        resources.ApplyResources(Me.LblNo02_Unit, "LblNo02_Unit")
        Me.LblNo02_Unit.Name = "LblNo02_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo02_Unit, resources.GetString("LblNo02_Unit.ToolTip"))
        '
        'LblMeasureData_No02
        '
        resources.ApplyResources(Me.LblMeasureData_No02, "LblMeasureData_No02")
        Me.LblMeasureData_No02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No02.Name = "LblMeasureData_No02"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No02, resources.GetString("LblMeasureData_No02.ToolTip"))
        '
        'GrpNo03
        '
        resources.ApplyResources(Me.GrpNo03, "GrpNo03")
        Me.GrpNo03.Controls.Add(Me.LblCellTempUnit_No03)
        Me.GrpNo03.Controls.Add(Me.LblCellTemp_No03)
        Me.GrpNo03.Controls.Add(Me.LblLed_No03)
        Me.GrpNo03.Controls.Add(Me.LblNo03_Unit)
        Me.GrpNo03.Controls.Add(Me.LblMeasureData_No03)
        Me.GrpNo03.Name = "GrpNo03"
        Me.GrpNo03.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo03, resources.GetString("GrpNo03.ToolTip"))
        '
        'LblCellTempUnit_No03
        '
        resources.ApplyResources(Me.LblCellTempUnit_No03, "LblCellTempUnit_No03")
        Me.LblCellTempUnit_No03.Name = "LblCellTempUnit_No03"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No03, resources.GetString("LblCellTempUnit_No03.ToolTip"))
        '
        'LblCellTemp_No03
        '
        resources.ApplyResources(Me.LblCellTemp_No03, "LblCellTemp_No03")
        Me.LblCellTemp_No03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No03.Name = "LblCellTemp_No03"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No03, resources.GetString("LblCellTemp_No03.ToolTip"))
        '
        'LblLed_No03
        '
        resources.ApplyResources(Me.LblLed_No03, "LblLed_No03")
        Me.LblLed_No03.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No03.Name = "LblLed_No03"
        Me.ToolTip1.SetToolTip(Me.LblLed_No03, resources.GetString("LblLed_No03.ToolTip"))
        '
        'LblNo03_Unit
        '
        resources.ApplyResources(Me.LblNo03_Unit, "LblNo03_Unit")
        Me.LblNo03_Unit.Name = "LblNo03_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo03_Unit, resources.GetString("LblNo03_Unit.ToolTip"))
        '
        'LblMeasureData_No03
        '
        resources.ApplyResources(Me.LblMeasureData_No03, "LblMeasureData_No03")
        Me.LblMeasureData_No03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No03.Name = "LblMeasureData_No03"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No03, resources.GetString("LblMeasureData_No03.ToolTip"))
        '
        'GrpNo04
        '
        resources.ApplyResources(Me.GrpNo04, "GrpNo04")
        Me.GrpNo04.Controls.Add(Me.LblCellTempUnit_No04)
        Me.GrpNo04.Controls.Add(Me.LblCellTemp_No04)
        Me.GrpNo04.Controls.Add(Me.LblLed_No04)
        Me.GrpNo04.Controls.Add(Me.LblNo04_Unit)
        Me.GrpNo04.Controls.Add(Me.LblMeasureData_No04)
        Me.GrpNo04.Name = "GrpNo04"
        Me.GrpNo04.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo04, resources.GetString("GrpNo04.ToolTip"))
        '
        'LblCellTempUnit_No04
        '
        resources.ApplyResources(Me.LblCellTempUnit_No04, "LblCellTempUnit_No04")
        Me.LblCellTempUnit_No04.Name = "LblCellTempUnit_No04"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No04, resources.GetString("LblCellTempUnit_No04.ToolTip"))
        '
        'LblCellTemp_No04
        '
        resources.ApplyResources(Me.LblCellTemp_No04, "LblCellTemp_No04")
        Me.LblCellTemp_No04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No04.Name = "LblCellTemp_No04"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No04, resources.GetString("LblCellTemp_No04.ToolTip"))
        '
        'LblLed_No04
        '
        resources.ApplyResources(Me.LblLed_No04, "LblLed_No04")
        Me.LblLed_No04.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No04.Name = "LblLed_No04"
        Me.ToolTip1.SetToolTip(Me.LblLed_No04, resources.GetString("LblLed_No04.ToolTip"))
        '
        'LblNo04_Unit
        '
        resources.ApplyResources(Me.LblNo04_Unit, "LblNo04_Unit")
        Me.LblNo04_Unit.Name = "LblNo04_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo04_Unit, resources.GetString("LblNo04_Unit.ToolTip"))
        '
        'LblMeasureData_No04
        '
        resources.ApplyResources(Me.LblMeasureData_No04, "LblMeasureData_No04")
        Me.LblMeasureData_No04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No04.Name = "LblMeasureData_No04"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No04, resources.GetString("LblMeasureData_No04.ToolTip"))
        '
        'GrpNo05
        '
        resources.ApplyResources(Me.GrpNo05, "GrpNo05")
        Me.GrpNo05.Controls.Add(Me.LblCellTempUnit_No05)
        Me.GrpNo05.Controls.Add(Me.LblCellTemp_No05)
        Me.GrpNo05.Controls.Add(Me.LblLed_No05)
        Me.GrpNo05.Controls.Add(Me.LblNo05_Unit)
        Me.GrpNo05.Controls.Add(Me.LblMeasureData_No05)
        Me.GrpNo05.Name = "GrpNo05"
        Me.GrpNo05.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo05, resources.GetString("GrpNo05.ToolTip"))
        '
        'LblCellTempUnit_No05
        '
        resources.ApplyResources(Me.LblCellTempUnit_No05, "LblCellTempUnit_No05")
        Me.LblCellTempUnit_No05.Name = "LblCellTempUnit_No05"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No05, resources.GetString("LblCellTempUnit_No05.ToolTip"))
        '
        'LblCellTemp_No05
        '
        resources.ApplyResources(Me.LblCellTemp_No05, "LblCellTemp_No05")
        Me.LblCellTemp_No05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No05.Name = "LblCellTemp_No05"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No05, resources.GetString("LblCellTemp_No05.ToolTip"))
        '
        'LblLed_No05
        '
        resources.ApplyResources(Me.LblLed_No05, "LblLed_No05")
        Me.LblLed_No05.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No05.Name = "LblLed_No05"
        Me.ToolTip1.SetToolTip(Me.LblLed_No05, resources.GetString("LblLed_No05.ToolTip"))
        '
        'LblNo05_Unit
        '
        resources.ApplyResources(Me.LblNo05_Unit, "LblNo05_Unit")
        Me.LblNo05_Unit.Name = "LblNo05_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo05_Unit, resources.GetString("LblNo05_Unit.ToolTip"))
        '
        'LblMeasureData_No05
        '
        resources.ApplyResources(Me.LblMeasureData_No05, "LblMeasureData_No05")
        Me.LblMeasureData_No05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No05.Name = "LblMeasureData_No05"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No05, resources.GetString("LblMeasureData_No05.ToolTip"))
        '
        'GrpNo06
        '
        resources.ApplyResources(Me.GrpNo06, "GrpNo06")
        Me.GrpNo06.Controls.Add(Me.LblCellTempUnit_No06)
        Me.GrpNo06.Controls.Add(Me.LblCellTemp_No06)
        Me.GrpNo06.Controls.Add(Me.LblLed_No06)
        Me.GrpNo06.Controls.Add(Me.LblNo06_Unit)
        Me.GrpNo06.Controls.Add(Me.LblMeasureData_No06)
        Me.GrpNo06.Name = "GrpNo06"
        Me.GrpNo06.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo06, resources.GetString("GrpNo06.ToolTip"))
        '
        'LblCellTempUnit_No06
        '
        resources.ApplyResources(Me.LblCellTempUnit_No06, "LblCellTempUnit_No06")
        Me.LblCellTempUnit_No06.Name = "LblCellTempUnit_No06"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No06, resources.GetString("LblCellTempUnit_No06.ToolTip"))
        '
        'LblCellTemp_No06
        '
        resources.ApplyResources(Me.LblCellTemp_No06, "LblCellTemp_No06")
        Me.LblCellTemp_No06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No06.Name = "LblCellTemp_No06"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No06, resources.GetString("LblCellTemp_No06.ToolTip"))
        '
        'LblLed_No06
        '
        resources.ApplyResources(Me.LblLed_No06, "LblLed_No06")
        Me.LblLed_No06.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No06.Name = "LblLed_No06"
        Me.ToolTip1.SetToolTip(Me.LblLed_No06, resources.GetString("LblLed_No06.ToolTip"))
        '
        'LblNo06_Unit
        '
        resources.ApplyResources(Me.LblNo06_Unit, "LblNo06_Unit")
        Me.LblNo06_Unit.Name = "LblNo06_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo06_Unit, resources.GetString("LblNo06_Unit.ToolTip"))
        '
        'LblMeasureData_No06
        '
        resources.ApplyResources(Me.LblMeasureData_No06, "LblMeasureData_No06")
        Me.LblMeasureData_No06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No06.Name = "LblMeasureData_No06"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No06, resources.GetString("LblMeasureData_No06.ToolTip"))
        '
        'GrpNo07
        '
        resources.ApplyResources(Me.GrpNo07, "GrpNo07")
        Me.GrpNo07.Controls.Add(Me.LblCellTempUnit_No07)
        Me.GrpNo07.Controls.Add(Me.LblCellTemp_No07)
        Me.GrpNo07.Controls.Add(Me.LblLed_No07)
        Me.GrpNo07.Controls.Add(Me.LblNo07_Unit)
        Me.GrpNo07.Controls.Add(Me.LblMeasureData_No07)
        Me.GrpNo07.Name = "GrpNo07"
        Me.GrpNo07.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo07, resources.GetString("GrpNo07.ToolTip"))
        '
        'LblCellTempUnit_No07
        '
        resources.ApplyResources(Me.LblCellTempUnit_No07, "LblCellTempUnit_No07")
        Me.LblCellTempUnit_No07.Name = "LblCellTempUnit_No07"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No07, resources.GetString("LblCellTempUnit_No07.ToolTip"))
        '
        'LblCellTemp_No07
        '
        resources.ApplyResources(Me.LblCellTemp_No07, "LblCellTemp_No07")
        Me.LblCellTemp_No07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No07.Name = "LblCellTemp_No07"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No07, resources.GetString("LblCellTemp_No07.ToolTip"))
        '
        'LblLed_No07
        '
        resources.ApplyResources(Me.LblLed_No07, "LblLed_No07")
        Me.LblLed_No07.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No07.Name = "LblLed_No07"
        Me.ToolTip1.SetToolTip(Me.LblLed_No07, resources.GetString("LblLed_No07.ToolTip"))
        '
        'LblNo07_Unit
        '
        resources.ApplyResources(Me.LblNo07_Unit, "LblNo07_Unit")
        Me.LblNo07_Unit.Name = "LblNo07_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo07_Unit, resources.GetString("LblNo07_Unit.ToolTip"))
        '
        'LblMeasureData_No07
        '
        resources.ApplyResources(Me.LblMeasureData_No07, "LblMeasureData_No07")
        Me.LblMeasureData_No07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No07.Name = "LblMeasureData_No07"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No07, resources.GetString("LblMeasureData_No07.ToolTip"))
        '
        'GrpNo08
        '
        resources.ApplyResources(Me.GrpNo08, "GrpNo08")
        Me.GrpNo08.Controls.Add(Me.LblCellTempUnit_No08)
        Me.GrpNo08.Controls.Add(Me.LblCellTemp_No08)
        Me.GrpNo08.Controls.Add(Me.LblLed_No08)
        Me.GrpNo08.Controls.Add(Me.LblNo08_Unit)
        Me.GrpNo08.Controls.Add(Me.LblMeasureData_No08)
        Me.GrpNo08.Name = "GrpNo08"
        Me.GrpNo08.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo08, resources.GetString("GrpNo08.ToolTip"))
        '
        'LblCellTempUnit_No08
        '
        resources.ApplyResources(Me.LblCellTempUnit_No08, "LblCellTempUnit_No08")
        Me.LblCellTempUnit_No08.Name = "LblCellTempUnit_No08"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No08, resources.GetString("LblCellTempUnit_No08.ToolTip"))
        '
        'LblCellTemp_No08
        '
        resources.ApplyResources(Me.LblCellTemp_No08, "LblCellTemp_No08")
        Me.LblCellTemp_No08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No08.Name = "LblCellTemp_No08"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No08, resources.GetString("LblCellTemp_No08.ToolTip"))
        '
        'LblLed_No08
        '
        resources.ApplyResources(Me.LblLed_No08, "LblLed_No08")
        Me.LblLed_No08.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No08.Name = "LblLed_No08"
        Me.ToolTip1.SetToolTip(Me.LblLed_No08, resources.GetString("LblLed_No08.ToolTip"))
        '
        'LblNo08_Unit
        '
        resources.ApplyResources(Me.LblNo08_Unit, "LblNo08_Unit")
        Me.LblNo08_Unit.Name = "LblNo08_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo08_Unit, resources.GetString("LblNo08_Unit.ToolTip"))
        '
        'LblMeasureData_No08
        '
        resources.ApplyResources(Me.LblMeasureData_No08, "LblMeasureData_No08")
        Me.LblMeasureData_No08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No08.Name = "LblMeasureData_No08"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No08, resources.GetString("LblMeasureData_No08.ToolTip"))
        '
        'GrpNo09
        '
        resources.ApplyResources(Me.GrpNo09, "GrpNo09")
        Me.GrpNo09.Controls.Add(Me.LblCellTempUnit_No09)
        Me.GrpNo09.Controls.Add(Me.LblCellTemp_No09)
        Me.GrpNo09.Controls.Add(Me.LblLed_No09)
        Me.GrpNo09.Controls.Add(Me.LblNo09_Unit)
        Me.GrpNo09.Controls.Add(Me.LblMeasureData_No09)
        Me.GrpNo09.Name = "GrpNo09"
        Me.GrpNo09.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo09, resources.GetString("GrpNo09.ToolTip"))
        '
        'LblCellTempUnit_No09
        '
        resources.ApplyResources(Me.LblCellTempUnit_No09, "LblCellTempUnit_No09")
        Me.LblCellTempUnit_No09.Name = "LblCellTempUnit_No09"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No09, resources.GetString("LblCellTempUnit_No09.ToolTip"))
        '
        'LblCellTemp_No09
        '
        resources.ApplyResources(Me.LblCellTemp_No09, "LblCellTemp_No09")
        Me.LblCellTemp_No09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No09.Name = "LblCellTemp_No09"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No09, resources.GetString("LblCellTemp_No09.ToolTip"))
        '
        'LblLed_No09
        '
        resources.ApplyResources(Me.LblLed_No09, "LblLed_No09")
        Me.LblLed_No09.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No09.Name = "LblLed_No09"
        Me.ToolTip1.SetToolTip(Me.LblLed_No09, resources.GetString("LblLed_No09.ToolTip"))
        '
        'LblNo09_Unit
        '
        resources.ApplyResources(Me.LblNo09_Unit, "LblNo09_Unit")
        Me.LblNo09_Unit.Name = "LblNo09_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo09_Unit, resources.GetString("LblNo09_Unit.ToolTip"))
        '
        'LblMeasureData_No09
        '
        resources.ApplyResources(Me.LblMeasureData_No09, "LblMeasureData_No09")
        Me.LblMeasureData_No09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No09.Name = "LblMeasureData_No09"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No09, resources.GetString("LblMeasureData_No09.ToolTip"))
        '
        'GrpNo10
        '
        resources.ApplyResources(Me.GrpNo10, "GrpNo10")
        Me.GrpNo10.Controls.Add(Me.LblCellTempUnit_No10)
        Me.GrpNo10.Controls.Add(Me.LblCellTemp_No10)
        Me.GrpNo10.Controls.Add(Me.LblLed_No10)
        Me.GrpNo10.Controls.Add(Me.LblNo10_Unit)
        Me.GrpNo10.Controls.Add(Me.LblMeasureData_No10)
        Me.GrpNo10.Name = "GrpNo10"
        Me.GrpNo10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo10, resources.GetString("GrpNo10.ToolTip"))
        '
        'LblCellTempUnit_No10
        '
        resources.ApplyResources(Me.LblCellTempUnit_No10, "LblCellTempUnit_No10")
        Me.LblCellTempUnit_No10.Name = "LblCellTempUnit_No10"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No10, resources.GetString("LblCellTempUnit_No10.ToolTip"))
        '
        'LblCellTemp_No10
        '
        resources.ApplyResources(Me.LblCellTemp_No10, "LblCellTemp_No10")
        Me.LblCellTemp_No10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No10.Name = "LblCellTemp_No10"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No10, resources.GetString("LblCellTemp_No10.ToolTip"))
        '
        'LblLed_No10
        '
        resources.ApplyResources(Me.LblLed_No10, "LblLed_No10")
        Me.LblLed_No10.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No10.Name = "LblLed_No10"
        Me.ToolTip1.SetToolTip(Me.LblLed_No10, resources.GetString("LblLed_No10.ToolTip"))
        '
        'LblNo10_Unit
        '
        resources.ApplyResources(Me.LblNo10_Unit, "LblNo10_Unit")
        Me.LblNo10_Unit.Name = "LblNo10_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo10_Unit, resources.GetString("LblNo10_Unit.ToolTip"))
        '
        'LblMeasureData_No10
        '
        resources.ApplyResources(Me.LblMeasureData_No10, "LblMeasureData_No10")
        Me.LblMeasureData_No10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No10.Name = "LblMeasureData_No10"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No10, resources.GetString("LblMeasureData_No10.ToolTip"))
        '
        'GrpNo11
        '
        resources.ApplyResources(Me.GrpNo11, "GrpNo11")
        Me.GrpNo11.Controls.Add(Me.LblCellTempUnit_No11)
        Me.GrpNo11.Controls.Add(Me.LblCellTemp_No11)
        Me.GrpNo11.Controls.Add(Me.LblLed_No11)
        Me.GrpNo11.Controls.Add(Me.LblNo11_Unit)
        Me.GrpNo11.Controls.Add(Me.LblMeasureData_No11)
        Me.GrpNo11.Name = "GrpNo11"
        Me.GrpNo11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo11, resources.GetString("GrpNo11.ToolTip"))
        '
        'LblCellTempUnit_No11
        '
        resources.ApplyResources(Me.LblCellTempUnit_No11, "LblCellTempUnit_No11")
        Me.LblCellTempUnit_No11.Name = "LblCellTempUnit_No11"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No11, resources.GetString("LblCellTempUnit_No11.ToolTip"))
        '
        'LblCellTemp_No11
        '
        resources.ApplyResources(Me.LblCellTemp_No11, "LblCellTemp_No11")
        Me.LblCellTemp_No11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No11.Name = "LblCellTemp_No11"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No11, resources.GetString("LblCellTemp_No11.ToolTip"))
        '
        'LblLed_No11
        '
        resources.ApplyResources(Me.LblLed_No11, "LblLed_No11")
        Me.LblLed_No11.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No11.Name = "LblLed_No11"
        Me.ToolTip1.SetToolTip(Me.LblLed_No11, resources.GetString("LblLed_No11.ToolTip"))
        '
        'LblNo11_Unit
        '
        resources.ApplyResources(Me.LblNo11_Unit, "LblNo11_Unit")
        Me.LblNo11_Unit.Name = "LblNo11_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo11_Unit, resources.GetString("LblNo11_Unit.ToolTip"))
        '
        'LblMeasureData_No11
        '
        resources.ApplyResources(Me.LblMeasureData_No11, "LblMeasureData_No11")
        Me.LblMeasureData_No11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No11.Name = "LblMeasureData_No11"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No11, resources.GetString("LblMeasureData_No11.ToolTip"))
        '
        'GrpNo12
        '
        resources.ApplyResources(Me.GrpNo12, "GrpNo12")
        Me.GrpNo12.Controls.Add(Me.LblCellTempUnit_No12)
        Me.GrpNo12.Controls.Add(Me.LblCellTemp_No12)
        Me.GrpNo12.Controls.Add(Me.LblLed_No12)
        Me.GrpNo12.Controls.Add(Me.LblNo12_Unit)
        Me.GrpNo12.Controls.Add(Me.LblMeasureData_No12)
        Me.GrpNo12.Name = "GrpNo12"
        Me.GrpNo12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo12, resources.GetString("GrpNo12.ToolTip"))
        '
        'LblCellTempUnit_No12
        '
        resources.ApplyResources(Me.LblCellTempUnit_No12, "LblCellTempUnit_No12")
        Me.LblCellTempUnit_No12.Name = "LblCellTempUnit_No12"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No12, resources.GetString("LblCellTempUnit_No12.ToolTip"))
        '
        'LblCellTemp_No12
        '
        resources.ApplyResources(Me.LblCellTemp_No12, "LblCellTemp_No12")
        Me.LblCellTemp_No12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No12.Name = "LblCellTemp_No12"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No12, resources.GetString("LblCellTemp_No12.ToolTip"))
        '
        'LblLed_No12
        '
        resources.ApplyResources(Me.LblLed_No12, "LblLed_No12")
        Me.LblLed_No12.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No12.Name = "LblLed_No12"
        Me.ToolTip1.SetToolTip(Me.LblLed_No12, resources.GetString("LblLed_No12.ToolTip"))
        '
        'LblNo12_Unit
        '
        resources.ApplyResources(Me.LblNo12_Unit, "LblNo12_Unit")
        Me.LblNo12_Unit.Name = "LblNo12_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo12_Unit, resources.GetString("LblNo12_Unit.ToolTip"))
        '
        'LblMeasureData_No12
        '
        resources.ApplyResources(Me.LblMeasureData_No12, "LblMeasureData_No12")
        Me.LblMeasureData_No12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No12.Name = "LblMeasureData_No12"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No12, resources.GetString("LblMeasureData_No12.ToolTip"))
        '
        'GrpNo13
        '
        resources.ApplyResources(Me.GrpNo13, "GrpNo13")
        Me.GrpNo13.Controls.Add(Me.LblCellTempUnit_No13)
        Me.GrpNo13.Controls.Add(Me.LblCellTemp_No13)
        Me.GrpNo13.Controls.Add(Me.LblLed_No13)
        Me.GrpNo13.Controls.Add(Me.LblNo13_Unit)
        Me.GrpNo13.Controls.Add(Me.LblMeasureData_No13)
        Me.GrpNo13.Name = "GrpNo13"
        Me.GrpNo13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo13, resources.GetString("GrpNo13.ToolTip"))
        '
        'LblCellTempUnit_No13
        '
        resources.ApplyResources(Me.LblCellTempUnit_No13, "LblCellTempUnit_No13")
        Me.LblCellTempUnit_No13.Name = "LblCellTempUnit_No13"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No13, resources.GetString("LblCellTempUnit_No13.ToolTip"))
        '
        'LblCellTemp_No13
        '
        resources.ApplyResources(Me.LblCellTemp_No13, "LblCellTemp_No13")
        Me.LblCellTemp_No13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No13.Name = "LblCellTemp_No13"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No13, resources.GetString("LblCellTemp_No13.ToolTip"))
        '
        'LblLed_No13
        '
        resources.ApplyResources(Me.LblLed_No13, "LblLed_No13")
        Me.LblLed_No13.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No13.Name = "LblLed_No13"
        Me.ToolTip1.SetToolTip(Me.LblLed_No13, resources.GetString("LblLed_No13.ToolTip"))
        '
        'LblNo13_Unit
        '
        resources.ApplyResources(Me.LblNo13_Unit, "LblNo13_Unit")
        Me.LblNo13_Unit.Name = "LblNo13_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo13_Unit, resources.GetString("LblNo13_Unit.ToolTip"))
        '
        'LblMeasureData_No13
        '
        resources.ApplyResources(Me.LblMeasureData_No13, "LblMeasureData_No13")
        Me.LblMeasureData_No13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No13.Name = "LblMeasureData_No13"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No13, resources.GetString("LblMeasureData_No13.ToolTip"))
        '
        'GrpNo14
        '
        resources.ApplyResources(Me.GrpNo14, "GrpNo14")
        Me.GrpNo14.Controls.Add(Me.LblCellTempUnit_No14)
        Me.GrpNo14.Controls.Add(Me.LblCellTemp_No14)
        Me.GrpNo14.Controls.Add(Me.LblLed_No14)
        Me.GrpNo14.Controls.Add(Me.LblNo14_Unit)
        Me.GrpNo14.Controls.Add(Me.LblMeasureData_No14)
        Me.GrpNo14.Name = "GrpNo14"
        Me.GrpNo14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo14, resources.GetString("GrpNo14.ToolTip"))
        '
        'LblCellTempUnit_No14
        '
        resources.ApplyResources(Me.LblCellTempUnit_No14, "LblCellTempUnit_No14")
        Me.LblCellTempUnit_No14.Name = "LblCellTempUnit_No14"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No14, resources.GetString("LblCellTempUnit_No14.ToolTip"))
        '
        'LblCellTemp_No14
        '
        resources.ApplyResources(Me.LblCellTemp_No14, "LblCellTemp_No14")
        Me.LblCellTemp_No14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No14.Name = "LblCellTemp_No14"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No14, resources.GetString("LblCellTemp_No14.ToolTip"))
        '
        'LblLed_No14
        '
        resources.ApplyResources(Me.LblLed_No14, "LblLed_No14")
        Me.LblLed_No14.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No14.Name = "LblLed_No14"
        Me.ToolTip1.SetToolTip(Me.LblLed_No14, resources.GetString("LblLed_No14.ToolTip"))
        '
        'LblNo14_Unit
        '
        resources.ApplyResources(Me.LblNo14_Unit, "LblNo14_Unit")
        Me.LblNo14_Unit.Name = "LblNo14_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo14_Unit, resources.GetString("LblNo14_Unit.ToolTip"))
        '
        'LblMeasureData_No14
        '
        resources.ApplyResources(Me.LblMeasureData_No14, "LblMeasureData_No14")
        Me.LblMeasureData_No14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No14.Name = "LblMeasureData_No14"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No14, resources.GetString("LblMeasureData_No14.ToolTip"))
        '
        'GrpNo15
        '
        resources.ApplyResources(Me.GrpNo15, "GrpNo15")
        Me.GrpNo15.Controls.Add(Me.LblCellTempUnit_No15)
        Me.GrpNo15.Controls.Add(Me.LblCellTemp_No15)
        Me.GrpNo15.Controls.Add(Me.LblLed_No15)
        Me.GrpNo15.Controls.Add(Me.LblNo15_Unit)
        Me.GrpNo15.Controls.Add(Me.LblMeasureData_No15)
        Me.GrpNo15.Name = "GrpNo15"
        Me.GrpNo15.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo15, resources.GetString("GrpNo15.ToolTip"))
        '
        'LblCellTempUnit_No15
        '
        resources.ApplyResources(Me.LblCellTempUnit_No15, "LblCellTempUnit_No15")
        Me.LblCellTempUnit_No15.Name = "LblCellTempUnit_No15"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No15, resources.GetString("LblCellTempUnit_No15.ToolTip"))
        '
        'LblCellTemp_No15
        '
        resources.ApplyResources(Me.LblCellTemp_No15, "LblCellTemp_No15")
        Me.LblCellTemp_No15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No15.Name = "LblCellTemp_No15"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No15, resources.GetString("LblCellTemp_No15.ToolTip"))
        '
        'LblLed_No15
        '
        resources.ApplyResources(Me.LblLed_No15, "LblLed_No15")
        Me.LblLed_No15.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No15.Name = "LblLed_No15"
        Me.ToolTip1.SetToolTip(Me.LblLed_No15, resources.GetString("LblLed_No15.ToolTip"))
        '
        'LblNo15_Unit
        '
        resources.ApplyResources(Me.LblNo15_Unit, "LblNo15_Unit")
        Me.LblNo15_Unit.Name = "LblNo15_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo15_Unit, resources.GetString("LblNo15_Unit.ToolTip"))
        '
        'LblMeasureData_No15
        '
        resources.ApplyResources(Me.LblMeasureData_No15, "LblMeasureData_No15")
        Me.LblMeasureData_No15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No15.Name = "LblMeasureData_No15"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No15, resources.GetString("LblMeasureData_No15.ToolTip"))
        '
        'GrpNo16
        '
        resources.ApplyResources(Me.GrpNo16, "GrpNo16")
        Me.GrpNo16.Controls.Add(Me.LblCellTempUnit_No16)
        Me.GrpNo16.Controls.Add(Me.LblCellTemp_No16)
        Me.GrpNo16.Controls.Add(Me.LblLed_No16)
        Me.GrpNo16.Controls.Add(Me.LblNo16_Unit)
        Me.GrpNo16.Controls.Add(Me.LblMeasureData_No16)
        Me.GrpNo16.Name = "GrpNo16"
        Me.GrpNo16.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpNo16, resources.GetString("GrpNo16.ToolTip"))
        '
        'LblCellTempUnit_No16
        '
        resources.ApplyResources(Me.LblCellTempUnit_No16, "LblCellTempUnit_No16")
        Me.LblCellTempUnit_No16.Name = "LblCellTempUnit_No16"
        Me.ToolTip1.SetToolTip(Me.LblCellTempUnit_No16, resources.GetString("LblCellTempUnit_No16.ToolTip"))
        '
        'LblCellTemp_No16
        '
        resources.ApplyResources(Me.LblCellTemp_No16, "LblCellTemp_No16")
        Me.LblCellTemp_No16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCellTemp_No16.Name = "LblCellTemp_No16"
        Me.ToolTip1.SetToolTip(Me.LblCellTemp_No16, resources.GetString("LblCellTemp_No16.ToolTip"))
        '
        'LblLed_No16
        '
        resources.ApplyResources(Me.LblLed_No16, "LblLed_No16")
        Me.LblLed_No16.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLed_No16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLed_No16.Name = "LblLed_No16"
        Me.ToolTip1.SetToolTip(Me.LblLed_No16, resources.GetString("LblLed_No16.ToolTip"))
        '
        'LblNo16_Unit
        '
        resources.ApplyResources(Me.LblNo16_Unit, "LblNo16_Unit")
        Me.LblNo16_Unit.Name = "LblNo16_Unit"
        Me.ToolTip1.SetToolTip(Me.LblNo16_Unit, resources.GetString("LblNo16_Unit.ToolTip"))
        '
        'LblMeasureData_No16
        '
        resources.ApplyResources(Me.LblMeasureData_No16, "LblMeasureData_No16")
        Me.LblMeasureData_No16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureData_No16.Name = "LblMeasureData_No16"
        Me.ToolTip1.SetToolTip(Me.LblMeasureData_No16, resources.GetString("LblMeasureData_No16.ToolTip"))
        '
        'PnlGraph
        '
        resources.ApplyResources(Me.PnlGraph, "PnlGraph")
        Me.PnlGraph.BackColor = System.Drawing.Color.White
        Me.PnlGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGraph.Controls.Add(Me.LblAwAxisTitle)
        Me.PnlGraph.Controls.Add(Me.CboAwAxis)
        Me.PnlGraph.Controls.Add(Me.LblDispGraphChTitle)
        Me.PnlGraph.Controls.Add(Me.CboDispGraphCh)
        Me.PnlGraph.Controls.Add(Me.Chart1)
        Me.PnlGraph.Name = "PnlGraph"
        Me.ToolTip1.SetToolTip(Me.PnlGraph, resources.GetString("PnlGraph.ToolTip"))
        '
        'LblAwAxisTitle
        '
        resources.ApplyResources(Me.LblAwAxisTitle, "LblAwAxisTitle")
        Me.LblAwAxisTitle.Name = "LblAwAxisTitle"
        Me.ToolTip1.SetToolTip(Me.LblAwAxisTitle, resources.GetString("LblAwAxisTitle.ToolTip"))
        '
        'CboAwAxis
        '
        resources.ApplyResources(Me.CboAwAxis, "CboAwAxis")
        Me.CboAwAxis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAwAxis.FormattingEnabled = True
        Me.CboAwAxis.Items.AddRange(New Object() {resources.GetString("CboAwAxis.Items"), resources.GetString("CboAwAxis.Items1"), resources.GetString("CboAwAxis.Items2"), resources.GetString("CboAwAxis.Items3")})
        Me.CboAwAxis.Name = "CboAwAxis"
        Me.ToolTip1.SetToolTip(Me.CboAwAxis, resources.GetString("CboAwAxis.ToolTip"))
        '
        'LblDispGraphChTitle
        '
        resources.ApplyResources(Me.LblDispGraphChTitle, "LblDispGraphChTitle")
        Me.LblDispGraphChTitle.Name = "LblDispGraphChTitle"
        Me.ToolTip1.SetToolTip(Me.LblDispGraphChTitle, resources.GetString("LblDispGraphChTitle.ToolTip"))
        '
        'CboDispGraphCh
        '
        resources.ApplyResources(Me.CboDispGraphCh, "CboDispGraphCh")
        Me.CboDispGraphCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDispGraphCh.FormattingEnabled = True
        Me.CboDispGraphCh.Name = "CboDispGraphCh"
        Me.ToolTip1.SetToolTip(Me.CboDispGraphCh, resources.GetString("CboDispGraphCh.ToolTip"))
        '
        'Chart1
        '
        resources.ApplyResources(Me.Chart1, "Chart1")
        ChartArea1.AxisX.Interval = 1R
        ChartArea1.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Minutes
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.IsMarginVisible = False
        ChartArea1.AxisX.LabelStyle.Format = " H:mm"
        ChartArea1.AxisX.LabelStyle.Interval = 1R
        ChartArea1.AxisX.LabelStyle.IntervalOffset = 0R
        ChartArea1.AxisX.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Minutes
        ChartArea1.AxisX.MajorGrid.Interval = 10R
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.MajorTickMark.Interval = 0R
        ChartArea1.AxisX.MajorTickMark.IntervalOffset = 0R
        ChartArea1.AxisX.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.Maximum = 0.041666666666670001R
        ChartArea1.AxisX.Minimum = 0R
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1R
        ChartArea1.AxisX.MinorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Minutes
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisX.ScaleBreakStyle.Enabled = True
        ChartArea1.AxisX.ScaleView.MinSize = 1R
        ChartArea1.AxisX.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Minutes
        ChartArea1.AxisX.ScaleView.Position = 0R
        ChartArea1.AxisX.ScaleView.Size = 10R
        ChartArea1.AxisX.ScaleView.SizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Minutes
        ChartArea1.AxisX.ScaleView.SmallScrollMinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Minutes
        ChartArea1.AxisX.ScrollBar.ButtonStyle = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonStyles.SmallScroll
        ChartArea1.AxisX.Title = "Elapsed time【H:M】"
        ChartArea1.AxisY.LabelStyle.Format = "0.000"
        ChartArea1.AxisY.LabelStyle.Interval = 0.1R
        ChartArea1.AxisY.MajorGrid.Interval = 1R
        ChartArea1.AxisY.MajorTickMark.Interval = 0.1R
        ChartArea1.AxisY.Maximum = 1R
        ChartArea1.AxisY.Minimum = 0R
        ChartArea1.AxisY.MinorGrid.Enabled = True
        ChartArea1.AxisY.MinorGrid.Interval = 0.1R
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisY.Title = "Water activity【aw】"
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 86.27254!
        ChartArea1.InnerPlotPosition.Width = 85.45363!
        ChartArea1.InnerPlotPosition.X = 14.54637!
        ChartArea1.InnerPlotPosition.Y = 2.23404!
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastPoint
        Series1.Color = System.Drawing.Color.Black
        Series1.MarkerSize = 1
        Series1.Name = "No.1"
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.Points.Add(DataPoint3)
        Series1.Points.Add(DataPoint4)
        Series1.Points.Add(DataPoint5)
        Series1.Points.Add(DataPoint6)
        Series1.Points.Add(DataPoint7)
        Series1.Points.Add(DataPoint8)
        Series1.Points.Add(DataPoint9)
        Series1.Points.Add(DataPoint10)
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Single]
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastPoint
        Series2.MarkerSize = 1
        Series2.Name = "No.2"
        Series2.Points.Add(DataPoint11)
        Series2.Points.Add(DataPoint12)
        Series2.Points.Add(DataPoint13)
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series2.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Single]
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastPoint
        Series3.MarkerSize = 1
        Series3.Name = "No.3"
        Series3.Points.Add(DataPoint14)
        Series3.Points.Add(DataPoint15)
        Series3.Points.Add(DataPoint16)
        Series3.Points.Add(DataPoint17)
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series3.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[Single]
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.ToolTip1.SetToolTip(Me.Chart1, resources.GetString("Chart1.ToolTip"))
        '
        'PopupMenu_Cal
        '
        resources.ApplyResources(Me.PopupMenu_Cal, "PopupMenu_Cal")
        Me.PopupMenu_Cal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_AwCal, Me.ToolStripMenuItem_ResponseTimeCal})
        Me.PopupMenu_Cal.Name = "PopupMenu_Cal"
        Me.ToolTip1.SetToolTip(Me.PopupMenu_Cal, resources.GetString("PopupMenu_Cal.ToolTip"))
        '
        'ToolStripMenuItem_AwCal
        '
        resources.ApplyResources(Me.ToolStripMenuItem_AwCal, "ToolStripMenuItem_AwCal")
        Me.ToolStripMenuItem_AwCal.Name = "ToolStripMenuItem_AwCal"
        '
        'ToolStripMenuItem_ResponseTimeCal
        '
        resources.ApplyResources(Me.ToolStripMenuItem_ResponseTimeCal, "ToolStripMenuItem_ResponseTimeCal")
        Me.ToolStripMenuItem_ResponseTimeCal.Name = "ToolStripMenuItem_ResponseTimeCal"
        '
        'BtnCal
        '
        resources.ApplyResources(Me.BtnCal, "BtnCal")
        Me.BtnCal.Image = My.Resources.Resources.imgCal
        Me.BtnCal.Name = "BtnCal"
        Me.ToolTip1.SetToolTip(Me.BtnCal, resources.GetString("BtnCal.ToolTip"))
        Me.BtnCal.UseVisualStyleBackColor = True
        '
        'BtnDispGraphChange
        '
        resources.ApplyResources(Me.BtnDispGraphChange, "BtnDispGraphChange")
        Me.BtnDispGraphChange.Image = My.Resources.Resources.imgGraph
        Me.BtnDispGraphChange.Name = "BtnDispGraphChange"
        Me.ToolTip1.SetToolTip(Me.BtnDispGraphChange, resources.GetString("BtnDispGraphChange.ToolTip"))
        Me.BtnDispGraphChange.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        resources.ApplyResources(Me.BtnExit, "BtnExit")
        Me.BtnExit.Image = My.Resources.Resources.imgExit
        Me.BtnExit.Name = "BtnExit"
        Me.ToolTip1.SetToolTip(Me.BtnExit, resources.GetString("BtnExit.ToolTip"))
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'TmrCommTimeout
        '
        '
        'BtnAllStart
        '
        resources.ApplyResources(Me.BtnAllStart, "BtnAllStart")
        Me.BtnAllStart.Image = My.Resources.Resources.imgStart
        Me.BtnAllStart.Name = "BtnAllStart"
        Me.ToolTip1.SetToolTip(Me.BtnAllStart, resources.GetString("BtnAllStart.ToolTip"))
        Me.BtnAllStart.UseVisualStyleBackColor = True
        '
        'BtnCellManage
        '
        resources.ApplyResources(Me.BtnCellManage, "BtnCellManage")
        Me.BtnCellManage.Image = My.Resources.Resources.imgCell
        Me.BtnCellManage.Name = "BtnCellManage"
        Me.ToolTip1.SetToolTip(Me.BtnCellManage, resources.GetString("BtnCellManage.ToolTip"))
        Me.BtnCellManage.UseVisualStyleBackColor = True
        '
        'GrpMeasureCondition
        '
        resources.ApplyResources(Me.GrpMeasureCondition, "GrpMeasureCondition")
        Me.GrpMeasureCondition.Controls.Add(Me.LblSoundCondition)
        Me.GrpMeasureCondition.Controls.Add(Me.LblSoundConditionTitle)
        Me.GrpMeasureCondition.Controls.Add(Me.GrpAllStart)
        Me.GrpMeasureCondition.Controls.Add(Me.LblUseCh)
        Me.GrpMeasureCondition.Controls.Add(Me.LblStartMode)
        Me.GrpMeasureCondition.Controls.Add(Me.BtnMeasureConditionSet)
        Me.GrpMeasureCondition.Controls.Add(Me.LblUseChTitle)
        Me.GrpMeasureCondition.Controls.Add(Me.LblStartModeTitle)
        Me.GrpMeasureCondition.Name = "GrpMeasureCondition"
        Me.GrpMeasureCondition.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpMeasureCondition, resources.GetString("GrpMeasureCondition.ToolTip"))
        '
        'LblSoundCondition
        '
        resources.ApplyResources(Me.LblSoundCondition, "LblSoundCondition")
        Me.LblSoundCondition.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSoundCondition.Name = "LblSoundCondition"
        Me.ToolTip1.SetToolTip(Me.LblSoundCondition, resources.GetString("LblSoundCondition.ToolTip"))
        '
        'LblSoundConditionTitle
        '
        resources.ApplyResources(Me.LblSoundConditionTitle, "LblSoundConditionTitle")
        Me.LblSoundConditionTitle.Name = "LblSoundConditionTitle"
        Me.ToolTip1.SetToolTip(Me.LblSoundConditionTitle, resources.GetString("LblSoundConditionTitle.ToolTip"))
        '
        'GrpAllStart
        '
        resources.ApplyResources(Me.GrpAllStart, "GrpAllStart")
        Me.GrpAllStart.Controls.Add(Me.BtnAllStop)
        Me.GrpAllStart.Controls.Add(Me.BtnAllStart)
        Me.GrpAllStart.Name = "GrpAllStart"
        Me.GrpAllStart.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpAllStart, resources.GetString("GrpAllStart.ToolTip"))
        '
        'BtnAllStop
        '
        resources.ApplyResources(Me.BtnAllStop, "BtnAllStop")
        Me.BtnAllStop.Image = My.Resources.Resources.imgStop
        Me.BtnAllStop.Name = "BtnAllStop"
        Me.ToolTip1.SetToolTip(Me.BtnAllStop, resources.GetString("BtnAllStop.ToolTip"))
        Me.BtnAllStop.UseVisualStyleBackColor = True
        '
        'LblUseCh
        '
        resources.ApplyResources(Me.LblUseCh, "LblUseCh")
        Me.LblUseCh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblUseCh.Name = "LblUseCh"
        Me.ToolTip1.SetToolTip(Me.LblUseCh, resources.GetString("LblUseCh.ToolTip"))
        '
        'LblStartMode
        '
        resources.ApplyResources(Me.LblStartMode, "LblStartMode")
        Me.LblStartMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStartMode.Name = "LblStartMode"
        Me.ToolTip1.SetToolTip(Me.LblStartMode, resources.GetString("LblStartMode.ToolTip"))
        '
        'BtnMeasureConditionSet
        '
        resources.ApplyResources(Me.BtnMeasureConditionSet, "BtnMeasureConditionSet")
        Me.BtnMeasureConditionSet.Name = "BtnMeasureConditionSet"
        Me.ToolTip1.SetToolTip(Me.BtnMeasureConditionSet, resources.GetString("BtnMeasureConditionSet.ToolTip"))
        Me.BtnMeasureConditionSet.UseVisualStyleBackColor = True
        '
        'LblUseChTitle
        '
        resources.ApplyResources(Me.LblUseChTitle, "LblUseChTitle")
        Me.LblUseChTitle.Name = "LblUseChTitle"
        Me.ToolTip1.SetToolTip(Me.LblUseChTitle, resources.GetString("LblUseChTitle.ToolTip"))
        '
        'LblStartModeTitle
        '
        resources.ApplyResources(Me.LblStartModeTitle, "LblStartModeTitle")
        Me.LblStartModeTitle.Name = "LblStartModeTitle"
        Me.ToolTip1.SetToolTip(Me.LblStartModeTitle, resources.GetString("LblStartModeTitle.ToolTip"))
        '
        'TmrTick
        '
        Me.TmrTick.Interval = 500
        '
        'BtnMakerSetup
        '
        resources.ApplyResources(Me.BtnMakerSetup, "BtnMakerSetup")
        Me.BtnMakerSetup.Image = My.Resources.Resources.imgZalmerix
        Me.BtnMakerSetup.Name = "BtnMakerSetup"
        Me.ToolTip1.SetToolTip(Me.BtnMakerSetup, resources.GetString("BtnMakerSetup.ToolTip"))
        Me.BtnMakerSetup.UseVisualStyleBackColor = True
        '
        'LblHumi
        '
        resources.ApplyResources(Me.LblHumi, "LblHumi")
        Me.LblHumi.Name = "LblHumi"
        Me.ToolTip1.SetToolTip(Me.LblHumi, resources.GetString("LblHumi.ToolTip"))
        '
        'LblTemp
        '
        resources.ApplyResources(Me.LblTemp, "LblTemp")
        Me.LblTemp.Name = "LblTemp"
        Me.ToolTip1.SetToolTip(Me.LblTemp, resources.GetString("LblTemp.ToolTip"))
        '
        'GrpTemp
        '
        resources.ApplyResources(Me.GrpTemp, "GrpTemp")
        Me.GrpTemp.Controls.Add(Me.LblHumiUnit)
        Me.GrpTemp.Controls.Add(Me.LblTempUnit)
        Me.GrpTemp.Controls.Add(Me.LblHumi)
        Me.GrpTemp.Controls.Add(Me.LblTemp)
        Me.GrpTemp.Name = "GrpTemp"
        Me.GrpTemp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpTemp, resources.GetString("GrpTemp.ToolTip"))
        '
        'LblHumiUnit
        '
        resources.ApplyResources(Me.LblHumiUnit, "LblHumiUnit")
        Me.LblHumiUnit.Name = "LblHumiUnit"
        Me.ToolTip1.SetToolTip(Me.LblHumiUnit, resources.GetString("LblHumiUnit.ToolTip"))
        '
        'LblTempUnit
        '
        resources.ApplyResources(Me.LblTempUnit, "LblTempUnit")
        Me.LblTempUnit.Name = "LblTempUnit"
        Me.ToolTip1.SetToolTip(Me.LblTempUnit, resources.GetString("LblTempUnit.ToolTip"))
        '
        'BtnSoundStop
        '
        resources.ApplyResources(Me.BtnSoundStop, "BtnSoundStop")
        Me.BtnSoundStop.Name = "BtnSoundStop"
        Me.ToolTip1.SetToolTip(Me.BtnSoundStop, resources.GetString("BtnSoundStop.ToolTip"))
        Me.BtnSoundStop.UseVisualStyleBackColor = True
        '
        'PnlFileSetting
        '
        resources.ApplyResources(Me.PnlFileSetting, "PnlFileSetting")
        Me.PnlFileSetting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlFileSetting.Controls.Add(Me.GrpBulkSaveFile)
        Me.PnlFileSetting.Controls.Add(Me.BtnUserFileNameAllSet)
        Me.PnlFileSetting.Controls.Add(Me.LblUserFileNameAllTitle)
        Me.PnlFileSetting.Controls.Add(Me.TxtUserFileNameAll)
        Me.PnlFileSetting.Controls.Add(Me.ChkAddNo)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No15)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No16)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No12)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No11)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No10)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No09)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No14)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No08)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No07)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No13)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No06)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No05)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No04)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No03)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No02)
        Me.PnlFileSetting.Controls.Add(Me.CboDateTimeBeforeAfter)
        Me.PnlFileSetting.Controls.Add(Me.LblAddDateTimeTitle)
        Me.PnlFileSetting.Controls.Add(Me.ChkAddDateTime)
        Me.PnlFileSetting.Controls.Add(Me.LblFileSettingTitle)
        Me.PnlFileSetting.Controls.Add(Me.GrpFileSetting_No01)
        Me.PnlFileSetting.Name = "PnlFileSetting"
        Me.ToolTip1.SetToolTip(Me.PnlFileSetting, resources.GetString("PnlFileSetting.ToolTip"))
        '
        'GrpBulkSaveFile
        '
        resources.ApplyResources(Me.GrpBulkSaveFile, "GrpBulkSaveFile")
        Me.GrpBulkSaveFile.Controls.Add(Me.LblBulkFileExt)
        Me.GrpBulkSaveFile.Controls.Add(Me.TxtBulkSaveFileName)
        Me.GrpBulkSaveFile.Name = "GrpBulkSaveFile"
        Me.GrpBulkSaveFile.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GrpBulkSaveFile, resources.GetString("GrpBulkSaveFile.ToolTip"))
        '
        'LblBulkFileExt
        '
        resources.ApplyResources(Me.LblBulkFileExt, "LblBulkFileExt")
        Me.LblBulkFileExt.Name = "LblBulkFileExt"
        Me.ToolTip1.SetToolTip(Me.LblBulkFileExt, resources.GetString("LblBulkFileExt.ToolTip"))
        '
        'TxtBulkSaveFileName
        '
        resources.ApplyResources(Me.TxtBulkSaveFileName, "TxtBulkSaveFileName")
        Me.TxtBulkSaveFileName.Name = "TxtBulkSaveFileName"
        Me.TxtBulkSaveFileName.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.TxtBulkSaveFileName, resources.GetString("TxtBulkSaveFileName.ToolTip"))
        '
        'BtnUserFileNameAllSet
        '
        resources.ApplyResources(Me.BtnUserFileNameAllSet, "BtnUserFileNameAllSet")
        Me.BtnUserFileNameAllSet.Name = "BtnUserFileNameAllSet"
        Me.ToolTip1.SetToolTip(Me.BtnUserFileNameAllSet, resources.GetString("BtnUserFileNameAllSet.ToolTip"))
        Me.BtnUserFileNameAllSet.UseVisualStyleBackColor = True
        '
        'LblUserFileNameAllTitle
        '
        resources.ApplyResources(Me.LblUserFileNameAllTitle, "LblUserFileNameAllTitle")
        Me.LblUserFileNameAllTitle.Name = "LblUserFileNameAllTitle"
        Me.ToolTip1.SetToolTip(Me.LblUserFileNameAllTitle, resources.GetString("LblUserFileNameAllTitle.ToolTip"))
        '
        'TxtUserFileNameAll
        '
        resources.ApplyResources(Me.TxtUserFileNameAll, "TxtUserFileNameAll")
        Me.TxtUserFileNameAll.Name = "TxtUserFileNameAll"
        Me.TxtUserFileNameAll.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileNameAll, resources.GetString("TxtUserFileNameAll.ToolTip"))
        '
        'ChkAddNo
        '
        resources.ApplyResources(Me.ChkAddNo, "ChkAddNo")
        Me.ChkAddNo.Name = "ChkAddNo"
        Me.ToolTip1.SetToolTip(Me.ChkAddNo, resources.GetString("ChkAddNo.ToolTip"))
        Me.ChkAddNo.UseVisualStyleBackColor = True
        '
        'GrpFileSetting_No15
        '
        resources.ApplyResources(Me.GrpFileSetting_No15, "GrpFileSetting_No15")
        Me.GrpFileSetting_No15.Controls.Add(Me.ChkBulkSave_No15)
        Me.GrpFileSetting_No15.Controls.Add(Me.LblFileNameSampleTitle_No15)
        Me.GrpFileSetting_No15.Controls.Add(Me.LblFileNameSample_No15)
        Me.GrpFileSetting_No15.Controls.Add(Me.ChkAddUserText_No15)
        Me.GrpFileSetting_No15.Controls.Add(Me.TxtUserFileName_No15)
        Me.GrpFileSetting_No15.Name = "GrpFileSetting_No15"
        Me.GrpFileSetting_No15.TabStop = False
        Me.GrpFileSetting_No15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No15, resources.GetString("GrpFileSetting_No15.ToolTip"))
        '
        'ChkBulkSave_No15
        '
        resources.ApplyResources(Me.ChkBulkSave_No15, "ChkBulkSave_No15")
        Me.ChkBulkSave_No15.Name = "ChkBulkSave_No15"
        Me.ChkBulkSave_No15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No15, resources.GetString("ChkBulkSave_No15.ToolTip"))
        Me.ChkBulkSave_No15.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No15
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No15, "LblFileNameSampleTitle_No15")
        Me.LblFileNameSampleTitle_No15.Name = "LblFileNameSampleTitle_No15"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No15, resources.GetString("LblFileNameSampleTitle_No15.ToolTip"))
        '
        'LblFileNameSample_No15
        '
        resources.ApplyResources(Me.LblFileNameSample_No15, "LblFileNameSample_No15")
        Me.LblFileNameSample_No15.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No15.Name = "LblFileNameSample_No15"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No15, resources.GetString("LblFileNameSample_No15.ToolTip"))
        '
        'ChkAddUserText_No15
        '
        resources.ApplyResources(Me.ChkAddUserText_No15, "ChkAddUserText_No15")
        Me.ChkAddUserText_No15.Name = "ChkAddUserText_No15"
        Me.ChkAddUserText_No15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No15, resources.GetString("ChkAddUserText_No15.ToolTip"))
        Me.ChkAddUserText_No15.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No15
        '
        resources.ApplyResources(Me.TxtUserFileName_No15, "TxtUserFileName_No15")
        Me.TxtUserFileName_No15.Name = "TxtUserFileName_No15"
        Me.TxtUserFileName_No15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No15, resources.GetString("TxtUserFileName_No15.ToolTip"))
        '
        'GrpFileSetting_No16
        '
        resources.ApplyResources(Me.GrpFileSetting_No16, "GrpFileSetting_No16")
        Me.GrpFileSetting_No16.Controls.Add(Me.ChkBulkSave_No16)
        Me.GrpFileSetting_No16.Controls.Add(Me.LblFileNameSampleTitle_No16)
        Me.GrpFileSetting_No16.Controls.Add(Me.LblFileNameSample_No16)
        Me.GrpFileSetting_No16.Controls.Add(Me.ChkAddUserText_No16)
        Me.GrpFileSetting_No16.Controls.Add(Me.TxtUserFileName_No16)
        Me.GrpFileSetting_No16.Name = "GrpFileSetting_No16"
        Me.GrpFileSetting_No16.TabStop = False
        Me.GrpFileSetting_No16.Tag = "16"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No16, resources.GetString("GrpFileSetting_No16.ToolTip"))
        '
        'ChkBulkSave_No16
        '
        resources.ApplyResources(Me.ChkBulkSave_No16, "ChkBulkSave_No16")
        Me.ChkBulkSave_No16.Name = "ChkBulkSave_No16"
        Me.ChkBulkSave_No16.Tag = "16"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No16, resources.GetString("ChkBulkSave_No16.ToolTip"))
        Me.ChkBulkSave_No16.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No16
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No16, "LblFileNameSampleTitle_No16")
        Me.LblFileNameSampleTitle_No16.Name = "LblFileNameSampleTitle_No16"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No16, resources.GetString("LblFileNameSampleTitle_No16.ToolTip"))
        '
        'LblFileNameSample_No16
        '
        resources.ApplyResources(Me.LblFileNameSample_No16, "LblFileNameSample_No16")
        Me.LblFileNameSample_No16.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No16.Name = "LblFileNameSample_No16"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No16, resources.GetString("LblFileNameSample_No16.ToolTip"))
        '
        'ChkAddUserText_No16
        '
        resources.ApplyResources(Me.ChkAddUserText_No16, "ChkAddUserText_No16")
        Me.ChkAddUserText_No16.Name = "ChkAddUserText_No16"
        Me.ChkAddUserText_No16.Tag = "16"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No16, resources.GetString("ChkAddUserText_No16.ToolTip"))
        Me.ChkAddUserText_No16.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No16
        '
        resources.ApplyResources(Me.TxtUserFileName_No16, "TxtUserFileName_No16")
        Me.TxtUserFileName_No16.Name = "TxtUserFileName_No16"
        Me.TxtUserFileName_No16.Tag = "16"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No16, resources.GetString("TxtUserFileName_No16.ToolTip"))
        '
        'GrpFileSetting_No12
        '
        resources.ApplyResources(Me.GrpFileSetting_No12, "GrpFileSetting_No12")
        Me.GrpFileSetting_No12.Controls.Add(Me.ChkBulkSave_No12)
        Me.GrpFileSetting_No12.Controls.Add(Me.LblFileNameSampleTitle_No12)
        Me.GrpFileSetting_No12.Controls.Add(Me.LblFileNameSample_No12)
        Me.GrpFileSetting_No12.Controls.Add(Me.ChkAddUserText_No12)
        Me.GrpFileSetting_No12.Controls.Add(Me.TxtUserFileName_No12)
        Me.GrpFileSetting_No12.Name = "GrpFileSetting_No12"
        Me.GrpFileSetting_No12.TabStop = False
        Me.GrpFileSetting_No12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No12, resources.GetString("GrpFileSetting_No12.ToolTip"))
        '
        'ChkBulkSave_No12
        '
        resources.ApplyResources(Me.ChkBulkSave_No12, "ChkBulkSave_No12")
        Me.ChkBulkSave_No12.Name = "ChkBulkSave_No12"
        Me.ChkBulkSave_No12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No12, resources.GetString("ChkBulkSave_No12.ToolTip"))
        Me.ChkBulkSave_No12.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No12
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No12, "LblFileNameSampleTitle_No12")
        Me.LblFileNameSampleTitle_No12.Name = "LblFileNameSampleTitle_No12"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No12, resources.GetString("LblFileNameSampleTitle_No12.ToolTip"))
        '
        'LblFileNameSample_No12
        '
        resources.ApplyResources(Me.LblFileNameSample_No12, "LblFileNameSample_No12")
        Me.LblFileNameSample_No12.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No12.Name = "LblFileNameSample_No12"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No12, resources.GetString("LblFileNameSample_No12.ToolTip"))
        '
        'ChkAddUserText_No12
        '
        resources.ApplyResources(Me.ChkAddUserText_No12, "ChkAddUserText_No12")
        Me.ChkAddUserText_No12.Name = "ChkAddUserText_No12"
        Me.ChkAddUserText_No12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No12, resources.GetString("ChkAddUserText_No12.ToolTip"))
        Me.ChkAddUserText_No12.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No12
        '
        resources.ApplyResources(Me.TxtUserFileName_No12, "TxtUserFileName_No12")
        Me.TxtUserFileName_No12.Name = "TxtUserFileName_No12"
        Me.TxtUserFileName_No12.Tag = "12"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No12, resources.GetString("TxtUserFileName_No12.ToolTip"))
        '
        'GrpFileSetting_No11
        '
        resources.ApplyResources(Me.GrpFileSetting_No11, "GrpFileSetting_No11")
        Me.GrpFileSetting_No11.Controls.Add(Me.ChkBulkSave_No11)
        Me.GrpFileSetting_No11.Controls.Add(Me.LblFileNameSampleTitle_No11)
        Me.GrpFileSetting_No11.Controls.Add(Me.LblFileNameSample_No11)
        Me.GrpFileSetting_No11.Controls.Add(Me.ChkAddUserText_No11)
        Me.GrpFileSetting_No11.Controls.Add(Me.TxtUserFileName_No11)
        Me.GrpFileSetting_No11.Name = "GrpFileSetting_No11"
        Me.GrpFileSetting_No11.TabStop = False
        Me.GrpFileSetting_No11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No11, resources.GetString("GrpFileSetting_No11.ToolTip"))
        '
        'ChkBulkSave_No11
        '
        resources.ApplyResources(Me.ChkBulkSave_No11, "ChkBulkSave_No11")
        Me.ChkBulkSave_No11.Name = "ChkBulkSave_No11"
        Me.ChkBulkSave_No11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No11, resources.GetString("ChkBulkSave_No11.ToolTip"))
        Me.ChkBulkSave_No11.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No11
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No11, "LblFileNameSampleTitle_No11")
        Me.LblFileNameSampleTitle_No11.Name = "LblFileNameSampleTitle_No11"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No11, resources.GetString("LblFileNameSampleTitle_No11.ToolTip"))
        '
        'LblFileNameSample_No11
        '
        resources.ApplyResources(Me.LblFileNameSample_No11, "LblFileNameSample_No11")
        Me.LblFileNameSample_No11.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No11.Name = "LblFileNameSample_No11"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No11, resources.GetString("LblFileNameSample_No11.ToolTip"))
        '
        'ChkAddUserText_No11
        '
        resources.ApplyResources(Me.ChkAddUserText_No11, "ChkAddUserText_No11")
        Me.ChkAddUserText_No11.Name = "ChkAddUserText_No11"
        Me.ChkAddUserText_No11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No11, resources.GetString("ChkAddUserText_No11.ToolTip"))
        Me.ChkAddUserText_No11.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No11
        '
        resources.ApplyResources(Me.TxtUserFileName_No11, "TxtUserFileName_No11")
        Me.TxtUserFileName_No11.Name = "TxtUserFileName_No11"
        Me.TxtUserFileName_No11.Tag = "11"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No11, resources.GetString("TxtUserFileName_No11.ToolTip"))
        '
        'GrpFileSetting_No10
        '
        resources.ApplyResources(Me.GrpFileSetting_No10, "GrpFileSetting_No10")
        Me.GrpFileSetting_No10.Controls.Add(Me.ChkBulkSave_No10)
        Me.GrpFileSetting_No10.Controls.Add(Me.LblFileNameSampleTitle_No10)
        Me.GrpFileSetting_No10.Controls.Add(Me.LblFileNameSample_No10)
        Me.GrpFileSetting_No10.Controls.Add(Me.ChkAddUserText_No10)
        Me.GrpFileSetting_No10.Controls.Add(Me.TxtUserFileName_No10)
        Me.GrpFileSetting_No10.Name = "GrpFileSetting_No10"
        Me.GrpFileSetting_No10.TabStop = False
        Me.GrpFileSetting_No10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No10, resources.GetString("GrpFileSetting_No10.ToolTip"))
        '
        'ChkBulkSave_No10
        '
        resources.ApplyResources(Me.ChkBulkSave_No10, "ChkBulkSave_No10")
        Me.ChkBulkSave_No10.Name = "ChkBulkSave_No10"
        Me.ChkBulkSave_No10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No10, resources.GetString("ChkBulkSave_No10.ToolTip"))
        Me.ChkBulkSave_No10.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No10
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No10, "LblFileNameSampleTitle_No10")
        Me.LblFileNameSampleTitle_No10.Name = "LblFileNameSampleTitle_No10"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No10, resources.GetString("LblFileNameSampleTitle_No10.ToolTip"))
        '
        'LblFileNameSample_No10
        '
        resources.ApplyResources(Me.LblFileNameSample_No10, "LblFileNameSample_No10")
        Me.LblFileNameSample_No10.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No10.Name = "LblFileNameSample_No10"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No10, resources.GetString("LblFileNameSample_No10.ToolTip"))
        '
        'ChkAddUserText_No10
        '
        resources.ApplyResources(Me.ChkAddUserText_No10, "ChkAddUserText_No10")
        Me.ChkAddUserText_No10.Name = "ChkAddUserText_No10"
        Me.ChkAddUserText_No10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No10, resources.GetString("ChkAddUserText_No10.ToolTip"))
        Me.ChkAddUserText_No10.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No10
        '
        resources.ApplyResources(Me.TxtUserFileName_No10, "TxtUserFileName_No10")
        Me.TxtUserFileName_No10.Name = "TxtUserFileName_No10"
        Me.TxtUserFileName_No10.Tag = "10"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No10, resources.GetString("TxtUserFileName_No10.ToolTip"))
        '
        'GrpFileSetting_No09
        '
        resources.ApplyResources(Me.GrpFileSetting_No09, "GrpFileSetting_No09")
        Me.GrpFileSetting_No09.Controls.Add(Me.ChkBulkSave_No09)
        Me.GrpFileSetting_No09.Controls.Add(Me.LblFileNameSampleTitle_No09)
        Me.GrpFileSetting_No09.Controls.Add(Me.LblFileNameSample_No09)
        Me.GrpFileSetting_No09.Controls.Add(Me.ChkAddUserText_No09)
        Me.GrpFileSetting_No09.Controls.Add(Me.TxtUserFileName_No09)
        Me.GrpFileSetting_No09.Name = "GrpFileSetting_No09"
        Me.GrpFileSetting_No09.TabStop = False
        Me.GrpFileSetting_No09.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No09, resources.GetString("GrpFileSetting_No09.ToolTip"))
        '
        'ChkBulkSave_No09
        '
        resources.ApplyResources(Me.ChkBulkSave_No09, "ChkBulkSave_No09")
        Me.ChkBulkSave_No09.Name = "ChkBulkSave_No09"
        Me.ChkBulkSave_No09.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No09, resources.GetString("ChkBulkSave_No09.ToolTip"))
        Me.ChkBulkSave_No09.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No09
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No09, "LblFileNameSampleTitle_No09")
        Me.LblFileNameSampleTitle_No09.Name = "LblFileNameSampleTitle_No09"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No09, resources.GetString("LblFileNameSampleTitle_No09.ToolTip"))
        '
        'LblFileNameSample_No09
        '
        resources.ApplyResources(Me.LblFileNameSample_No09, "LblFileNameSample_No09")
        Me.LblFileNameSample_No09.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No09.Name = "LblFileNameSample_No09"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No09, resources.GetString("LblFileNameSample_No09.ToolTip"))
        '
        'ChkAddUserText_No09
        '
        resources.ApplyResources(Me.ChkAddUserText_No09, "ChkAddUserText_No09")
        Me.ChkAddUserText_No09.Name = "ChkAddUserText_No09"
        Me.ChkAddUserText_No09.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No09, resources.GetString("ChkAddUserText_No09.ToolTip"))
        Me.ChkAddUserText_No09.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No09
        '
        resources.ApplyResources(Me.TxtUserFileName_No09, "TxtUserFileName_No09")
        Me.TxtUserFileName_No09.Name = "TxtUserFileName_No09"
        Me.TxtUserFileName_No09.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No09, resources.GetString("TxtUserFileName_No09.ToolTip"))
        '
        'GrpFileSetting_No14
        '
        resources.ApplyResources(Me.GrpFileSetting_No14, "GrpFileSetting_No14")
        Me.GrpFileSetting_No14.Controls.Add(Me.ChkBulkSave_No14)
        Me.GrpFileSetting_No14.Controls.Add(Me.LblFileNameSampleTitle_No14)
        Me.GrpFileSetting_No14.Controls.Add(Me.LblFileNameSample_No14)
        Me.GrpFileSetting_No14.Controls.Add(Me.ChkAddUserText_No14)
        Me.GrpFileSetting_No14.Controls.Add(Me.TxtUserFileName_No14)
        Me.GrpFileSetting_No14.Name = "GrpFileSetting_No14"
        Me.GrpFileSetting_No14.TabStop = False
        Me.GrpFileSetting_No14.Tag = "14"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No14, resources.GetString("GrpFileSetting_No14.ToolTip"))
        '
        'ChkBulkSave_No14
        '
        resources.ApplyResources(Me.ChkBulkSave_No14, "ChkBulkSave_No14")
        Me.ChkBulkSave_No14.Name = "ChkBulkSave_No14"
        Me.ChkBulkSave_No14.Tag = "14"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No14, resources.GetString("ChkBulkSave_No14.ToolTip"))
        Me.ChkBulkSave_No14.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No14
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No14, "LblFileNameSampleTitle_No14")
        Me.LblFileNameSampleTitle_No14.Name = "LblFileNameSampleTitle_No14"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No14, resources.GetString("LblFileNameSampleTitle_No14.ToolTip"))
        '
        'LblFileNameSample_No14
        '
        resources.ApplyResources(Me.LblFileNameSample_No14, "LblFileNameSample_No14")
        Me.LblFileNameSample_No14.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No14.Name = "LblFileNameSample_No14"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No14, resources.GetString("LblFileNameSample_No14.ToolTip"))
        '
        'ChkAddUserText_No14
        '
        resources.ApplyResources(Me.ChkAddUserText_No14, "ChkAddUserText_No14")
        Me.ChkAddUserText_No14.Name = "ChkAddUserText_No14"
        Me.ChkAddUserText_No14.Tag = "14"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No14, resources.GetString("ChkAddUserText_No14.ToolTip"))
        Me.ChkAddUserText_No14.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No14
        '
        resources.ApplyResources(Me.TxtUserFileName_No14, "TxtUserFileName_No14")
        Me.TxtUserFileName_No14.Name = "TxtUserFileName_No14"
        Me.TxtUserFileName_No14.Tag = "14"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No14, resources.GetString("TxtUserFileName_No14.ToolTip"))
        '
        'GrpFileSetting_No08
        '
        resources.ApplyResources(Me.GrpFileSetting_No08, "GrpFileSetting_No08")
        Me.GrpFileSetting_No08.Controls.Add(Me.ChkBulkSave_No08)
        Me.GrpFileSetting_No08.Controls.Add(Me.LblFileNameSampleTitle_No08)
        Me.GrpFileSetting_No08.Controls.Add(Me.LblFileNameSample_No08)
        Me.GrpFileSetting_No08.Controls.Add(Me.ChkAddUserText_No08)
        Me.GrpFileSetting_No08.Controls.Add(Me.TxtUserFileName_No08)
        Me.GrpFileSetting_No08.Name = "GrpFileSetting_No08"
        Me.GrpFileSetting_No08.TabStop = False
        Me.GrpFileSetting_No08.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No08, resources.GetString("GrpFileSetting_No08.ToolTip"))
        '
        'ChkBulkSave_No08
        '
        resources.ApplyResources(Me.ChkBulkSave_No08, "ChkBulkSave_No08")
        Me.ChkBulkSave_No08.Name = "ChkBulkSave_No08"
        Me.ChkBulkSave_No08.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No08, resources.GetString("ChkBulkSave_No08.ToolTip"))
        Me.ChkBulkSave_No08.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No08
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No08, "LblFileNameSampleTitle_No08")
        Me.LblFileNameSampleTitle_No08.Name = "LblFileNameSampleTitle_No08"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No08, resources.GetString("LblFileNameSampleTitle_No08.ToolTip"))
        '
        'LblFileNameSample_No08
        '
        resources.ApplyResources(Me.LblFileNameSample_No08, "LblFileNameSample_No08")
        Me.LblFileNameSample_No08.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No08.Name = "LblFileNameSample_No08"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No08, resources.GetString("LblFileNameSample_No08.ToolTip"))
        '
        'ChkAddUserText_No08
        '
        resources.ApplyResources(Me.ChkAddUserText_No08, "ChkAddUserText_No08")
        Me.ChkAddUserText_No08.Name = "ChkAddUserText_No08"
        Me.ChkAddUserText_No08.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No08, resources.GetString("ChkAddUserText_No08.ToolTip"))
        Me.ChkAddUserText_No08.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No08
        '
        resources.ApplyResources(Me.TxtUserFileName_No08, "TxtUserFileName_No08")
        Me.TxtUserFileName_No08.Name = "TxtUserFileName_No08"
        Me.TxtUserFileName_No08.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No08, resources.GetString("TxtUserFileName_No08.ToolTip"))
        '
        'GrpFileSetting_No07
        '
        resources.ApplyResources(Me.GrpFileSetting_No07, "GrpFileSetting_No07")
        Me.GrpFileSetting_No07.Controls.Add(Me.ChkBulkSave_No07)
        Me.GrpFileSetting_No07.Controls.Add(Me.LblFileNameSampleTitle_No07)
        Me.GrpFileSetting_No07.Controls.Add(Me.LblFileNameSample_No07)
        Me.GrpFileSetting_No07.Controls.Add(Me.ChkAddUserText_No07)
        Me.GrpFileSetting_No07.Controls.Add(Me.TxtUserFileName_No07)
        Me.GrpFileSetting_No07.Name = "GrpFileSetting_No07"
        Me.GrpFileSetting_No07.TabStop = False
        Me.GrpFileSetting_No07.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No07, resources.GetString("GrpFileSetting_No07.ToolTip"))
        '
        'ChkBulkSave_No07
        '
        resources.ApplyResources(Me.ChkBulkSave_No07, "ChkBulkSave_No07")
        Me.ChkBulkSave_No07.Name = "ChkBulkSave_No07"
        Me.ChkBulkSave_No07.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No07, resources.GetString("ChkBulkSave_No07.ToolTip"))
        Me.ChkBulkSave_No07.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No07
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No07, "LblFileNameSampleTitle_No07")
        Me.LblFileNameSampleTitle_No07.Name = "LblFileNameSampleTitle_No07"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No07, resources.GetString("LblFileNameSampleTitle_No07.ToolTip"))
        '
        'LblFileNameSample_No07
        '
        resources.ApplyResources(Me.LblFileNameSample_No07, "LblFileNameSample_No07")
        Me.LblFileNameSample_No07.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No07.Name = "LblFileNameSample_No07"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No07, resources.GetString("LblFileNameSample_No07.ToolTip"))
        '
        'ChkAddUserText_No07
        '
        resources.ApplyResources(Me.ChkAddUserText_No07, "ChkAddUserText_No07")
        Me.ChkAddUserText_No07.Name = "ChkAddUserText_No07"
        Me.ChkAddUserText_No07.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No07, resources.GetString("ChkAddUserText_No07.ToolTip"))
        Me.ChkAddUserText_No07.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No07
        '
        resources.ApplyResources(Me.TxtUserFileName_No07, "TxtUserFileName_No07")
        Me.TxtUserFileName_No07.Name = "TxtUserFileName_No07"
        Me.TxtUserFileName_No07.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No07, resources.GetString("TxtUserFileName_No07.ToolTip"))
        '
        'GrpFileSetting_No13
        '
        resources.ApplyResources(Me.GrpFileSetting_No13, "GrpFileSetting_No13")
        Me.GrpFileSetting_No13.Controls.Add(Me.ChkBulkSave_No13)
        Me.GrpFileSetting_No13.Controls.Add(Me.LblFileNameSampleTitle_No13)
        Me.GrpFileSetting_No13.Controls.Add(Me.LblFileNameSample_No13)
        Me.GrpFileSetting_No13.Controls.Add(Me.ChkAddUserText_No13)
        Me.GrpFileSetting_No13.Controls.Add(Me.TxtUserFileName_No13)
        Me.GrpFileSetting_No13.Name = "GrpFileSetting_No13"
        Me.GrpFileSetting_No13.TabStop = False
        Me.GrpFileSetting_No13.Tag = "13"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No13, resources.GetString("GrpFileSetting_No13.ToolTip"))
        '
        'ChkBulkSave_No13
        '
        resources.ApplyResources(Me.ChkBulkSave_No13, "ChkBulkSave_No13")
        Me.ChkBulkSave_No13.Name = "ChkBulkSave_No13"
        Me.ChkBulkSave_No13.Tag = "13"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No13, resources.GetString("ChkBulkSave_No13.ToolTip"))
        Me.ChkBulkSave_No13.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No13
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No13, "LblFileNameSampleTitle_No13")
        Me.LblFileNameSampleTitle_No13.Name = "LblFileNameSampleTitle_No13"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No13, resources.GetString("LblFileNameSampleTitle_No13.ToolTip"))
        '
        'LblFileNameSample_No13
        '
        resources.ApplyResources(Me.LblFileNameSample_No13, "LblFileNameSample_No13")
        Me.LblFileNameSample_No13.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No13.Name = "LblFileNameSample_No13"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No13, resources.GetString("LblFileNameSample_No13.ToolTip"))
        '
        'ChkAddUserText_No13
        '
        resources.ApplyResources(Me.ChkAddUserText_No13, "ChkAddUserText_No13")
        Me.ChkAddUserText_No13.Name = "ChkAddUserText_No13"
        Me.ChkAddUserText_No13.Tag = "13"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No13, resources.GetString("ChkAddUserText_No13.ToolTip"))
        Me.ChkAddUserText_No13.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No13
        '
        resources.ApplyResources(Me.TxtUserFileName_No13, "TxtUserFileName_No13")
        Me.TxtUserFileName_No13.Name = "TxtUserFileName_No13"
        Me.TxtUserFileName_No13.Tag = "13"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No13, resources.GetString("TxtUserFileName_No13.ToolTip"))
        '
        'GrpFileSetting_No06
        '
        resources.ApplyResources(Me.GrpFileSetting_No06, "GrpFileSetting_No06")
        Me.GrpFileSetting_No06.Controls.Add(Me.ChkBulkSave_No06)
        Me.GrpFileSetting_No06.Controls.Add(Me.LblFileNameSampleTitle_No06)
        Me.GrpFileSetting_No06.Controls.Add(Me.LblFileNameSample_No06)
        Me.GrpFileSetting_No06.Controls.Add(Me.ChkAddUserText_No06)
        Me.GrpFileSetting_No06.Controls.Add(Me.TxtUserFileName_No06)
        Me.GrpFileSetting_No06.Name = "GrpFileSetting_No06"
        Me.GrpFileSetting_No06.TabStop = False
        Me.GrpFileSetting_No06.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No06, resources.GetString("GrpFileSetting_No06.ToolTip"))
        '
        'ChkBulkSave_No06
        '
        resources.ApplyResources(Me.ChkBulkSave_No06, "ChkBulkSave_No06")
        Me.ChkBulkSave_No06.Name = "ChkBulkSave_No06"
        Me.ChkBulkSave_No06.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No06, resources.GetString("ChkBulkSave_No06.ToolTip"))
        Me.ChkBulkSave_No06.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No06
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No06, "LblFileNameSampleTitle_No06")
        Me.LblFileNameSampleTitle_No06.Name = "LblFileNameSampleTitle_No06"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No06, resources.GetString("LblFileNameSampleTitle_No06.ToolTip"))
        '
        'LblFileNameSample_No06
        '
        resources.ApplyResources(Me.LblFileNameSample_No06, "LblFileNameSample_No06")
        Me.LblFileNameSample_No06.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No06.Name = "LblFileNameSample_No06"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No06, resources.GetString("LblFileNameSample_No06.ToolTip"))
        '
        'ChkAddUserText_No06
        '
        resources.ApplyResources(Me.ChkAddUserText_No06, "ChkAddUserText_No06")
        Me.ChkAddUserText_No06.Name = "ChkAddUserText_No06"
        Me.ChkAddUserText_No06.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No06, resources.GetString("ChkAddUserText_No06.ToolTip"))
        Me.ChkAddUserText_No06.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No06
        '
        resources.ApplyResources(Me.TxtUserFileName_No06, "TxtUserFileName_No06")
        Me.TxtUserFileName_No06.Name = "TxtUserFileName_No06"
        Me.TxtUserFileName_No06.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No06, resources.GetString("TxtUserFileName_No06.ToolTip"))
        '
        'GrpFileSetting_No05
        '
        resources.ApplyResources(Me.GrpFileSetting_No05, "GrpFileSetting_No05")
        Me.GrpFileSetting_No05.Controls.Add(Me.ChkBulkSave_No05)
        Me.GrpFileSetting_No05.Controls.Add(Me.LblFileNameSampleTitle_No05)
        Me.GrpFileSetting_No05.Controls.Add(Me.LblFileNameSample_No05)
        Me.GrpFileSetting_No05.Controls.Add(Me.ChkAddUserText_No05)
        Me.GrpFileSetting_No05.Controls.Add(Me.TxtUserFileName_No05)
        Me.GrpFileSetting_No05.Name = "GrpFileSetting_No05"
        Me.GrpFileSetting_No05.TabStop = False
        Me.GrpFileSetting_No05.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No05, resources.GetString("GrpFileSetting_No05.ToolTip"))
        '
        'ChkBulkSave_No05
        '
        resources.ApplyResources(Me.ChkBulkSave_No05, "ChkBulkSave_No05")
        Me.ChkBulkSave_No05.Name = "ChkBulkSave_No05"
        Me.ChkBulkSave_No05.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No05, resources.GetString("ChkBulkSave_No05.ToolTip"))
        Me.ChkBulkSave_No05.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No05
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No05, "LblFileNameSampleTitle_No05")
        Me.LblFileNameSampleTitle_No05.Name = "LblFileNameSampleTitle_No05"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No05, resources.GetString("LblFileNameSampleTitle_No05.ToolTip"))
        '
        'LblFileNameSample_No05
        '
        resources.ApplyResources(Me.LblFileNameSample_No05, "LblFileNameSample_No05")
        Me.LblFileNameSample_No05.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No05.Name = "LblFileNameSample_No05"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No05, resources.GetString("LblFileNameSample_No05.ToolTip"))
        '
        'ChkAddUserText_No05
        '
        resources.ApplyResources(Me.ChkAddUserText_No05, "ChkAddUserText_No05")
        Me.ChkAddUserText_No05.Name = "ChkAddUserText_No05"
        Me.ChkAddUserText_No05.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No05, resources.GetString("ChkAddUserText_No05.ToolTip"))
        Me.ChkAddUserText_No05.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No05
        '
        resources.ApplyResources(Me.TxtUserFileName_No05, "TxtUserFileName_No05")
        Me.TxtUserFileName_No05.Name = "TxtUserFileName_No05"
        Me.TxtUserFileName_No05.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No05, resources.GetString("TxtUserFileName_No05.ToolTip"))
        '
        'GrpFileSetting_No04
        '
        resources.ApplyResources(Me.GrpFileSetting_No04, "GrpFileSetting_No04")
        Me.GrpFileSetting_No04.Controls.Add(Me.ChkBulkSave_No04)
        Me.GrpFileSetting_No04.Controls.Add(Me.LblFileNameSampleTitle_No04)
        Me.GrpFileSetting_No04.Controls.Add(Me.LblFileNameSample_No04)
        Me.GrpFileSetting_No04.Controls.Add(Me.ChkAddUserText_No04)
        Me.GrpFileSetting_No04.Controls.Add(Me.TxtUserFileName_No04)
        Me.GrpFileSetting_No04.Name = "GrpFileSetting_No04"
        Me.GrpFileSetting_No04.TabStop = False
        Me.GrpFileSetting_No04.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No04, resources.GetString("GrpFileSetting_No04.ToolTip"))
        '
        'ChkBulkSave_No04
        '
        resources.ApplyResources(Me.ChkBulkSave_No04, "ChkBulkSave_No04")
        Me.ChkBulkSave_No04.Name = "ChkBulkSave_No04"
        Me.ChkBulkSave_No04.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No04, resources.GetString("ChkBulkSave_No04.ToolTip"))
        Me.ChkBulkSave_No04.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No04
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No04, "LblFileNameSampleTitle_No04")
        Me.LblFileNameSampleTitle_No04.Name = "LblFileNameSampleTitle_No04"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No04, resources.GetString("LblFileNameSampleTitle_No04.ToolTip"))
        '
        'LblFileNameSample_No04
        '
        resources.ApplyResources(Me.LblFileNameSample_No04, "LblFileNameSample_No04")
        Me.LblFileNameSample_No04.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No04.Name = "LblFileNameSample_No04"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No04, resources.GetString("LblFileNameSample_No04.ToolTip"))
        '
        'ChkAddUserText_No04
        '
        resources.ApplyResources(Me.ChkAddUserText_No04, "ChkAddUserText_No04")
        Me.ChkAddUserText_No04.Name = "ChkAddUserText_No04"
        Me.ChkAddUserText_No04.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No04, resources.GetString("ChkAddUserText_No04.ToolTip"))
        Me.ChkAddUserText_No04.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No04
        '
        resources.ApplyResources(Me.TxtUserFileName_No04, "TxtUserFileName_No04")
        Me.TxtUserFileName_No04.Name = "TxtUserFileName_No04"
        Me.TxtUserFileName_No04.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No04, resources.GetString("TxtUserFileName_No04.ToolTip"))
        '
        'GrpFileSetting_No03
        '
        resources.ApplyResources(Me.GrpFileSetting_No03, "GrpFileSetting_No03")
        Me.GrpFileSetting_No03.Controls.Add(Me.ChkBulkSave_No03)
        Me.GrpFileSetting_No03.Controls.Add(Me.LblFileNameSampleTitle_No03)
        Me.GrpFileSetting_No03.Controls.Add(Me.LblFileNameSample_No03)
        Me.GrpFileSetting_No03.Controls.Add(Me.ChkAddUserText_No03)
        Me.GrpFileSetting_No03.Controls.Add(Me.TxtUserFileName_No03)
        Me.GrpFileSetting_No03.Name = "GrpFileSetting_No03"
        Me.GrpFileSetting_No03.TabStop = False
        Me.GrpFileSetting_No03.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No03, resources.GetString("GrpFileSetting_No03.ToolTip"))
        '
        'ChkBulkSave_No03
        '
        resources.ApplyResources(Me.ChkBulkSave_No03, "ChkBulkSave_No03")
        Me.ChkBulkSave_No03.Name = "ChkBulkSave_No03"
        Me.ChkBulkSave_No03.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No03, resources.GetString("ChkBulkSave_No03.ToolTip"))
        Me.ChkBulkSave_No03.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No03
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No03, "LblFileNameSampleTitle_No03")
        Me.LblFileNameSampleTitle_No03.Name = "LblFileNameSampleTitle_No03"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No03, resources.GetString("LblFileNameSampleTitle_No03.ToolTip"))
        '
        'LblFileNameSample_No03
        '
        resources.ApplyResources(Me.LblFileNameSample_No03, "LblFileNameSample_No03")
        Me.LblFileNameSample_No03.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No03.Name = "LblFileNameSample_No03"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No03, resources.GetString("LblFileNameSample_No03.ToolTip"))
        '
        'ChkAddUserText_No03
        '
        resources.ApplyResources(Me.ChkAddUserText_No03, "ChkAddUserText_No03")
        Me.ChkAddUserText_No03.Name = "ChkAddUserText_No03"
        Me.ChkAddUserText_No03.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No03, resources.GetString("ChkAddUserText_No03.ToolTip"))
        Me.ChkAddUserText_No03.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No03
        '
        resources.ApplyResources(Me.TxtUserFileName_No03, "TxtUserFileName_No03")
        Me.TxtUserFileName_No03.Name = "TxtUserFileName_No03"
        Me.TxtUserFileName_No03.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No03, resources.GetString("TxtUserFileName_No03.ToolTip"))
        '
        'GrpFileSetting_No02
        '
        resources.ApplyResources(Me.GrpFileSetting_No02, "GrpFileSetting_No02")
        Me.GrpFileSetting_No02.Controls.Add(Me.ChkBulkSave_No02)
        Me.GrpFileSetting_No02.Controls.Add(Me.LblFileNameSampleTitle_No02)
        Me.GrpFileSetting_No02.Controls.Add(Me.LblFileNameSample_No02)
        Me.GrpFileSetting_No02.Controls.Add(Me.ChkAddUserText_No02)
        Me.GrpFileSetting_No02.Controls.Add(Me.TxtUserFileName_No02)
        Me.GrpFileSetting_No02.Name = "GrpFileSetting_No02"
        Me.GrpFileSetting_No02.TabStop = False
        Me.GrpFileSetting_No02.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No02, resources.GetString("GrpFileSetting_No02.ToolTip"))
        '
        'ChkBulkSave_No02
        '
        resources.ApplyResources(Me.ChkBulkSave_No02, "ChkBulkSave_No02")
        Me.ChkBulkSave_No02.Name = "ChkBulkSave_No02"
        Me.ChkBulkSave_No02.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No02, resources.GetString("ChkBulkSave_No02.ToolTip"))
        Me.ChkBulkSave_No02.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No02
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No02, "LblFileNameSampleTitle_No02")
        Me.LblFileNameSampleTitle_No02.Name = "LblFileNameSampleTitle_No02"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No02, resources.GetString("LblFileNameSampleTitle_No02.ToolTip"))
        '
        'LblFileNameSample_No02
        '
        resources.ApplyResources(Me.LblFileNameSample_No02, "LblFileNameSample_No02")
        Me.LblFileNameSample_No02.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No02.Name = "LblFileNameSample_No02"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No02, resources.GetString("LblFileNameSample_No02.ToolTip"))
        '
        'ChkAddUserText_No02
        '
        resources.ApplyResources(Me.ChkAddUserText_No02, "ChkAddUserText_No02")
        Me.ChkAddUserText_No02.Name = "ChkAddUserText_No02"
        Me.ChkAddUserText_No02.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No02, resources.GetString("ChkAddUserText_No02.ToolTip"))
        Me.ChkAddUserText_No02.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No02
        '
        resources.ApplyResources(Me.TxtUserFileName_No02, "TxtUserFileName_No02")
        Me.TxtUserFileName_No02.Name = "TxtUserFileName_No02"
        Me.TxtUserFileName_No02.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No02, resources.GetString("TxtUserFileName_No02.ToolTip"))
        '
        'CboDateTimeBeforeAfter
        '
        resources.ApplyResources(Me.CboDateTimeBeforeAfter, "CboDateTimeBeforeAfter")
        Me.CboDateTimeBeforeAfter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDateTimeBeforeAfter.FormattingEnabled = True
        Me.CboDateTimeBeforeAfter.Items.AddRange(New Object() {resources.GetString("CboDateTimeBeforeAfter.Items"), resources.GetString("CboDateTimeBeforeAfter.Items1")})
        Me.CboDateTimeBeforeAfter.Name = "CboDateTimeBeforeAfter"
        Me.ToolTip1.SetToolTip(Me.CboDateTimeBeforeAfter, resources.GetString("CboDateTimeBeforeAfter.ToolTip"))
        '
        'LblAddDateTimeTitle
        '
        resources.ApplyResources(Me.LblAddDateTimeTitle, "LblAddDateTimeTitle")
        Me.LblAddDateTimeTitle.Name = "LblAddDateTimeTitle"
        Me.ToolTip1.SetToolTip(Me.LblAddDateTimeTitle, resources.GetString("LblAddDateTimeTitle.ToolTip"))
        '
        'ChkAddDateTime
        '
        resources.ApplyResources(Me.ChkAddDateTime, "ChkAddDateTime")
        Me.ChkAddDateTime.Name = "ChkAddDateTime"
        Me.ToolTip1.SetToolTip(Me.ChkAddDateTime, resources.GetString("ChkAddDateTime.ToolTip"))
        Me.ChkAddDateTime.UseVisualStyleBackColor = True
        '
        'LblFileSettingTitle
        '
        resources.ApplyResources(Me.LblFileSettingTitle, "LblFileSettingTitle")
        Me.LblFileSettingTitle.Name = "LblFileSettingTitle"
        Me.ToolTip1.SetToolTip(Me.LblFileSettingTitle, resources.GetString("LblFileSettingTitle.ToolTip"))
        '
        'GrpFileSetting_No01
        '
        resources.ApplyResources(Me.GrpFileSetting_No01, "GrpFileSetting_No01")
        Me.GrpFileSetting_No01.Controls.Add(Me.ChkBulkSave_No01)
        Me.GrpFileSetting_No01.Controls.Add(Me.LblFileNameSampleTitle_No01)
        Me.GrpFileSetting_No01.Controls.Add(Me.LblFileNameSample_No01)
        Me.GrpFileSetting_No01.Controls.Add(Me.ChkAddUserText_No01)
        Me.GrpFileSetting_No01.Controls.Add(Me.TxtUserFileName_No01)
        Me.GrpFileSetting_No01.Name = "GrpFileSetting_No01"
        Me.GrpFileSetting_No01.TabStop = False
        Me.GrpFileSetting_No01.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.GrpFileSetting_No01, resources.GetString("GrpFileSetting_No01.ToolTip"))
        '
        'ChkBulkSave_No01
        '
        resources.ApplyResources(Me.ChkBulkSave_No01, "ChkBulkSave_No01")
        Me.ChkBulkSave_No01.Name = "ChkBulkSave_No01"
        Me.ChkBulkSave_No01.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.ChkBulkSave_No01, resources.GetString("ChkBulkSave_No01.ToolTip"))
        Me.ChkBulkSave_No01.UseVisualStyleBackColor = True
        '
        'LblFileNameSampleTitle_No01
        '
        resources.ApplyResources(Me.LblFileNameSampleTitle_No01, "LblFileNameSampleTitle_No01")
        Me.LblFileNameSampleTitle_No01.Name = "LblFileNameSampleTitle_No01"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSampleTitle_No01, resources.GetString("LblFileNameSampleTitle_No01.ToolTip"))
        '
        'LblFileNameSample_No01
        '
        resources.ApplyResources(Me.LblFileNameSample_No01, "LblFileNameSample_No01")
        Me.LblFileNameSample_No01.BackColor = System.Drawing.Color.White
        Me.LblFileNameSample_No01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFileNameSample_No01.Name = "LblFileNameSample_No01"
        Me.ToolTip1.SetToolTip(Me.LblFileNameSample_No01, resources.GetString("LblFileNameSample_No01.ToolTip"))
        '
        'ChkAddUserText_No01
        '
        resources.ApplyResources(Me.ChkAddUserText_No01, "ChkAddUserText_No01")
        Me.ChkAddUserText_No01.Name = "ChkAddUserText_No01"
        Me.ChkAddUserText_No01.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.ChkAddUserText_No01, resources.GetString("ChkAddUserText_No01.ToolTip"))
        Me.ChkAddUserText_No01.UseVisualStyleBackColor = True
        '
        'TxtUserFileName_No01
        '
        resources.ApplyResources(Me.TxtUserFileName_No01, "TxtUserFileName_No01")
        Me.TxtUserFileName_No01.Name = "TxtUserFileName_No01"
        Me.TxtUserFileName_No01.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.TxtUserFileName_No01, resources.GetString("TxtUserFileName_No01.ToolTip"))
        '
        'MnuLanguage
        '
        resources.ApplyResources(Me.MnuLanguage, "MnuLanguage")
        Me.MnuLanguage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageSettingsToolStripMenuItem})
        Me.MnuLanguage.Name = "MnuLanguage"
        Me.ToolTip1.SetToolTip(Me.MnuLanguage, resources.GetString("MnuLanguage.ToolTip"))
        '
        'LanguageSettingsToolStripMenuItem
        '
        resources.ApplyResources(Me.LanguageSettingsToolStripMenuItem, "LanguageSettingsToolStripMenuItem")
        Me.LanguageSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLanguage_Japanese, Me.MnuLanguage_English})
        Me.LanguageSettingsToolStripMenuItem.Name = "LanguageSettingsToolStripMenuItem"
        '
        'MnuLanguage_Japanese
        '
        resources.ApplyResources(Me.MnuLanguage_Japanese, "MnuLanguage_Japanese")
        Me.MnuLanguage_Japanese.Checked = True
        Me.MnuLanguage_Japanese.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuLanguage_Japanese.Name = "MnuLanguage_Japanese"
        '
        'MnuLanguage_English
        '
        resources.ApplyResources(Me.MnuLanguage_English, "MnuLanguage_English")
        Me.MnuLanguage_English.Name = "MnuLanguage_English"
        '
        'FrmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnlFileSetting)
        Me.Controls.Add(Me.MnuLanguage)
        Me.Controls.Add(Me.PnlGraph)
        Me.Controls.Add(Me.BtnSoundStop)
        Me.Controls.Add(Me.GrpTemp)
        Me.Controls.Add(Me.BtnMakerSetup)
        Me.Controls.Add(Me.GrpMeasureCondition)
        Me.Controls.Add(Me.BtnCal)
        Me.Controls.Add(Me.BtnCellManage)
        Me.Controls.Add(Me.BtnDispGraphChange)
        Me.Controls.Add(Me.BtnExit)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MnuLanguage
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GrpNo01.ResumeLayout(False)
        Me.GrpNo01.PerformLayout()
        Me.GrpNo02.ResumeLayout(False)
        Me.GrpNo02.PerformLayout()
        Me.GrpNo03.ResumeLayout(False)
        Me.GrpNo03.PerformLayout()
        Me.GrpNo04.ResumeLayout(False)
        Me.GrpNo04.PerformLayout()
        Me.GrpNo05.ResumeLayout(False)
        Me.GrpNo05.PerformLayout()
        Me.GrpNo06.ResumeLayout(False)
        Me.GrpNo06.PerformLayout()
        Me.GrpNo07.ResumeLayout(False)
        Me.GrpNo07.PerformLayout()
        Me.GrpNo08.ResumeLayout(False)
        Me.GrpNo08.PerformLayout()
        Me.GrpNo09.ResumeLayout(False)
        Me.GrpNo09.PerformLayout()
        Me.GrpNo10.ResumeLayout(False)
        Me.GrpNo10.PerformLayout()
        Me.GrpNo11.ResumeLayout(False)
        Me.GrpNo11.PerformLayout()
        Me.GrpNo12.ResumeLayout(False)
        Me.GrpNo12.PerformLayout()
        Me.GrpNo13.ResumeLayout(False)
        Me.GrpNo13.PerformLayout()
        Me.GrpNo14.ResumeLayout(False)
        Me.GrpNo14.PerformLayout()
        Me.GrpNo15.ResumeLayout(False)
        Me.GrpNo15.PerformLayout()
        Me.GrpNo16.ResumeLayout(False)
        Me.GrpNo16.PerformLayout()
        Me.PnlGraph.ResumeLayout(False)
        Me.PnlGraph.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupMenu_Cal.ResumeLayout(False)
        Me.GrpMeasureCondition.ResumeLayout(False)
        Me.GrpMeasureCondition.PerformLayout()
        Me.GrpAllStart.ResumeLayout(False)
        Me.GrpTemp.ResumeLayout(False)
        Me.GrpTemp.PerformLayout()
        Me.PnlFileSetting.ResumeLayout(False)
        Me.PnlFileSetting.PerformLayout()
        Me.GrpBulkSaveFile.ResumeLayout(False)
        Me.GrpBulkSaveFile.PerformLayout()
        Me.GrpFileSetting_No15.ResumeLayout(False)
        Me.GrpFileSetting_No15.PerformLayout()
        Me.GrpFileSetting_No16.ResumeLayout(False)
        Me.GrpFileSetting_No16.PerformLayout()
        Me.GrpFileSetting_No12.ResumeLayout(False)
        Me.GrpFileSetting_No12.PerformLayout()
        Me.GrpFileSetting_No11.ResumeLayout(False)
        Me.GrpFileSetting_No11.PerformLayout()
        Me.GrpFileSetting_No10.ResumeLayout(False)
        Me.GrpFileSetting_No10.PerformLayout()
        Me.GrpFileSetting_No09.ResumeLayout(False)
        Me.GrpFileSetting_No09.PerformLayout()
        Me.GrpFileSetting_No14.ResumeLayout(False)
        Me.GrpFileSetting_No14.PerformLayout()
        Me.GrpFileSetting_No08.ResumeLayout(False)
        Me.GrpFileSetting_No08.PerformLayout()
        Me.GrpFileSetting_No07.ResumeLayout(False)
        Me.GrpFileSetting_No07.PerformLayout()
        Me.GrpFileSetting_No13.ResumeLayout(False)
        Me.GrpFileSetting_No13.PerformLayout()
        Me.GrpFileSetting_No06.ResumeLayout(False)
        Me.GrpFileSetting_No06.PerformLayout()
        Me.GrpFileSetting_No05.ResumeLayout(False)
        Me.GrpFileSetting_No05.PerformLayout()
        Me.GrpFileSetting_No04.ResumeLayout(False)
        Me.GrpFileSetting_No04.PerformLayout()
        Me.GrpFileSetting_No03.ResumeLayout(False)
        Me.GrpFileSetting_No03.PerformLayout()
        Me.GrpFileSetting_No02.ResumeLayout(False)
        Me.GrpFileSetting_No02.PerformLayout()
        Me.GrpFileSetting_No01.ResumeLayout(False)
        Me.GrpFileSetting_No01.PerformLayout()
        Me.MnuLanguage.ResumeLayout(False)
        Me.MnuLanguage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
