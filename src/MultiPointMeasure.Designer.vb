<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiPointMeasure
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MultiPointMeasure))
        Me.LblLineTypeTitle = New System.Windows.Forms.Label()
        Me.CboLineType = New System.Windows.Forms.ComboBox()
        Me.LblMeasureTimeTitle = New System.Windows.Forms.Label()
        Me.UdMeasureTime = New System.Windows.Forms.NumericUpDown()
        Me.LblMeasureTimeUnit = New System.Windows.Forms.Label()
        Me.LblStdAwInputTitle = New System.Windows.Forms.Label()
        Me.PnlSample = New System.Windows.Forms.Panel()
        Me.LblPointTitle = New System.Windows.Forms.Label()
        Me.LblMeasureAwTitle = New System.Windows.Forms.Label()
        Me.PrgSampleTime = New System.Windows.Forms.ProgressBar()
        Me.LblSampleMessage = New System.Windows.Forms.Label()
        Me.BtnStartStop = New System.Windows.Forms.Button()
        Me.LblSerialNoTitle = New System.Windows.Forms.Label()
        Me.TxtComment = New System.Windows.Forms.TextBox()
        Me.LblMemoTitle = New System.Windows.Forms.Label()
        Me.GrpCoefs = New System.Windows.Forms.GroupBox()
        Me.BtnFileSave = New System.Windows.Forms.Button()
        Me.BtnSet = New System.Windows.Forms.Button()
        Me.BtnCal = New System.Windows.Forms.Button()
        Me.LblResultTitle = New System.Windows.Forms.Label()
        Me.TxtResult = New System.Windows.Forms.TextBox()
        Me.GrpSample = New System.Windows.Forms.GroupBox()
        Me.GrpSampleSet = New System.Windows.Forms.GroupBox()
        Me.UdStabilityJudgeRange = New System.Windows.Forms.NumericUpDown()
        Me.UdStabilityJudgeTime = New System.Windows.Forms.NumericUpDown()
        Me.LblStabilityJudgeTimeUnit = New System.Windows.Forms.Label()
        Me.LblStabilityJudgeRangeTitle = New System.Windows.Forms.Label()
        Me.LblStabilityJudgeTimeTitle = New System.Windows.Forms.Label()
        Me.PnlMessage = New System.Windows.Forms.Panel()
        Me.BtnMessageOK = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.LblMessageTitle = New System.Windows.Forms.Label()
        Me.LblBackColor = New System.Windows.Forms.Label()
        Me.GrpInfo = New System.Windows.Forms.GroupBox()
        Me.UdSerialNo = New AW_Multi.CustomControl()
        Me.TmrMeasure = New System.Windows.Forms.Timer(Me.components)
        CType(Me.UdMeasureTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCoefs.SuspendLayout()
        Me.GrpSample.SuspendLayout()
        Me.GrpSampleSet.SuspendLayout()
        CType(Me.UdStabilityJudgeRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdStabilityJudgeTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMessage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfo.SuspendLayout()
        CType(Me.UdSerialNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblLineTypeTitle
        '
        resources.ApplyResources(Me.LblLineTypeTitle, "LblLineTypeTitle")
        Me.LblLineTypeTitle.Name = "LblLineTypeTitle"
        '
        'CboLineType
        '
        resources.ApplyResources(Me.CboLineType, "CboLineType")
        Me.CboLineType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboLineType.FormattingEnabled = True
        Me.CboLineType.Items.AddRange(New Object() {resources.GetString("CboLineType.Items"), resources.GetString("CboLineType.Items1"), resources.GetString("CboLineType.Items2")})
        Me.CboLineType.Name = "CboLineType"
        '
        'LblMeasureTimeTitle
        '
        resources.ApplyResources(Me.LblMeasureTimeTitle, "LblMeasureTimeTitle")
        Me.LblMeasureTimeTitle.Name = "LblMeasureTimeTitle"
        '
        'UdMeasureTime
        '
        resources.ApplyResources(Me.UdMeasureTime, "UdMeasureTime")
        Me.UdMeasureTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.UdMeasureTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdMeasureTime.Name = "UdMeasureTime"
        Me.UdMeasureTime.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'LblMeasureTimeUnit
        '
        resources.ApplyResources(Me.LblMeasureTimeUnit, "LblMeasureTimeUnit")
        Me.LblMeasureTimeUnit.Name = "LblMeasureTimeUnit"
        '
        'LblStdAwInputTitle
        '
        resources.ApplyResources(Me.LblStdAwInputTitle, "LblStdAwInputTitle")
        Me.LblStdAwInputTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStdAwInputTitle.Name = "LblStdAwInputTitle"
        '
        'PnlSample
        '
        resources.ApplyResources(Me.PnlSample, "PnlSample")
        Me.PnlSample.Name = "PnlSample"
        '
        'LblPointTitle
        '
        resources.ApplyResources(Me.LblPointTitle, "LblPointTitle")
        Me.LblPointTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPointTitle.Name = "LblPointTitle"
        '
        'LblMeasureAwTitle
        '
        resources.ApplyResources(Me.LblMeasureAwTitle, "LblMeasureAwTitle")
        Me.LblMeasureAwTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMeasureAwTitle.Name = "LblMeasureAwTitle"
        '
        'PrgSampleTime
        '
        resources.ApplyResources(Me.PrgSampleTime, "PrgSampleTime")
        Me.PrgSampleTime.Name = "PrgSampleTime"
        '
        'LblSampleMessage
        '
        resources.ApplyResources(Me.LblSampleMessage, "LblSampleMessage")
        Me.LblSampleMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSampleMessage.Name = "LblSampleMessage"
        '
        'BtnStartStop
        '
        resources.ApplyResources(Me.BtnStartStop, "BtnStartStop")
        Me.BtnStartStop.Name = "BtnStartStop"
        Me.BtnStartStop.UseVisualStyleBackColor = True
        '
        'LblSerialNoTitle
        '
        resources.ApplyResources(Me.LblSerialNoTitle, "LblSerialNoTitle")
        Me.LblSerialNoTitle.Name = "LblSerialNoTitle"
        '
        'TxtComment
        '
        resources.ApplyResources(Me.TxtComment, "TxtComment")
        Me.TxtComment.Name = "TxtComment"
        '
        'LblMemoTitle
        '
        resources.ApplyResources(Me.LblMemoTitle, "LblMemoTitle")
        Me.LblMemoTitle.Name = "LblMemoTitle"
        '
        'GrpCoefs
        '
        resources.ApplyResources(Me.GrpCoefs, "GrpCoefs")
        Me.GrpCoefs.Controls.Add(Me.BtnFileSave)
        Me.GrpCoefs.Controls.Add(Me.BtnSet)
        Me.GrpCoefs.Controls.Add(Me.BtnCal)
        Me.GrpCoefs.Controls.Add(Me.LblResultTitle)
        Me.GrpCoefs.Controls.Add(Me.TxtResult)
        Me.GrpCoefs.Name = "GrpCoefs"
        Me.GrpCoefs.TabStop = False
        '
        'BtnFileSave
        '
        resources.ApplyResources(Me.BtnFileSave, "BtnFileSave")
        Me.BtnFileSave.Name = "BtnFileSave"
        '
        'BtnSet
        '
        resources.ApplyResources(Me.BtnSet, "BtnSet")
        Me.BtnSet.Name = "BtnSet"
        '
        'BtnCal
        '
        resources.ApplyResources(Me.BtnCal, "BtnCal")
        Me.BtnCal.Name = "BtnCal"
        '
        'LblResultTitle
        '
        resources.ApplyResources(Me.LblResultTitle, "LblResultTitle")
        Me.LblResultTitle.Name = "LblResultTitle"
        '
        'TxtResult
        '
        resources.ApplyResources(Me.TxtResult, "TxtResult")
        Me.TxtResult.Name = "TxtResult"
        '
        'GrpSample
        '
        resources.ApplyResources(Me.GrpSample, "GrpSample")
        Me.GrpSample.Controls.Add(Me.GrpSampleSet)
        Me.GrpSample.Controls.Add(Me.LblStdAwInputTitle)
        Me.GrpSample.Controls.Add(Me.LblMeasureAwTitle)
        Me.GrpSample.Controls.Add(Me.PrgSampleTime)
        Me.GrpSample.Controls.Add(Me.BtnStartStop)
        Me.GrpSample.Controls.Add(Me.LblSampleMessage)
        Me.GrpSample.Controls.Add(Me.LblPointTitle)
        Me.GrpSample.Controls.Add(Me.PnlSample)
        Me.GrpSample.Name = "GrpSample"
        Me.GrpSample.TabStop = False
        '
        'GrpSampleSet
        '
        resources.ApplyResources(Me.GrpSampleSet, "GrpSampleSet")
        Me.GrpSampleSet.Controls.Add(Me.UdStabilityJudgeRange)
        Me.GrpSampleSet.Controls.Add(Me.UdStabilityJudgeTime)
        Me.GrpSampleSet.Controls.Add(Me.LblStabilityJudgeTimeUnit)
        Me.GrpSampleSet.Controls.Add(Me.LblStabilityJudgeRangeTitle)
        Me.GrpSampleSet.Controls.Add(Me.LblStabilityJudgeTimeTitle)
        Me.GrpSampleSet.Controls.Add(Me.LblLineTypeTitle)
        Me.GrpSampleSet.Controls.Add(Me.CboLineType)
        Me.GrpSampleSet.Controls.Add(Me.LblMeasureTimeTitle)
        Me.GrpSampleSet.Controls.Add(Me.UdMeasureTime)
        Me.GrpSampleSet.Controls.Add(Me.LblMeasureTimeUnit)
        Me.GrpSampleSet.Name = "GrpSampleSet"
        Me.GrpSampleSet.TabStop = False
        '
        'UdStabilityJudgeRange
        '
        resources.ApplyResources(Me.UdStabilityJudgeRange, "UdStabilityJudgeRange")
        Me.UdStabilityJudgeRange.DecimalPlaces = 4
        Me.UdStabilityJudgeRange.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdStabilityJudgeRange.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UdStabilityJudgeRange.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UdStabilityJudgeRange.Name = "UdStabilityJudgeRange"
        Me.UdStabilityJudgeRange.Value = New Decimal(New Integer() {2, 0, 0, 196608})
        '
        'UdStabilityJudgeTime
        '
        resources.ApplyResources(Me.UdStabilityJudgeTime, "UdStabilityJudgeTime")
        Me.UdStabilityJudgeTime.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.UdStabilityJudgeTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdStabilityJudgeTime.Name = "UdStabilityJudgeTime"
        Me.UdStabilityJudgeTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'LblStabilityJudgeTimeUnit
        '
        resources.ApplyResources(Me.LblStabilityJudgeTimeUnit, "LblStabilityJudgeTimeUnit")
        Me.LblStabilityJudgeTimeUnit.Name = "LblStabilityJudgeTimeUnit"
        '
        'LblStabilityJudgeRangeTitle
        '
        resources.ApplyResources(Me.LblStabilityJudgeRangeTitle, "LblStabilityJudgeRangeTitle")
        Me.LblStabilityJudgeRangeTitle.Name = "LblStabilityJudgeRangeTitle"
        '
        'LblStabilityJudgeTimeTitle
        '
        resources.ApplyResources(Me.LblStabilityJudgeTimeTitle, "LblStabilityJudgeTimeTitle")
        Me.LblStabilityJudgeTimeTitle.Name = "LblStabilityJudgeTimeTitle"
        '
        'PnlMessage
        '
        resources.ApplyResources(Me.PnlMessage, "PnlMessage")
        Me.PnlMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlMessage.Controls.Add(Me.BtnMessageOK)
        Me.PnlMessage.Controls.Add(Me.PictureBox1)
        Me.PnlMessage.Controls.Add(Me.LblMessage)
        Me.PnlMessage.Controls.Add(Me.LblMessageTitle)
        Me.PnlMessage.Controls.Add(Me.LblBackColor)
        Me.PnlMessage.Name = "PnlMessage"
        '
        'BtnMessageOK
        '
        resources.ApplyResources(Me.BtnMessageOK, "BtnMessageOK")
        Me.BtnMessageOK.Name = "BtnMessageOK"
        Me.BtnMessageOK.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'LblMessage
        '
        resources.ApplyResources(Me.LblMessage, "LblMessage")
        Me.LblMessage.BackColor = System.Drawing.Color.White
        Me.LblMessage.Name = "LblMessage"
        '
        'LblMessageTitle
        '
        resources.ApplyResources(Me.LblMessageTitle, "LblMessageTitle")
        Me.LblMessageTitle.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.LblMessageTitle.Name = "LblMessageTitle"
        '
        'LblBackColor
        '
        resources.ApplyResources(Me.LblBackColor, "LblBackColor")
        Me.LblBackColor.BackColor = System.Drawing.Color.White
        Me.LblBackColor.Name = "LblBackColor"
        '
        'GrpInfo
        '
        resources.ApplyResources(Me.GrpInfo, "GrpInfo")
        Me.GrpInfo.Controls.Add(Me.UdSerialNo)
        Me.GrpInfo.Controls.Add(Me.LblSerialNoTitle)
        Me.GrpInfo.Controls.Add(Me.LblMemoTitle)
        Me.GrpInfo.Controls.Add(Me.TxtComment)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.TabStop = False
        '
        'UdSerialNo
        '
        resources.ApplyResources(Me.UdSerialNo, "UdSerialNo")
        Me.UdSerialNo.Length = 6
        Me.UdSerialNo.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.UdSerialNo.Name = "UdSerialNo"
        '
        'TmrMeasure
        '
        Me.TmrMeasure.Interval = 1000
        '
        'MultiPointMeasure
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnlMessage)
        Me.Controls.Add(Me.GrpInfo)
        Me.Controls.Add(Me.GrpSample)
        Me.Controls.Add(Me.GrpCoefs)
        Me.Name = "MultiPointMeasure"
        CType(Me.UdMeasureTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCoefs.ResumeLayout(False)
        Me.GrpCoefs.PerformLayout()
        Me.GrpSample.ResumeLayout(False)
        Me.GrpSampleSet.ResumeLayout(False)
        Me.GrpSampleSet.PerformLayout()
        CType(Me.UdStabilityJudgeRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdStabilityJudgeTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMessage.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfo.ResumeLayout(False)
        Me.GrpInfo.PerformLayout()
        CType(Me.UdSerialNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblLineTypeTitle As System.Windows.Forms.Label
    Friend WithEvents LblMeasureTimeTitle As System.Windows.Forms.Label
    Friend WithEvents UdMeasureTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblMeasureTimeUnit As System.Windows.Forms.Label
    Friend WithEvents GrpSample As System.Windows.Forms.GroupBox
    Friend WithEvents GrpCoefs As System.Windows.Forms.GroupBox
    Friend WithEvents BtnFileSave As System.Windows.Forms.Button
    Friend WithEvents BtnSet As System.Windows.Forms.Button
    Friend WithEvents BtnCal As System.Windows.Forms.Button
    Friend WithEvents LblResultTitle As System.Windows.Forms.Label
    Friend WithEvents CboLineType As System.Windows.Forms.ComboBox
    Friend WithEvents GrpSampleSet As System.Windows.Forms.GroupBox
    Friend WithEvents LblStdAwInputTitle As System.Windows.Forms.Label
    Friend WithEvents PnlSample As System.Windows.Forms.Panel
    Friend WithEvents LblPointTitle As System.Windows.Forms.Label
    Friend WithEvents LblMeasureAwTitle As System.Windows.Forms.Label
    Friend WithEvents BtnStartStop As System.Windows.Forms.Button
    Friend WithEvents PrgSampleTime As System.Windows.Forms.ProgressBar
    Friend WithEvents LblSampleMessage As System.Windows.Forms.Label
    Friend WithEvents TxtComment As System.Windows.Forms.TextBox
    Friend WithEvents LblMemoTitle As System.Windows.Forms.Label
    Friend WithEvents LblSerialNoTitle As System.Windows.Forms.Label
    Friend WithEvents TxtResult As System.Windows.Forms.TextBox
    Friend WithEvents GrpInfo As System.Windows.Forms.GroupBox
    Friend WithEvents UdSerialNo As AW_Multi.CustomControl
    Friend WithEvents PnlMessage As System.Windows.Forms.Panel
    Friend WithEvents LblMessageTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents BtnMessageOK As System.Windows.Forms.Button
    Friend WithEvents LblBackColor As System.Windows.Forms.Label
    Friend WithEvents TmrMeasure As System.Windows.Forms.Timer
    Friend WithEvents LblStabilityJudgeTimeTitle As System.Windows.Forms.Label
    Friend WithEvents LblStabilityJudgeRangeTitle As System.Windows.Forms.Label
    Friend WithEvents LblStabilityJudgeTimeUnit As System.Windows.Forms.Label
    Friend WithEvents UdStabilityJudgeTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents UdStabilityJudgeRange As System.Windows.Forms.NumericUpDown
End Class
