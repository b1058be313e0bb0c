<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResponseTime
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResponseTime))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GrpSample = New System.Windows.Forms.GroupBox()
        Me.BtnSoundStop = New System.Windows.Forms.Button()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.LblPrgressTitle = New System.Windows.Forms.Label()
        Me.DgvMeasureData = New System.Windows.Forms.DataGridView()
        Me.PrgSampleTime = New System.Windows.Forms.ProgressBar()
        Me.LblLoggingTimeTitle = New System.Windows.Forms.Label()
        Me.UdMeasureTime = New System.Windows.Forms.NumericUpDown()
        Me.LblMeasureTimeTitle = New System.Windows.Forms.Label()
        Me.UdLoggingTime = New System.Windows.Forms.NumericUpDown()
        Me.LblLoggingTimeUnit = New System.Windows.Forms.Label()
        Me.LblMeasureTimeUnit = New System.Windows.Forms.Label()
        Me.GrpMeasure = New System.Windows.Forms.GroupBox()
        Me.LblCellTempUnit = New System.Windows.Forms.Label()
        Me.LblAwUnit = New System.Windows.Forms.Label()
        Me.LblCellTemp = New System.Windows.Forms.Label()
        Me.LblAw = New System.Windows.Forms.Label()
        Me.LblCellTempTitle = New System.Windows.Forms.Label()
        Me.LblAwTitle = New System.Windows.Forms.Label()
        Me.GrpResult = New System.Windows.Forms.GroupBox()
        Me.LblResponseTimeAdjUnit = New System.Windows.Forms.Label()
        Me.LblResponseTimeAdjValue = New System.Windows.Forms.Label()
        Me.LblResponseTimeAdjTitle = New System.Windows.Forms.Label()
        Me.LblResponseTimeTitle = New System.Windows.Forms.Label()
        Me.LblResponseTimeUnit = New System.Windows.Forms.Label()
        Me.LblMeasureTimeValue = New System.Windows.Forms.Label()
        Me.Lbl5minUnit = New System.Windows.Forms.Label()
        Me.LblMeasure5minValue = New System.Windows.Forms.Label()
        Me.Lbl5minTitle = New System.Windows.Forms.Label()
        Me.TmrProcess = New System.Windows.Forms.Timer(Me.components)
        Me.TmrSampleInterval = New System.Windows.Forms.Timer(Me.components)
        Me.GrpCellType = New System.Windows.Forms.GroupBox()
        Me.OptCellType_AD = New System.Windows.Forms.RadioButton()
        Me.OptCellType_SHT3x = New System.Windows.Forms.RadioButton()
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ElapsedTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCellTemp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCellAw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTemp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHumi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrpSample.SuspendLayout()
        CType(Me.DgvMeasureData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdMeasureTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdLoggingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpMeasure.SuspendLayout()
        Me.GrpResult.SuspendLayout()
        Me.GrpCellType.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpSample
        '
        Me.GrpSample.Controls.Add(Me.BtnSoundStop)
        Me.GrpSample.Controls.Add(Me.LblMessage)
        Me.GrpSample.Controls.Add(Me.LblPrgressTitle)
        Me.GrpSample.Controls.Add(Me.DgvMeasureData)
        Me.GrpSample.Controls.Add(Me.PrgSampleTime)
        Me.GrpSample.Controls.Add(Me.LblLoggingTimeTitle)
        Me.GrpSample.Controls.Add(Me.UdMeasureTime)
        Me.GrpSample.Controls.Add(Me.LblMeasureTimeTitle)
        Me.GrpSample.Controls.Add(Me.UdLoggingTime)
        Me.GrpSample.Controls.Add(Me.LblLoggingTimeUnit)
        Me.GrpSample.Controls.Add(Me.LblMeasureTimeUnit)
        resources.ApplyResources(Me.GrpSample, "GrpSample")
        Me.GrpSample.Name = "GrpSample"
        Me.GrpSample.TabStop = False
        '
        'BtnSoundStop
        '
        resources.ApplyResources(Me.BtnSoundStop, "BtnSoundStop")
        Me.BtnSoundStop.Name = "BtnSoundStop"
        Me.BtnSoundStop.UseVisualStyleBackColor = True
        '
        'LblMessage
        '
        resources.ApplyResources(Me.LblMessage, "LblMessage")
        Me.LblMessage.ForeColor = System.Drawing.Color.Red
        Me.LblMessage.Name = "LblMessage"
        '
        'LblPrgressTitle
        '
        resources.ApplyResources(Me.LblPrgressTitle, "LblPrgressTitle")
        Me.LblPrgressTitle.Name = "LblPrgressTitle"
        '
        'DgvMeasureData
        '
        Me.DgvMeasureData.AllowUserToAddRows = False
        Me.DgvMeasureData.AllowUserToDeleteRows = False
        Me.DgvMeasureData.AllowUserToResizeColumns = False
        Me.DgvMeasureData.AllowUserToResizeRows = False
        Me.DgvMeasureData.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvMeasureData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DgvMeasureData, "DgvMeasureData")
        Me.DgvMeasureData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvMeasureData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.ElapsedTime, Me.colCellTemp, Me.colCellAw, Me.colTemp, Me.colHumi})
        Me.DgvMeasureData.MultiSelect = False
        Me.DgvMeasureData.Name = "DgvMeasureData"
        Me.DgvMeasureData.ReadOnly = True
        Me.DgvMeasureData.RowHeadersVisible = False
        Me.DgvMeasureData.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvMeasureData.RowTemplate.Height = 21
        Me.DgvMeasureData.RowTemplate.ReadOnly = True
        Me.DgvMeasureData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvMeasureData.TabStop = False
        '
        'PrgSampleTime
        '
        resources.ApplyResources(Me.PrgSampleTime, "PrgSampleTime")
        Me.PrgSampleTime.Name = "PrgSampleTime"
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
        'GrpMeasure
        '
        Me.GrpMeasure.Controls.Add(Me.LblCellTempUnit)
        Me.GrpMeasure.Controls.Add(Me.LblAwUnit)
        Me.GrpMeasure.Controls.Add(Me.LblCellTemp)
        Me.GrpMeasure.Controls.Add(Me.LblAw)
        Me.GrpMeasure.Controls.Add(Me.LblCellTempTitle)
        Me.GrpMeasure.Controls.Add(Me.LblAwTitle)
        resources.ApplyResources(Me.GrpMeasure, "GrpMeasure")
        Me.GrpMeasure.Name = "GrpMeasure"
        Me.GrpMeasure.TabStop = False
        '
        'LblCellTempUnit
        '
        resources.ApplyResources(Me.LblCellTempUnit, "LblCellTempUnit")
        Me.LblCellTempUnit.Name = "LblCellTempUnit"
        '
        'LblAwUnit
        '
        resources.ApplyResources(Me.LblAwUnit, "LblAwUnit")
        Me.LblAwUnit.Name = "LblAwUnit"
        '
        'LblCellTemp
        '
        resources.ApplyResources(Me.LblCellTemp, "LblCellTemp")
        Me.LblCellTemp.Name = "LblCellTemp"
        '
        'LblAw
        '
        resources.ApplyResources(Me.LblAw, "LblAw")
        Me.LblAw.Name = "LblAw"
        '
        'LblCellTempTitle
        '
        resources.ApplyResources(Me.LblCellTempTitle, "LblCellTempTitle")
        Me.LblCellTempTitle.Name = "LblCellTempTitle"
        '
        'LblAwTitle
        '
        resources.ApplyResources(Me.LblAwTitle, "LblAwTitle")
        Me.LblAwTitle.Name = "LblAwTitle"
        '
        'GrpResult
        '
        Me.GrpResult.Controls.Add(Me.LblResponseTimeAdjUnit)
        Me.GrpResult.Controls.Add(Me.LblResponseTimeAdjValue)
        Me.GrpResult.Controls.Add(Me.LblResponseTimeAdjTitle)
        Me.GrpResult.Controls.Add(Me.LblResponseTimeTitle)
        Me.GrpResult.Controls.Add(Me.LblResponseTimeUnit)
        Me.GrpResult.Controls.Add(Me.LblMeasureTimeValue)
        Me.GrpResult.Controls.Add(Me.Lbl5minUnit)
        Me.GrpResult.Controls.Add(Me.LblMeasure5minValue)
        Me.GrpResult.Controls.Add(Me.Lbl5minTitle)
        resources.ApplyResources(Me.GrpResult, "GrpResult")
        Me.GrpResult.Name = "GrpResult"
        Me.GrpResult.TabStop = False
        '
        'LblResponseTimeAdjUnit
        '
        resources.ApplyResources(Me.LblResponseTimeAdjUnit, "LblResponseTimeAdjUnit")
        Me.LblResponseTimeAdjUnit.Name = "LblResponseTimeAdjUnit"
        '
        'LblResponseTimeAdjValue
        '
        Me.LblResponseTimeAdjValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblResponseTimeAdjValue, "LblResponseTimeAdjValue")
        Me.LblResponseTimeAdjValue.Name = "LblResponseTimeAdjValue"
        '
        'LblResponseTimeAdjTitle
        '
        resources.ApplyResources(Me.LblResponseTimeAdjTitle, "LblResponseTimeAdjTitle")
        Me.LblResponseTimeAdjTitle.Name = "LblResponseTimeAdjTitle"
        '
        'LblResponseTimeTitle
        '
        resources.ApplyResources(Me.LblResponseTimeTitle, "LblResponseTimeTitle")
        Me.LblResponseTimeTitle.Name = "LblResponseTimeTitle"
        '
        'LblResponseTimeUnit
        '
        resources.ApplyResources(Me.LblResponseTimeUnit, "LblResponseTimeUnit")
        Me.LblResponseTimeUnit.Name = "LblResponseTimeUnit"
        '
        'LblMeasureTimeValue
        '
        Me.LblMeasureTimeValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblMeasureTimeValue, "LblMeasureTimeValue")
        Me.LblMeasureTimeValue.Name = "LblMeasureTimeValue"
        '
        'Lbl5minUnit
        '
        resources.ApplyResources(Me.Lbl5minUnit, "Lbl5minUnit")
        Me.Lbl5minUnit.Name = "Lbl5minUnit"
        '
        'LblMeasure5minValue
        '
        Me.LblMeasure5minValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblMeasure5minValue, "LblMeasure5minValue")
        Me.LblMeasure5minValue.Name = "LblMeasure5minValue"
        '
        'Lbl5minTitle
        '
        resources.ApplyResources(Me.Lbl5minTitle, "Lbl5minTitle")
        Me.Lbl5minTitle.Name = "Lbl5minTitle"
        '
        'TmrProcess
        '
        Me.TmrProcess.Enabled = True
        Me.TmrProcess.Interval = 500
        '
        'TmrSampleInterval
        '
        Me.TmrSampleInterval.Interval = 1000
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
        Me.OptCellType_AD.TabStop = True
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
        'No
        '
        Me.No.DataPropertyName = "No"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.NullValue = Nothing
        Me.No.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.No, "No")
        Me.No.Name = "No"
        Me.No.ReadOnly = True
        Me.No.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ElapsedTime
        '
        Me.ElapsedTime.DataPropertyName = "ElapsedTime"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ElapsedTime.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.ElapsedTime, "ElapsedTime")
        Me.ElapsedTime.Name = "ElapsedTime"
        Me.ElapsedTime.ReadOnly = True
        '
        'colCellTemp
        '
        Me.colCellTemp.DataPropertyName = "CellTemp"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "0.0"
        Me.colCellTemp.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.colCellTemp, "colCellTemp")
        Me.colCellTemp.Name = "colCellTemp"
        Me.colCellTemp.ReadOnly = True
        Me.colCellTemp.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colCellTemp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCellAw
        '
        Me.colCellAw.DataPropertyName = "CellAw"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "0.000"
        Me.colCellAw.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.colCellAw, "colCellAw")
        Me.colCellAw.Name = "colCellAw"
        Me.colCellAw.ReadOnly = True
        Me.colCellAw.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colCellAw.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colTemp
        '
        Me.colTemp.DataPropertyName = "Temp"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "0.0"
        Me.colTemp.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.colTemp, "colTemp")
        Me.colTemp.Name = "colTemp"
        Me.colTemp.ReadOnly = True
        Me.colTemp.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colTemp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colHumi
        '
        Me.colHumi.DataPropertyName = "Humi"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "0.0"
        Me.colHumi.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.colHumi, "colHumi")
        Me.colHumi.Name = "colHumi"
        Me.colHumi.ReadOnly = True
        Me.colHumi.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colHumi.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ResponseTime
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrpCellType)
        Me.Controls.Add(Me.GrpResult)
        Me.Controls.Add(Me.GrpMeasure)
        Me.Controls.Add(Me.GrpSample)
        Me.Name = "ResponseTime"
        Me.GrpSample.ResumeLayout(False)
        Me.GrpSample.PerformLayout()
        CType(Me.DgvMeasureData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdMeasureTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdLoggingTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpMeasure.ResumeLayout(False)
        Me.GrpMeasure.PerformLayout()
        Me.GrpResult.ResumeLayout(False)
        Me.GrpResult.PerformLayout()
        Me.GrpCellType.ResumeLayout(False)
        Me.GrpCellType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpSample As GroupBox
    Friend WithEvents LblLoggingTimeTitle As Label
    Friend WithEvents UdMeasureTime As NumericUpDown
    Friend WithEvents LblMeasureTimeTitle As Label
    Friend WithEvents UdLoggingTime As NumericUpDown
    Friend WithEvents LblLoggingTimeUnit As Label
    Friend WithEvents LblMeasureTimeUnit As Label
    Friend WithEvents LblPrgressTitle As Label
    Friend WithEvents DgvMeasureData As DataGridView
    Friend WithEvents PrgSampleTime As ProgressBar
    Friend WithEvents LblMessage As Label
    Friend WithEvents GrpMeasure As GroupBox
    Friend WithEvents LblCellTempUnit As Label
    Friend WithEvents LblAwUnit As Label
    Friend WithEvents LblCellTemp As Label
    Friend WithEvents LblAw As Label
    Friend WithEvents LblCellTempTitle As Label
    Friend WithEvents LblAwTitle As Label
    Friend WithEvents GrpResult As GroupBox
    Friend WithEvents LblResponseTimeAdjUnit As Label
    Friend WithEvents LblResponseTimeAdjValue As Label
    Friend WithEvents LblResponseTimeAdjTitle As Label
    Friend WithEvents LblResponseTimeTitle As Label
    Friend WithEvents LblResponseTimeUnit As Label
    Friend WithEvents LblMeasureTimeValue As Label
    Friend WithEvents Lbl5minUnit As Label
    Friend WithEvents LblMeasure5minValue As Label
    Friend WithEvents Lbl5minTitle As Label
    Friend WithEvents SampleTime As DataGridViewTextBoxColumn
    Friend WithEvents TmrProcess As Timer
    Friend WithEvents TmrSampleInterval As Timer
    Friend WithEvents GrpCellType As GroupBox
    Friend WithEvents OptCellType_AD As RadioButton
    Friend WithEvents OptCellType_SHT3x As RadioButton
    Friend WithEvents BtnSoundStop As Button
    Friend WithEvents No As DataGridViewTextBoxColumn
    Friend WithEvents ElapsedTime As DataGridViewTextBoxColumn
    Friend WithEvents colCellTemp As DataGridViewTextBoxColumn
    Friend WithEvents colCellAw As DataGridViewTextBoxColumn
    Friend WithEvents colTemp As DataGridViewTextBoxColumn
    Friend WithEvents colHumi As DataGridViewTextBoxColumn
End Class
