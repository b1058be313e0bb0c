<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmResponseTime_Multi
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
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmResponseTime_Multi))
        Me.GrpSample = New System.Windows.Forms.GroupBox()
        Me.ResponseTime_No15 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No14 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No13 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No12 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No11 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No10 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No09 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No08 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No07 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No06 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No05 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No04 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No16 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No03 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No02 = New AW_Multi.ResponseTime()
        Me.ResponseTime_No01 = New AW_Multi.ResponseTime()
        Me.BtnSaveCsvFile = New System.Windows.Forms.Button()
        Me.BtnSaveCell = New System.Windows.Forms.Button()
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
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GrpCellType = New System.Windows.Forms.GroupBox()
        Me.OptCellType_AD = New System.Windows.Forms.RadioButton()
        Me.OptCellType_SHT3x = New System.Windows.Forms.RadioButton()
        Me.BtnAllSet = New System.Windows.Forms.Button()
        Me.LblLoggingTimeTitle = New System.Windows.Forms.Label()
        Me.UdMeasureTime = New System.Windows.Forms.NumericUpDown()
        Me.LblMeasureTimeTitle = New System.Windows.Forms.Label()
        Me.UdLoggingTime = New System.Windows.Forms.NumericUpDown()
        Me.LblLoggingTimeUnit = New System.Windows.Forms.Label()
        Me.LblMeasureTimeUnit = New System.Windows.Forms.Label()
        Me.TmrInterval = New System.Windows.Forms.Timer(Me.components)
        Me.DlgFileSave = New System.Windows.Forms.SaveFileDialog()
        Me.GrpSoundPlay = New System.Windows.Forms.GroupBox()
        Me.OptSoundPlay_OFF = New System.Windows.Forms.RadioButton()
        Me.OptSoundPlay_ON = New System.Windows.Forms.RadioButton()
        Me.GrpSample.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GrpCellType.SuspendLayout()
        CType(Me.UdMeasureTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdLoggingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSoundPlay.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpSample
        '
        Me.GrpSample.Controls.Add(Me.ResponseTime_No15)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No14)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No13)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No12)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No11)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No10)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No09)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No08)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No07)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No06)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No05)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No04)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No16)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No03)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No02)
        Me.GrpSample.Controls.Add(Me.ResponseTime_No01)
        Me.GrpSample.Controls.Add(Me.BtnSaveCsvFile)
        Me.GrpSample.Controls.Add(Me.BtnSaveCell)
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
        resources.ApplyResources(Me.GrpSample, "GrpSample")
        Me.GrpSample.Name = "GrpSample"
        Me.GrpSample.TabStop = False
        '
        'ResponseTime_No15
        '
        Me.ResponseTime_No15.CellConnect = False
        Me.ResponseTime_No15.CellSaveFlag = True
        Me.ResponseTime_No15.CellType = 0
        Me.ResponseTime_No15.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No15, "ResponseTime_No15")
        Me.ResponseTime_No15.LoggingTime = 0
        Me.ResponseTime_No15.MeasureTime = 5
        Me.ResponseTime_No15.Name = "ResponseTime_No15"
        Me.ResponseTime_No15.Tag = "15"
        '
        'ResponseTime_No14
        '
        Me.ResponseTime_No14.CellConnect = False
        Me.ResponseTime_No14.CellSaveFlag = True
        Me.ResponseTime_No14.CellType = 0
        Me.ResponseTime_No14.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No14, "ResponseTime_No14")
        Me.ResponseTime_No14.LoggingTime = 0
        Me.ResponseTime_No14.MeasureTime = 5
        Me.ResponseTime_No14.Name = "ResponseTime_No14"
        Me.ResponseTime_No14.Tag = "14"
        '
        'ResponseTime_No13
        '
        Me.ResponseTime_No13.CellConnect = False
        Me.ResponseTime_No13.CellSaveFlag = True
        Me.ResponseTime_No13.CellType = 0
        Me.ResponseTime_No13.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No13, "ResponseTime_No13")
        Me.ResponseTime_No13.LoggingTime = 0
        Me.ResponseTime_No13.MeasureTime = 5
        Me.ResponseTime_No13.Name = "ResponseTime_No13"
        Me.ResponseTime_No13.Tag = "13"
        '
        'ResponseTime_No12
        '
        Me.ResponseTime_No12.CellConnect = False
        Me.ResponseTime_No12.CellSaveFlag = True
        Me.ResponseTime_No12.CellType = 0
        Me.ResponseTime_No12.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No12, "ResponseTime_No12")
        Me.ResponseTime_No12.LoggingTime = 0
        Me.ResponseTime_No12.MeasureTime = 5
        Me.ResponseTime_No12.Name = "ResponseTime_No12"
        Me.ResponseTime_No12.Tag = "12"
        '
        'ResponseTime_No11
        '
        Me.ResponseTime_No11.CellConnect = False
        Me.ResponseTime_No11.CellSaveFlag = True
        Me.ResponseTime_No11.CellType = 0
        Me.ResponseTime_No11.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No11, "ResponseTime_No11")
        Me.ResponseTime_No11.LoggingTime = 0
        Me.ResponseTime_No11.MeasureTime = 5
        Me.ResponseTime_No11.Name = "ResponseTime_No11"
        Me.ResponseTime_No11.Tag = "11"
        '
        'ResponseTime_No10
        '
        Me.ResponseTime_No10.CellConnect = False
        Me.ResponseTime_No10.CellSaveFlag = True
        Me.ResponseTime_No10.CellType = 0
        Me.ResponseTime_No10.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No10, "ResponseTime_No10")
        Me.ResponseTime_No10.LoggingTime = 0
        Me.ResponseTime_No10.MeasureTime = 5
        Me.ResponseTime_No10.Name = "ResponseTime_No10"
        Me.ResponseTime_No10.Tag = "10"
        '
        'ResponseTime_No09
        '
        Me.ResponseTime_No09.CellConnect = False
        Me.ResponseTime_No09.CellSaveFlag = True
        Me.ResponseTime_No09.CellType = 0
        Me.ResponseTime_No09.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No09, "ResponseTime_No09")
        Me.ResponseTime_No09.LoggingTime = 0
        Me.ResponseTime_No09.MeasureTime = 5
        Me.ResponseTime_No09.Name = "ResponseTime_No09"
        Me.ResponseTime_No09.Tag = "9"
        '
        'ResponseTime_No08
        '
        Me.ResponseTime_No08.CellConnect = False
        Me.ResponseTime_No08.CellSaveFlag = True
        Me.ResponseTime_No08.CellType = 0
        Me.ResponseTime_No08.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No08, "ResponseTime_No08")
        Me.ResponseTime_No08.LoggingTime = 0
        Me.ResponseTime_No08.MeasureTime = 5
        Me.ResponseTime_No08.Name = "ResponseTime_No08"
        Me.ResponseTime_No08.Tag = "8"
        '
        'ResponseTime_No07
        '
        Me.ResponseTime_No07.CellConnect = False
        Me.ResponseTime_No07.CellSaveFlag = True
        Me.ResponseTime_No07.CellType = 0
        Me.ResponseTime_No07.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No07, "ResponseTime_No07")
        Me.ResponseTime_No07.LoggingTime = 0
        Me.ResponseTime_No07.MeasureTime = 5
        Me.ResponseTime_No07.Name = "ResponseTime_No07"
        Me.ResponseTime_No07.Tag = "7"
        '
        'ResponseTime_No06
        '
        Me.ResponseTime_No06.CellConnect = False
        Me.ResponseTime_No06.CellSaveFlag = True
        Me.ResponseTime_No06.CellType = 0
        Me.ResponseTime_No06.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No06, "ResponseTime_No06")
        Me.ResponseTime_No06.LoggingTime = 0
        Me.ResponseTime_No06.MeasureTime = 5
        Me.ResponseTime_No06.Name = "ResponseTime_No06"
        Me.ResponseTime_No06.Tag = "6"
        '
        'ResponseTime_No05
        '
        Me.ResponseTime_No05.CellConnect = False
        Me.ResponseTime_No05.CellSaveFlag = True
        Me.ResponseTime_No05.CellType = 0
        Me.ResponseTime_No05.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No05, "ResponseTime_No05")
        Me.ResponseTime_No05.LoggingTime = 0
        Me.ResponseTime_No05.MeasureTime = 5
        Me.ResponseTime_No05.Name = "ResponseTime_No05"
        Me.ResponseTime_No05.Tag = "5"
        '
        'ResponseTime_No04
        '
        Me.ResponseTime_No04.CellConnect = False
        Me.ResponseTime_No04.CellSaveFlag = True
        Me.ResponseTime_No04.CellType = 0
        Me.ResponseTime_No04.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No04, "ResponseTime_No04")
        Me.ResponseTime_No04.LoggingTime = 0
        Me.ResponseTime_No04.MeasureTime = 5
        Me.ResponseTime_No04.Name = "ResponseTime_No04"
        Me.ResponseTime_No04.Tag = "4"
        '
        'ResponseTime_No16
        '
        Me.ResponseTime_No16.CellConnect = False
        Me.ResponseTime_No16.CellSaveFlag = True
        Me.ResponseTime_No16.CellType = 0
        Me.ResponseTime_No16.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No16, "ResponseTime_No16")
        Me.ResponseTime_No16.LoggingTime = 0
        Me.ResponseTime_No16.MeasureTime = 5
        Me.ResponseTime_No16.Name = "ResponseTime_No16"
        Me.ResponseTime_No16.Tag = "16"
        '
        'ResponseTime_No03
        '
        Me.ResponseTime_No03.CellConnect = False
        Me.ResponseTime_No03.CellSaveFlag = True
        Me.ResponseTime_No03.CellType = 0
        Me.ResponseTime_No03.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No03, "ResponseTime_No03")
        Me.ResponseTime_No03.LoggingTime = 0
        Me.ResponseTime_No03.MeasureTime = 5
        Me.ResponseTime_No03.Name = "ResponseTime_No03"
        Me.ResponseTime_No03.Tag = "3"
        '
        'ResponseTime_No02
        '
        Me.ResponseTime_No02.CellConnect = False
        Me.ResponseTime_No02.CellSaveFlag = True
        Me.ResponseTime_No02.CellType = 0
        Me.ResponseTime_No02.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No02, "ResponseTime_No02")
        Me.ResponseTime_No02.LoggingTime = 0
        Me.ResponseTime_No02.MeasureTime = 5
        Me.ResponseTime_No02.Name = "ResponseTime_No02"
        Me.ResponseTime_No02.Tag = "2"
        '
        'ResponseTime_No01
        '
        Me.ResponseTime_No01.CellConnect = False
        Me.ResponseTime_No01.CellSaveFlag = True
        Me.ResponseTime_No01.CellType = 0
        Me.ResponseTime_No01.CsvFileSaveFlag = True
        resources.ApplyResources(Me.ResponseTime_No01, "ResponseTime_No01")
        Me.ResponseTime_No01.LoggingTime = 0
        Me.ResponseTime_No01.MeasureTime = 5
        Me.ResponseTime_No01.Name = "ResponseTime_No01"
        Me.ResponseTime_No01.Tag = "1"
        '
        'BtnSaveCsvFile
        '
        resources.ApplyResources(Me.BtnSaveCsvFile, "BtnSaveCsvFile")
        Me.BtnSaveCsvFile.Name = "BtnSaveCsvFile"
        Me.BtnSaveCsvFile.UseVisualStyleBackColor = True
        '
        'BtnSaveCell
        '
        resources.ApplyResources(Me.BtnSaveCell, "BtnSaveCell")
        Me.BtnSaveCell.Name = "BtnSaveCell"
        Me.BtnSaveCell.UseVisualStyleBackColor = True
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
        'BtnBack
        '
        resources.ApplyResources(Me.BtnBack, "BtnBack")
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GrpCellType)
        Me.GroupBox1.Controls.Add(Me.BtnAllSet)
        Me.GroupBox1.Controls.Add(Me.LblLoggingTimeTitle)
        Me.GroupBox1.Controls.Add(Me.UdMeasureTime)
        Me.GroupBox1.Controls.Add(Me.LblMeasureTimeTitle)
        Me.GroupBox1.Controls.Add(Me.UdLoggingTime)
        Me.GroupBox1.Controls.Add(Me.LblLoggingTimeUnit)
        Me.GroupBox1.Controls.Add(Me.LblMeasureTimeUnit)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'GrpCellType
        '
        Me.GrpCellType.Controls.Add(Me.OptCellType_AD)
        Me.GrpCellType.Controls.Add(Me.OptCellType_SHT3x)
        resources.ApplyResources(Me.GrpCellType, "GrpCellType")
        Me.GrpCellType.Name = "GrpCellType"
        Me.GrpCellType.TabStop = False
        '
        'OptCellType_AD
        '
        resources.ApplyResources(Me.OptCellType_AD, "OptCellType_AD")
        Me.OptCellType_AD.Name = "OptCellType_AD"
        Me.OptCellType_AD.UseVisualStyleBackColor = True
        '
        'OptCellType_SHT3x
        '
        resources.ApplyResources(Me.OptCellType_SHT3x, "OptCellType_SHT3x")
        Me.OptCellType_SHT3x.Checked = True
        Me.OptCellType_SHT3x.Name = "OptCellType_SHT3x"
        Me.OptCellType_SHT3x.TabStop = True
        Me.OptCellType_SHT3x.UseVisualStyleBackColor = True
        '
        'BtnAllSet
        '
        resources.ApplyResources(Me.BtnAllSet, "BtnAllSet")
        Me.BtnAllSet.Name = "BtnAllSet"
        Me.BtnAllSet.UseVisualStyleBackColor = True
        '
        'LblLoggingTimeTitle
        '
        resources.ApplyResources(Me.LblLoggingTimeTitle, "LblLoggingTimeTitle")
        Me.LblLoggingTimeTitle.Name = "LblLoggingTimeTitle"
        '
        'UdMeasureTime
        '
        resources.ApplyResources(Me.UdMeasureTime, "UdMeasureTime")
        Me.UdMeasureTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.UdMeasureTime.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.UdMeasureTime.Name = "UdMeasureTime"
        Me.UdMeasureTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'LblMeasureTimeTitle
        '
        resources.ApplyResources(Me.LblMeasureTimeTitle, "LblMeasureTimeTitle")
        Me.LblMeasureTimeTitle.Name = "LblMeasureTimeTitle"
        '
        'UdLoggingTime
        '
        resources.ApplyResources(Me.UdLoggingTime, "UdLoggingTime")
        Me.UdLoggingTime.Name = "UdLoggingTime"
        '
        'LblLoggingTimeUnit
        '
        resources.ApplyResources(Me.LblLoggingTimeUnit, "LblLoggingTimeUnit")
        Me.LblLoggingTimeUnit.Name = "LblLoggingTimeUnit"
        '
        'LblMeasureTimeUnit
        '
        resources.ApplyResources(Me.LblMeasureTimeUnit, "LblMeasureTimeUnit")
        Me.LblMeasureTimeUnit.Name = "LblMeasureTimeUnit"
        '
        'TmrInterval
        '
        Me.TmrInterval.Enabled = True
        Me.TmrInterval.Interval = 500
        '
        'GrpSoundPlay
        '
        Me.GrpSoundPlay.Controls.Add(Me.OptSoundPlay_OFF)
        Me.GrpSoundPlay.Controls.Add(Me.OptSoundPlay_ON)
        resources.ApplyResources(Me.GrpSoundPlay, "GrpSoundPlay")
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
        'FrmResponseTime_Multi
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpSoundPlay)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.GrpSample)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmResponseTime_Multi"
        Me.GrpSample.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrpCellType.ResumeLayout(False)
        Me.GrpCellType.PerformLayout()
        CType(Me.UdMeasureTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdLoggingTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSoundPlay.ResumeLayout(False)
        Me.GrpSoundPlay.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnSaveCell As System.Windows.Forms.Button
    Friend WithEvents BtnSaveCsvFile As System.Windows.Forms.Button
    Friend WithEvents ResponseTime_No01 As AW_Multi.ResponseTime
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnAllSet As System.Windows.Forms.Button
    Friend WithEvents LblLoggingTimeTitle As System.Windows.Forms.Label
    Friend WithEvents UdMeasureTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblMeasureTimeTitle As System.Windows.Forms.Label
    Friend WithEvents UdLoggingTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblLoggingTimeUnit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureTimeUnit As System.Windows.Forms.Label
    Friend WithEvents TmrInterval As System.Windows.Forms.Timer
    Friend WithEvents ResponseTime_No15 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No14 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No13 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No12 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No11 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No10 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No09 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No08 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No07 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No06 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No05 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No04 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No16 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No03 As AW_Multi.ResponseTime
    Friend WithEvents ResponseTime_No02 As AW_Multi.ResponseTime
    Friend WithEvents DlgFileSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GrpCellType As System.Windows.Forms.GroupBox
    Friend WithEvents OptCellType_SHT3x As System.Windows.Forms.RadioButton
    Friend WithEvents OptCellType_AD As System.Windows.Forms.RadioButton
    Friend WithEvents GrpSoundPlay As System.Windows.Forms.GroupBox
    Friend WithEvents OptSoundPlay_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents OptSoundPlay_ON As System.Windows.Forms.RadioButton
End Class
