<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalAw_Multi
  Inherits System.Windows.Forms.Form

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Windows フォーム デザイナーで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalAw_Multi))
    Me.GrpNo00 = New System.Windows.Forms.GroupBox()
    Me.UdJudgeRange = New System.Windows.Forms.NumericUpDown()
    Me.LblSampleTimeUnit = New System.Windows.Forms.Label()
    Me.UdJudgeTime = New System.Windows.Forms.NumericUpDown()
    Me.UdSampleTime = New System.Windows.Forms.NumericUpDown()
    Me.LblJudgeTimeUnit = New System.Windows.Forms.Label()
    Me.LblSampleTimeTitle = New System.Windows.Forms.Label()
    Me.LblJudgeRangeTitle = New System.Windows.Forms.Label()
    Me.BtnAllSet = New System.Windows.Forms.Button()
    Me.LblJudgeTimeTitle = New System.Windows.Forms.Label()
    Me.TxtStdAw_3 = New System.Windows.Forms.TextBox()
    Me.TxtStdAw_2 = New System.Windows.Forms.TextBox()
    Me.TxtStdAw_1 = New System.Windows.Forms.TextBox()
    Me.LblStdPoint_3 = New System.Windows.Forms.Label()
    Me.LblStdPoint_2 = New System.Windows.Forms.Label()
    Me.LblStdPoint_1 = New System.Windows.Forms.Label()
    Me.LblStdAwTitle = New System.Windows.Forms.Label()
    Me.LblStdPointTitle = New System.Windows.Forms.Label()
    Me.CboLineType = New System.Windows.Forms.ComboBox()
    Me.LblLineTypeTitle = New System.Windows.Forms.Label()
    Me.LblOperatorNameTitle = New System.Windows.Forms.Label()
    Me.CboOperatorName = New System.Windows.Forms.ComboBox()
    Me.OptCalMode_Stability = New System.Windows.Forms.RadioButton()
    Me.OptCalMode_Quick = New System.Windows.Forms.RadioButton()
    Me.DateTimePicker = New System.Windows.Forms.DateTimePicker()
    Me.GrpSample = New System.Windows.Forms.GroupBox()
    Me.BtnGetCellData = New System.Windows.Forms.Button()
    Me.MltMeasure_No16 = New MultiPointMeasure()
    Me.MltMeasure_No15 = New MultiPointMeasure()
    Me.MltMeasure_No14 = New MultiPointMeasure()
    Me.MltMeasure_No13 = New MultiPointMeasure()
    Me.MltMeasure_No12 = New MultiPointMeasure()
    Me.MltMeasure_No11 = New MultiPointMeasure()
    Me.MltMeasure_No10 = New MultiPointMeasure()
    Me.MltMeasure_No09 = New MultiPointMeasure()
    Me.MltMeasure_No08 = New MultiPointMeasure()
    Me.MltMeasure_No07 = New MultiPointMeasure()
    Me.MltMeasure_No06 = New MultiPointMeasure()
    Me.MltMeasure_No05 = New MultiPointMeasure()
    Me.MltMeasure_No04 = New MultiPointMeasure()
    Me.MltMeasure_No03 = New MultiPointMeasure()
    Me.MltMeasure_No02 = New MultiPointMeasure()
    Me.MltMeasure_No01 = New MultiPointMeasure()
    Me.OptNo16 = New System.Windows.Forms.RadioButton()
    Me.OptNo15 = New System.Windows.Forms.RadioButton()
    Me.OptNo14 = New System.Windows.Forms.RadioButton()
    Me.OptNo13 = New System.Windows.Forms.RadioButton()
    Me.OptNo12 = New System.Windows.Forms.RadioButton()
    Me.OptNo11 = New System.Windows.Forms.RadioButton()
    Me.OptNo10 = New System.Windows.Forms.RadioButton()
    Me.OptNo09 = New System.Windows.Forms.RadioButton()
    Me.OptNo08 = New System.Windows.Forms.RadioButton()
    Me.OptNo07 = New System.Windows.Forms.RadioButton()
    Me.OptNo06 = New System.Windows.Forms.RadioButton()
    Me.OptNo05 = New System.Windows.Forms.RadioButton()
    Me.OptNo04 = New System.Windows.Forms.RadioButton()
    Me.OptNo03 = New System.Windows.Forms.RadioButton()
    Me.OptNo02 = New System.Windows.Forms.RadioButton()
    Me.OptNo01 = New System.Windows.Forms.RadioButton()
    Me.GrpCalMode = New System.Windows.Forms.GroupBox()
    Me.GrpStabilityModeCondition = New System.Windows.Forms.GroupBox()
    Me.OptStabilityTime = New System.Windows.Forms.RadioButton()
    Me.OptSampleTime = New System.Windows.Forms.RadioButton()
    Me.BtnBack = New System.Windows.Forms.Button()
    Me.GrpInfo = New System.Windows.Forms.GroupBox()
    Me.LblCalDateTimeTitle = New System.Windows.Forms.Label()
    Me.TmrInterval = New System.Windows.Forms.Timer(Me.components)
    Me.DlgFileSave = New System.Windows.Forms.SaveFileDialog()
    Me.GrpSoundPlay = New System.Windows.Forms.GroupBox()
    Me.OptSoundPlay_OFF = New System.Windows.Forms.RadioButton()
    Me.OptSoundPlay_ON = New System.Windows.Forms.RadioButton()
    Me.GrpNo00.SuspendLayout()
    CType(Me.UdJudgeRange, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UdJudgeTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UdSampleTime, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpSample.SuspendLayout()
    Me.GrpCalMode.SuspendLayout()
    Me.GrpStabilityModeCondition.SuspendLayout()
    Me.GrpInfo.SuspendLayout()
    Me.GrpSoundPlay.SuspendLayout()
    Me.SuspendLayout()
    '
    'GrpNo00
    '
    resources.ApplyResources(Me.GrpNo00, "GrpNo00")
    Me.GrpNo00.Controls.Add(Me.UdJudgeRange)
    Me.GrpNo00.Controls.Add(Me.LblSampleTimeUnit)
    Me.GrpNo00.Controls.Add(Me.UdJudgeTime)
    Me.GrpNo00.Controls.Add(Me.UdSampleTime)
    Me.GrpNo00.Controls.Add(Me.LblJudgeTimeUnit)
    Me.GrpNo00.Controls.Add(Me.LblSampleTimeTitle)
    Me.GrpNo00.Controls.Add(Me.LblJudgeRangeTitle)
    Me.GrpNo00.Controls.Add(Me.BtnAllSet)
    Me.GrpNo00.Controls.Add(Me.LblJudgeTimeTitle)
    Me.GrpNo00.Controls.Add(Me.TxtStdAw_3)
    Me.GrpNo00.Controls.Add(Me.TxtStdAw_2)
    Me.GrpNo00.Controls.Add(Me.TxtStdAw_1)
    Me.GrpNo00.Controls.Add(Me.LblStdPoint_3)
    Me.GrpNo00.Controls.Add(Me.LblStdPoint_2)
    Me.GrpNo00.Controls.Add(Me.LblStdPoint_1)
    Me.GrpNo00.Controls.Add(Me.LblStdAwTitle)
    Me.GrpNo00.Controls.Add(Me.LblStdPointTitle)
    Me.GrpNo00.Controls.Add(Me.CboLineType)
    Me.GrpNo00.Controls.Add(Me.LblLineTypeTitle)
    Me.GrpNo00.Name = "GrpNo00"
    Me.GrpNo00.TabStop = False
    '
    'UdJudgeRange
    '
    resources.ApplyResources(Me.UdJudgeRange, "UdJudgeRange")
    Me.UdJudgeRange.DecimalPlaces = 4
    Me.UdJudgeRange.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
    Me.UdJudgeRange.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
    Me.UdJudgeRange.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
    Me.UdJudgeRange.Name = "UdJudgeRange"
    Me.UdJudgeRange.Value = New Decimal(New Integer() {2, 0, 0, 196608})
    '
    'LblSampleTimeUnit
    '
    resources.ApplyResources(Me.LblSampleTimeUnit, "LblSampleTimeUnit")
    Me.LblSampleTimeUnit.Name = "LblSampleTimeUnit"
    '
    'UdJudgeTime
    '
    resources.ApplyResources(Me.UdJudgeTime, "UdJudgeTime")
    Me.UdJudgeTime.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
    Me.UdJudgeTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.UdJudgeTime.Name = "UdJudgeTime"
    Me.UdJudgeTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'UdSampleTime
    '
    resources.ApplyResources(Me.UdSampleTime, "UdSampleTime")
    Me.UdSampleTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
    Me.UdSampleTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.UdSampleTime.Name = "UdSampleTime"
    Me.UdSampleTime.Value = New Decimal(New Integer() {30, 0, 0, 0})
    '
    'LblJudgeTimeUnit
    '
    resources.ApplyResources(Me.LblJudgeTimeUnit, "LblJudgeTimeUnit")
    Me.LblJudgeTimeUnit.Name = "LblJudgeTimeUnit"
    '
    'LblSampleTimeTitle
    '
    resources.ApplyResources(Me.LblSampleTimeTitle, "LblSampleTimeTitle")
    Me.LblSampleTimeTitle.Name = "LblSampleTimeTitle"
    '
    'LblJudgeRangeTitle
    '
    resources.ApplyResources(Me.LblJudgeRangeTitle, "LblJudgeRangeTitle")
    Me.LblJudgeRangeTitle.Name = "LblJudgeRangeTitle"
    '
    'BtnAllSet
    '
    resources.ApplyResources(Me.BtnAllSet, "BtnAllSet")
    Me.BtnAllSet.Name = "BtnAllSet"
    Me.BtnAllSet.UseVisualStyleBackColor = True
    '
    'LblJudgeTimeTitle
    '
    resources.ApplyResources(Me.LblJudgeTimeTitle, "LblJudgeTimeTitle")
    Me.LblJudgeTimeTitle.Name = "LblJudgeTimeTitle"
    '
    'TxtStdAw_3
    '
    resources.ApplyResources(Me.TxtStdAw_3, "TxtStdAw_3")
    Me.TxtStdAw_3.Name = "TxtStdAw_3"
    Me.TxtStdAw_3.Tag = "3"
    '
    'TxtStdAw_2
    '
    resources.ApplyResources(Me.TxtStdAw_2, "TxtStdAw_2")
    Me.TxtStdAw_2.Name = "TxtStdAw_2"
    Me.TxtStdAw_2.Tag = "2"
    '
    'TxtStdAw_1
    '
    resources.ApplyResources(Me.TxtStdAw_1, "TxtStdAw_1")
    Me.TxtStdAw_1.Name = "TxtStdAw_1"
    Me.TxtStdAw_1.Tag = "1"
    '
    'LblStdPoint_3
    '
    resources.ApplyResources(Me.LblStdPoint_3, "LblStdPoint_3")
    Me.LblStdPoint_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.LblStdPoint_3.Name = "LblStdPoint_3"
    '
    'LblStdPoint_2
    '
    resources.ApplyResources(Me.LblStdPoint_2, "LblStdPoint_2")
    Me.LblStdPoint_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.LblStdPoint_2.Name = "LblStdPoint_2"
    '
    'LblStdPoint_1
    '
    resources.ApplyResources(Me.LblStdPoint_1, "LblStdPoint_1")
    Me.LblStdPoint_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.LblStdPoint_1.Name = "LblStdPoint_1"
    '
    'LblStdAwTitle
    '
    resources.ApplyResources(Me.LblStdAwTitle, "LblStdAwTitle")
    Me.LblStdAwTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.LblStdAwTitle.Name = "LblStdAwTitle"
    '
    'LblStdPointTitle
    '
    resources.ApplyResources(Me.LblStdPointTitle, "LblStdPointTitle")
    Me.LblStdPointTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.LblStdPointTitle.Name = "LblStdPointTitle"
    '
    'CboLineType
    '
    resources.ApplyResources(Me.CboLineType, "CboLineType")
    Me.CboLineType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CboLineType.Name = "CboLineType"
    '
    'LblLineTypeTitle
    '
    resources.ApplyResources(Me.LblLineTypeTitle, "LblLineTypeTitle")
    Me.LblLineTypeTitle.Name = "LblLineTypeTitle"
    '
    'LblOperatorNameTitle
    '
    resources.ApplyResources(Me.LblOperatorNameTitle, "LblOperatorNameTitle")
    Me.LblOperatorNameTitle.Name = "LblOperatorNameTitle"
    '
    'CboOperatorName
    '
    resources.ApplyResources(Me.CboOperatorName, "CboOperatorName")
    Me.CboOperatorName.Name = "CboOperatorName"
    '
    'OptCalMode_Stability
    '
    resources.ApplyResources(Me.OptCalMode_Stability, "OptCalMode_Stability")
    Me.OptCalMode_Stability.Name = "OptCalMode_Stability"
    Me.OptCalMode_Stability.TabStop = True
    Me.OptCalMode_Stability.UseVisualStyleBackColor = True
    '
    'OptCalMode_Quick
    '
    resources.ApplyResources(Me.OptCalMode_Quick, "OptCalMode_Quick")
    Me.OptCalMode_Quick.Name = "OptCalMode_Quick"
    Me.OptCalMode_Quick.TabStop = True
    Me.OptCalMode_Quick.UseVisualStyleBackColor = True
    '
    'DateTimePicker
    '
    resources.ApplyResources(Me.DateTimePicker, "DateTimePicker")
    Me.DateTimePicker.Name = "DateTimePicker"
    '
    'GrpSample
    '
    resources.ApplyResources(Me.GrpSample, "GrpSample")
    Me.GrpSample.Controls.Add(Me.BtnGetCellData)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No16)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No15)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No14)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No13)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No12)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No11)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No10)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No09)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No08)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No07)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No06)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No05)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No04)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No03)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No02)
    Me.GrpSample.Controls.Add(Me.MltMeasure_No01)
    Me.GrpSample.Controls.Add(Me.OptNo16)
    Me.GrpSample.Controls.Add(Me.OptNo15)
    Me.GrpSample.Controls.Add(Me.OptNo14)
    Me.GrpSample.Controls.Add(Me.OptNo13)
    Me.GrpSample.Controls.Add(Me.OptNo12)
    Me.GrpSample.Controls.Add(Me.OptNo11)
    Me.GrpSample.Controls.Add(Me.OptNo10)
    Me.GrpSample.Controls.Add(Me.OptNo09)
    Me.GrpSample.Controls.Add(Me.OptNo08)
    Me.GrpSample.Controls.Add(Me.OptNo07)
    Me.GrpSample.Controls.Add(Me.OptNo06)
    Me.GrpSample.Controls.Add(Me.OptNo05)
    Me.GrpSample.Controls.Add(Me.OptNo04)
    Me.GrpSample.Controls.Add(Me.OptNo03)
    Me.GrpSample.Controls.Add(Me.OptNo02)
    Me.GrpSample.Controls.Add(Me.OptNo01)
    Me.GrpSample.Name = "GrpSample"
    Me.GrpSample.TabStop = False
    '
    'BtnGetCellData
    '
    resources.ApplyResources(Me.BtnGetCellData, "BtnGetCellData")
    Me.BtnGetCellData.Name = "BtnGetCellData"
    Me.BtnGetCellData.UseVisualStyleBackColor = True
    '
    'MltMeasure_No16
    '
    resources.ApplyResources(Me.MltMeasure_No16, "MltMeasure_No16")
    Me.MltMeasure_No16.Cal_Visible = True
    Me.MltMeasure_No16.CellConnect = False
    Me.MltMeasure_No16.Comment = ""
    Me.MltMeasure_No16.JudgeRange = 0.002!
    Me.MltMeasure_No16.JudgeTime = 5
    Me.MltMeasure_No16.LineType = -1
    Me.MltMeasure_No16.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No16.Name = "MltMeasure_No16"
    Me.MltMeasure_No16.SamplePoint = 0
    Me.MltMeasure_No16.SampleTime = 0
    Me.MltMeasure_No16.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No16.Tag = "16"
    '
    'MltMeasure_No15
    '
    resources.ApplyResources(Me.MltMeasure_No15, "MltMeasure_No15")
    Me.MltMeasure_No15.Cal_Visible = True
    Me.MltMeasure_No15.CellConnect = False
    Me.MltMeasure_No15.Comment = ""
    Me.MltMeasure_No15.JudgeRange = 0.002!
    Me.MltMeasure_No15.JudgeTime = 5
    Me.MltMeasure_No15.LineType = -1
    Me.MltMeasure_No15.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No15.Name = "MltMeasure_No15"
    Me.MltMeasure_No15.SamplePoint = 0
    Me.MltMeasure_No15.SampleTime = 0
    Me.MltMeasure_No15.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No15.Tag = "15"
    '
    'MltMeasure_No14
    '
    resources.ApplyResources(Me.MltMeasure_No14, "MltMeasure_No14")
    Me.MltMeasure_No14.Cal_Visible = True
    Me.MltMeasure_No14.CellConnect = False
    Me.MltMeasure_No14.Comment = ""
    Me.MltMeasure_No14.JudgeRange = 0.002!
    Me.MltMeasure_No14.JudgeTime = 5
    Me.MltMeasure_No14.LineType = -1
    Me.MltMeasure_No14.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No14.Name = "MltMeasure_No14"
    Me.MltMeasure_No14.SamplePoint = 0
    Me.MltMeasure_No14.SampleTime = 0
    Me.MltMeasure_No14.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No14.Tag = "14"
    '
    'MltMeasure_No13
    '
    resources.ApplyResources(Me.MltMeasure_No13, "MltMeasure_No13")
    Me.MltMeasure_No13.Cal_Visible = True
    Me.MltMeasure_No13.CellConnect = False
    Me.MltMeasure_No13.Comment = ""
    Me.MltMeasure_No13.JudgeRange = 0.002!
    Me.MltMeasure_No13.JudgeTime = 5
    Me.MltMeasure_No13.LineType = -1
    Me.MltMeasure_No13.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No13.Name = "MltMeasure_No13"
    Me.MltMeasure_No13.SamplePoint = 0
    Me.MltMeasure_No13.SampleTime = 0
    Me.MltMeasure_No13.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No13.Tag = "13"
    '
    'MltMeasure_No12
    '
    resources.ApplyResources(Me.MltMeasure_No12, "MltMeasure_No12")
    Me.MltMeasure_No12.Cal_Visible = True
    Me.MltMeasure_No12.CellConnect = False
    Me.MltMeasure_No12.Comment = ""
    Me.MltMeasure_No12.JudgeRange = 0.002!
    Me.MltMeasure_No12.JudgeTime = 5
    Me.MltMeasure_No12.LineType = -1
    Me.MltMeasure_No12.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No12.Name = "MltMeasure_No12"
    Me.MltMeasure_No12.SamplePoint = 0
    Me.MltMeasure_No12.SampleTime = 0
    Me.MltMeasure_No12.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No12.Tag = "12"
    '
    'MltMeasure_No11
    '
    resources.ApplyResources(Me.MltMeasure_No11, "MltMeasure_No11")
    Me.MltMeasure_No11.Cal_Visible = True
    Me.MltMeasure_No11.CellConnect = False
    Me.MltMeasure_No11.Comment = ""
    Me.MltMeasure_No11.JudgeRange = 0.002!
    Me.MltMeasure_No11.JudgeTime = 5
    Me.MltMeasure_No11.LineType = -1
    Me.MltMeasure_No11.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No11.Name = "MltMeasure_No11"
    Me.MltMeasure_No11.SamplePoint = 0
    Me.MltMeasure_No11.SampleTime = 0
    Me.MltMeasure_No11.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No11.Tag = "11"
    '
    'MltMeasure_No10
    '
    resources.ApplyResources(Me.MltMeasure_No10, "MltMeasure_No10")
    Me.MltMeasure_No10.Cal_Visible = True
    Me.MltMeasure_No10.CellConnect = False
    Me.MltMeasure_No10.Comment = ""
    Me.MltMeasure_No10.JudgeRange = 0.002!
    Me.MltMeasure_No10.JudgeTime = 5
    Me.MltMeasure_No10.LineType = -1
    Me.MltMeasure_No10.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No10.Name = "MltMeasure_No10"
    Me.MltMeasure_No10.SamplePoint = 0
    Me.MltMeasure_No10.SampleTime = 0
    Me.MltMeasure_No10.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No10.Tag = "10"
    '
    'MltMeasure_No09
    '
    resources.ApplyResources(Me.MltMeasure_No09, "MltMeasure_No09")
    Me.MltMeasure_No09.Cal_Visible = True
    Me.MltMeasure_No09.CellConnect = False
    Me.MltMeasure_No09.Comment = ""
    Me.MltMeasure_No09.JudgeRange = 0.002!
    Me.MltMeasure_No09.JudgeTime = 5
    Me.MltMeasure_No09.LineType = -1
    Me.MltMeasure_No09.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No09.Name = "MltMeasure_No09"
    Me.MltMeasure_No09.SamplePoint = 0
    Me.MltMeasure_No09.SampleTime = 0
    Me.MltMeasure_No09.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No09.Tag = "9"
    '
    'MltMeasure_No08
    '
    resources.ApplyResources(Me.MltMeasure_No08, "MltMeasure_No08")
    Me.MltMeasure_No08.Cal_Visible = True
    Me.MltMeasure_No08.CellConnect = False
    Me.MltMeasure_No08.Comment = ""
    Me.MltMeasure_No08.JudgeRange = 0.002!
    Me.MltMeasure_No08.JudgeTime = 5
    Me.MltMeasure_No08.LineType = -1
    Me.MltMeasure_No08.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No08.Name = "MltMeasure_No08"
    Me.MltMeasure_No08.SamplePoint = 0
    Me.MltMeasure_No08.SampleTime = 0
    Me.MltMeasure_No08.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No08.Tag = "8"
    '
    'MltMeasure_No07
    '
    resources.ApplyResources(Me.MltMeasure_No07, "MltMeasure_No07")
    Me.MltMeasure_No07.Cal_Visible = True
    Me.MltMeasure_No07.CellConnect = False
    Me.MltMeasure_No07.Comment = ""
    Me.MltMeasure_No07.JudgeRange = 0.002!
    Me.MltMeasure_No07.JudgeTime = 5
    Me.MltMeasure_No07.LineType = -1
    Me.MltMeasure_No07.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No07.Name = "MltMeasure_No07"
    Me.MltMeasure_No07.SamplePoint = 0
    Me.MltMeasure_No07.SampleTime = 0
    Me.MltMeasure_No07.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No07.Tag = "7"
    '
    'MltMeasure_No06
    '
    resources.ApplyResources(Me.MltMeasure_No06, "MltMeasure_No06")
    Me.MltMeasure_No06.Cal_Visible = True
    Me.MltMeasure_No06.CellConnect = False
    Me.MltMeasure_No06.Comment = ""
    Me.MltMeasure_No06.JudgeRange = 0.002!
    Me.MltMeasure_No06.JudgeTime = 5
    Me.MltMeasure_No06.LineType = -1
    Me.MltMeasure_No06.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No06.Name = "MltMeasure_No06"
    Me.MltMeasure_No06.SamplePoint = 0
    Me.MltMeasure_No06.SampleTime = 0
    Me.MltMeasure_No06.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No06.Tag = "6"
    '
    'MltMeasure_No05
    '
    resources.ApplyResources(Me.MltMeasure_No05, "MltMeasure_No05")
    Me.MltMeasure_No05.Cal_Visible = True
    Me.MltMeasure_No05.CellConnect = False
    Me.MltMeasure_No05.Comment = ""
    Me.MltMeasure_No05.JudgeRange = 0.002!
    Me.MltMeasure_No05.JudgeTime = 5
    Me.MltMeasure_No05.LineType = -1
    Me.MltMeasure_No05.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No05.Name = "MltMeasure_No05"
    Me.MltMeasure_No05.SamplePoint = 0
    Me.MltMeasure_No05.SampleTime = 0
    Me.MltMeasure_No05.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No05.Tag = "5"
    '
    'MltMeasure_No04
    '
    resources.ApplyResources(Me.MltMeasure_No04, "MltMeasure_No04")
    Me.MltMeasure_No04.Cal_Visible = True
    Me.MltMeasure_No04.CellConnect = False
    Me.MltMeasure_No04.Comment = ""
    Me.MltMeasure_No04.JudgeRange = 0.002!
    Me.MltMeasure_No04.JudgeTime = 5
    Me.MltMeasure_No04.LineType = -1
    Me.MltMeasure_No04.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No04.Name = "MltMeasure_No04"
    Me.MltMeasure_No04.SamplePoint = 0
    Me.MltMeasure_No04.SampleTime = 0
    Me.MltMeasure_No04.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No04.Tag = "4"
    '
    'MltMeasure_No03
    '
    resources.ApplyResources(Me.MltMeasure_No03, "MltMeasure_No03")
    Me.MltMeasure_No03.Cal_Visible = True
    Me.MltMeasure_No03.CellConnect = False
    Me.MltMeasure_No03.Comment = ""
    Me.MltMeasure_No03.JudgeRange = 0.002!
    Me.MltMeasure_No03.JudgeTime = 5
    Me.MltMeasure_No03.LineType = -1
    Me.MltMeasure_No03.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No03.Name = "MltMeasure_No03"
    Me.MltMeasure_No03.SamplePoint = 0
    Me.MltMeasure_No03.SampleTime = 0
    Me.MltMeasure_No03.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No03.Tag = "3"
    '
    'MltMeasure_No02
    '
    resources.ApplyResources(Me.MltMeasure_No02, "MltMeasure_No02")
    Me.MltMeasure_No02.Cal_Visible = True
    Me.MltMeasure_No02.CellConnect = False
    Me.MltMeasure_No02.Comment = ""
    Me.MltMeasure_No02.JudgeRange = 0.002!
    Me.MltMeasure_No02.JudgeTime = 5
    Me.MltMeasure_No02.LineType = -1
    Me.MltMeasure_No02.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No02.Name = "MltMeasure_No02"
    Me.MltMeasure_No02.SamplePoint = 0
    Me.MltMeasure_No02.SampleTime = 0
    Me.MltMeasure_No02.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No02.Tag = "2"
    '
    'MltMeasure_No01
    '
    resources.ApplyResources(Me.MltMeasure_No01, "MltMeasure_No01")
    Me.MltMeasure_No01.Cal_Visible = True
    Me.MltMeasure_No01.CellConnect = False
    Me.MltMeasure_No01.Comment = ""
    Me.MltMeasure_No01.JudgeRange = 0.002!
    Me.MltMeasure_No01.JudgeTime = 5
    Me.MltMeasure_No01.LineType = -1
    Me.MltMeasure_No01.MeasureTime = New Decimal(New Integer() {30, 0, 0, 0})
    Me.MltMeasure_No01.Name = "MltMeasure_No01"
    Me.MltMeasure_No01.SamplePoint = 0
    Me.MltMeasure_No01.SampleTime = 0
    Me.MltMeasure_No01.SerialNo = New Decimal(New Integer() {0, 0, 0, 0})
    Me.MltMeasure_No01.Tag = "1"
    '
    'OptNo16
    '
    resources.ApplyResources(Me.OptNo16, "OptNo16")
    Me.OptNo16.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo16.Name = "OptNo16"
    Me.OptNo16.Tag = "16"
    Me.OptNo16.UseVisualStyleBackColor = False
    '
    'OptNo15
    '
    resources.ApplyResources(Me.OptNo15, "OptNo15")
    Me.OptNo15.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo15.Name = "OptNo15"
    Me.OptNo15.Tag = "15"
    Me.OptNo15.UseVisualStyleBackColor = False
    '
    'OptNo14
    '
    resources.ApplyResources(Me.OptNo14, "OptNo14")
    Me.OptNo14.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo14.Name = "OptNo14"
    Me.OptNo14.Tag = "14"
    Me.OptNo14.UseVisualStyleBackColor = False
    '
    'OptNo13
    '
    resources.ApplyResources(Me.OptNo13, "OptNo13")
    Me.OptNo13.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo13.Name = "OptNo13"
    Me.OptNo13.Tag = "13"
    Me.OptNo13.UseVisualStyleBackColor = False
    '
    'OptNo12
    '
    resources.ApplyResources(Me.OptNo12, "OptNo12")
    Me.OptNo12.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo12.Name = "OptNo12"
    Me.OptNo12.Tag = "12"
    Me.OptNo12.UseVisualStyleBackColor = False
    '
    'OptNo11
    '
    resources.ApplyResources(Me.OptNo11, "OptNo11")
    Me.OptNo11.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo11.Name = "OptNo11"
    Me.OptNo11.Tag = "11"
    Me.OptNo11.UseVisualStyleBackColor = False
    '
    'OptNo10
    '
    resources.ApplyResources(Me.OptNo10, "OptNo10")
    Me.OptNo10.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo10.Name = "OptNo10"
    Me.OptNo10.Tag = "10"
    Me.OptNo10.UseVisualStyleBackColor = False
    '
    'OptNo09
    '
    resources.ApplyResources(Me.OptNo09, "OptNo09")
    Me.OptNo09.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo09.Name = "OptNo09"
    Me.OptNo09.Tag = "9"
    Me.OptNo09.UseVisualStyleBackColor = False
    '
    'OptNo08
    '
    resources.ApplyResources(Me.OptNo08, "OptNo08")
    Me.OptNo08.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo08.Name = "OptNo08"
    Me.OptNo08.Tag = "8"
    Me.OptNo08.UseVisualStyleBackColor = False
    '
    'OptNo07
    '
    resources.ApplyResources(Me.OptNo07, "OptNo07")
    Me.OptNo07.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo07.Name = "OptNo07"
    Me.OptNo07.Tag = "7"
    Me.OptNo07.UseVisualStyleBackColor = False
    '
    'OptNo06
    '
    resources.ApplyResources(Me.OptNo06, "OptNo06")
    Me.OptNo06.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo06.Name = "OptNo06"
    Me.OptNo06.Tag = "6"
    Me.OptNo06.UseVisualStyleBackColor = False
    '
    'OptNo05
    '
    resources.ApplyResources(Me.OptNo05, "OptNo05")
    Me.OptNo05.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo05.Name = "OptNo05"
    Me.OptNo05.Tag = "5"
    Me.OptNo05.UseVisualStyleBackColor = False
    '
    'OptNo04
    '
    resources.ApplyResources(Me.OptNo04, "OptNo04")
    Me.OptNo04.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo04.Name = "OptNo04"
    Me.OptNo04.Tag = "4"
    Me.OptNo04.UseVisualStyleBackColor = False
    '
    'OptNo03
    '
    resources.ApplyResources(Me.OptNo03, "OptNo03")
    Me.OptNo03.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo03.Name = "OptNo03"
    Me.OptNo03.Tag = "3"
    Me.OptNo03.UseVisualStyleBackColor = False
    '
    'OptNo02
    '
    resources.ApplyResources(Me.OptNo02, "OptNo02")
    Me.OptNo02.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo02.Name = "OptNo02"
    Me.OptNo02.Tag = "2"
    Me.OptNo02.UseVisualStyleBackColor = False
    '
    'OptNo01
    '
    resources.ApplyResources(Me.OptNo01, "OptNo01")
    Me.OptNo01.BackColor = System.Drawing.SystemColors.Control
    Me.OptNo01.Checked = True
    Me.OptNo01.Name = "OptNo01"
    Me.OptNo01.TabStop = True
    Me.OptNo01.Tag = "1"
    Me.OptNo01.UseVisualStyleBackColor = False
    '
    'GrpCalMode
    '
    resources.ApplyResources(Me.GrpCalMode, "GrpCalMode")
    Me.GrpCalMode.Controls.Add(Me.OptCalMode_Stability)
    Me.GrpCalMode.Controls.Add(Me.GrpStabilityModeCondition)
    Me.GrpCalMode.Controls.Add(Me.OptCalMode_Quick)
    Me.GrpCalMode.Name = "GrpCalMode"
    Me.GrpCalMode.TabStop = False
    '
    'GrpStabilityModeCondition
    '
    resources.ApplyResources(Me.GrpStabilityModeCondition, "GrpStabilityModeCondition")
    Me.GrpStabilityModeCondition.Controls.Add(Me.OptStabilityTime)
    Me.GrpStabilityModeCondition.Controls.Add(Me.OptSampleTime)
    Me.GrpStabilityModeCondition.Name = "GrpStabilityModeCondition"
    Me.GrpStabilityModeCondition.TabStop = False
    '
    'OptStabilityTime
    '
    resources.ApplyResources(Me.OptStabilityTime, "OptStabilityTime")
    Me.OptStabilityTime.Name = "OptStabilityTime"
    Me.OptStabilityTime.UseVisualStyleBackColor = True
    '
    'OptSampleTime
    '
    resources.ApplyResources(Me.OptSampleTime, "OptSampleTime")
    Me.OptSampleTime.Checked = True
    Me.OptSampleTime.Name = "OptSampleTime"
    Me.OptSampleTime.TabStop = True
    Me.OptSampleTime.UseVisualStyleBackColor = True
    '
    'BtnBack
    '
    resources.ApplyResources(Me.BtnBack, "BtnBack")
    Me.BtnBack.Name = "BtnBack"
    Me.BtnBack.UseVisualStyleBackColor = True
    '
    'GrpInfo
    '
    resources.ApplyResources(Me.GrpInfo, "GrpInfo")
    Me.GrpInfo.Controls.Add(Me.LblCalDateTimeTitle)
    Me.GrpInfo.Controls.Add(Me.DateTimePicker)
    Me.GrpInfo.Controls.Add(Me.CboOperatorName)
    Me.GrpInfo.Controls.Add(Me.LblOperatorNameTitle)
    Me.GrpInfo.Name = "GrpInfo"
    Me.GrpInfo.TabStop = False
    '
    'LblCalDateTimeTitle
    '
    resources.ApplyResources(Me.LblCalDateTimeTitle, "LblCalDateTimeTitle")
    Me.LblCalDateTimeTitle.Name = "LblCalDateTimeTitle"
    '
    'TmrInterval
    '
    Me.TmrInterval.Enabled = True
    Me.TmrInterval.Interval = 500
    '
    'DlgFileSave
    '
    resources.ApplyResources(Me.DlgFileSave, "DlgFileSave")
    '
    'GrpSoundPlay
    '
    resources.ApplyResources(Me.GrpSoundPlay, "GrpSoundPlay")
    Me.GrpSoundPlay.Controls.Add(Me.OptSoundPlay_OFF)
    Me.GrpSoundPlay.Controls.Add(Me.OptSoundPlay_ON)
    Me.GrpSoundPlay.Name = "GrpSoundPlay"
    Me.GrpSoundPlay.TabStop = False
    '
    'OptSoundPlay_OFF
    '
    resources.ApplyResources(Me.OptSoundPlay_OFF, "OptSoundPlay_OFF")
    Me.OptSoundPlay_OFF.Name = "OptSoundPlay_OFF"
    Me.OptSoundPlay_OFF.UseVisualStyleBackColor = True
    '
    'OptSoundPlay_ON
    '
    resources.ApplyResources(Me.OptSoundPlay_ON, "OptSoundPlay_ON")
    Me.OptSoundPlay_ON.Checked = True
    Me.OptSoundPlay_ON.Name = "OptSoundPlay_ON"
    Me.OptSoundPlay_ON.TabStop = True
    Me.OptSoundPlay_ON.UseVisualStyleBackColor = True
    '
    'FrmCalAw_Multi
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ControlBox = False
    Me.Controls.Add(Me.GrpSoundPlay)
    Me.Controls.Add(Me.GrpInfo)
    Me.Controls.Add(Me.BtnBack)
    Me.Controls.Add(Me.GrpCalMode)
    Me.Controls.Add(Me.GrpSample)
    Me.Controls.Add(Me.GrpNo00)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FrmCalAw_Multi"
    Me.GrpNo00.ResumeLayout(False)
    Me.GrpNo00.PerformLayout()
    CType(Me.UdJudgeRange, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UdJudgeTime, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UdSampleTime, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpSample.ResumeLayout(False)
    Me.GrpCalMode.ResumeLayout(False)
    Me.GrpCalMode.PerformLayout()
    Me.GrpStabilityModeCondition.ResumeLayout(False)
    Me.GrpStabilityModeCondition.PerformLayout()
    Me.GrpInfo.ResumeLayout(False)
    Me.GrpSoundPlay.ResumeLayout(False)
    Me.GrpSoundPlay.PerformLayout()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents GrpNo00 As System.Windows.Forms.GroupBox
  Friend WithEvents OptCalMode_Stability As System.Windows.Forms.RadioButton
  Friend WithEvents OptCalMode_Quick As System.Windows.Forms.RadioButton
  Friend WithEvents CboLineType As System.Windows.Forms.ComboBox
  Friend WithEvents LblLineTypeTitle As System.Windows.Forms.Label
  Friend WithEvents LblOperatorNameTitle As System.Windows.Forms.Label
  Friend WithEvents DateTimePicker As System.Windows.Forms.DateTimePicker
  Friend WithEvents CboOperatorName As System.Windows.Forms.ComboBox
  Friend WithEvents TxtStdAw_3 As System.Windows.Forms.TextBox
  Friend WithEvents TxtStdAw_2 As System.Windows.Forms.TextBox
  Friend WithEvents TxtStdAw_1 As System.Windows.Forms.TextBox
  Friend WithEvents LblStdPoint_3 As System.Windows.Forms.Label
  Friend WithEvents LblStdPoint_2 As System.Windows.Forms.Label
  Friend WithEvents LblStdPoint_1 As System.Windows.Forms.Label
  Friend WithEvents LblStdAwTitle As System.Windows.Forms.Label
  Friend WithEvents LblStdPointTitle As System.Windows.Forms.Label
  Friend WithEvents GrpSample As System.Windows.Forms.GroupBox
  Friend WithEvents OptNo16 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo15 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo14 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo13 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo12 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo11 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo10 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo09 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo08 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo07 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo06 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo05 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo04 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo03 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo02 As System.Windows.Forms.RadioButton
  Friend WithEvents OptNo01 As System.Windows.Forms.RadioButton
  Friend WithEvents GrpCalMode As System.Windows.Forms.GroupBox
  Friend WithEvents BtnAllSet As System.Windows.Forms.Button
  Friend WithEvents BtnBack As System.Windows.Forms.Button
  Friend WithEvents GrpInfo As System.Windows.Forms.GroupBox
  Friend WithEvents MltMeasure_No01 As MultiPointMeasure
  Friend WithEvents MltMeasure_No16 As MultiPointMeasure
  Friend WithEvents MltMeasure_No15 As MultiPointMeasure
  Friend WithEvents MltMeasure_No14 As MultiPointMeasure
  Friend WithEvents MltMeasure_No13 As MultiPointMeasure
  Friend WithEvents MltMeasure_No12 As MultiPointMeasure
  Friend WithEvents MltMeasure_No11 As MultiPointMeasure
  Friend WithEvents MltMeasure_No10 As MultiPointMeasure
  Friend WithEvents MltMeasure_No09 As MultiPointMeasure
  Friend WithEvents MltMeasure_No08 As MultiPointMeasure
  Friend WithEvents MltMeasure_No07 As MultiPointMeasure
  Friend WithEvents MltMeasure_No06 As MultiPointMeasure
  Friend WithEvents MltMeasure_No05 As MultiPointMeasure
  Friend WithEvents MltMeasure_No04 As MultiPointMeasure
  Friend WithEvents MltMeasure_No03 As MultiPointMeasure
  Friend WithEvents MltMeasure_No02 As MultiPointMeasure
  Friend WithEvents TmrInterval As System.Windows.Forms.Timer
  Friend WithEvents LblCalDateTimeTitle As System.Windows.Forms.Label
  Friend WithEvents LblSampleTimeUnit As System.Windows.Forms.Label
  Friend WithEvents UdSampleTime As System.Windows.Forms.NumericUpDown
  Friend WithEvents LblSampleTimeTitle As System.Windows.Forms.Label
  Friend WithEvents BtnGetCellData As System.Windows.Forms.Button
  Friend WithEvents DlgFileSave As System.Windows.Forms.SaveFileDialog
  Friend WithEvents GrpStabilityModeCondition As System.Windows.Forms.GroupBox
  Friend WithEvents LblJudgeTimeUnit As System.Windows.Forms.Label
  Friend WithEvents LblJudgeRangeTitle As System.Windows.Forms.Label
  Friend WithEvents LblJudgeTimeTitle As System.Windows.Forms.Label
  Friend WithEvents OptStabilityTime As System.Windows.Forms.RadioButton
  Friend WithEvents OptSampleTime As System.Windows.Forms.RadioButton
  Friend WithEvents GrpSoundPlay As System.Windows.Forms.GroupBox
  Friend WithEvents OptSoundPlay_OFF As System.Windows.Forms.RadioButton
  Friend WithEvents OptSoundPlay_ON As System.Windows.Forms.RadioButton
  Friend WithEvents UdJudgeTime As System.Windows.Forms.NumericUpDown
  Friend WithEvents UdJudgeRange As System.Windows.Forms.NumericUpDown
End Class
