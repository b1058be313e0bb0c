<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCellManage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCellManage))
        Me.lblBackTitle = New System.Windows.Forms.Label()
        Me.LblFileLoadTitle = New System.Windows.Forms.Label()
        Me.LblCellLoadTitle = New System.Windows.Forms.Label()
        Me.LblCellSaveTitle = New System.Windows.Forms.Label()
        Me.DlgFileLoad = New System.Windows.Forms.OpenFileDialog()
        Me.BtnCellSave = New System.Windows.Forms.Button()
        Me.BtnCellLoad = New System.Windows.Forms.Button()
        Me.BtnFileLoad = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.BtnFileSave = New System.Windows.Forms.Button()
        Me.LblFileSaveTitle = New System.Windows.Forms.Label()
        Me.DlgFileSave = New System.Windows.Forms.SaveFileDialog()
        Me.GrpCellInit = New System.Windows.Forms.GroupBox()
        Me.ChkStabilitySpan = New System.Windows.Forms.CheckBox()
        Me.BtnCellInitExec = New System.Windows.Forms.Button()
        Me.ChkResponseTime = New System.Windows.Forms.CheckBox()
        Me.ChkQuickSpan = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CboChSelect = New System.Windows.Forms.ComboBox()
        Me.GrpFileInfo = New System.Windows.Forms.GroupBox()
        Me.LblQuickAdjAw3 = New System.Windows.Forms.Label()
        Me.LblQuickAdjAw2 = New System.Windows.Forms.Label()
        Me.LblQuickAdjAw1 = New System.Windows.Forms.Label()
        Me.LblQuickStdAw3 = New System.Windows.Forms.Label()
        Me.LblQuickStdAw2 = New System.Windows.Forms.Label()
        Me.LblQuickStdAw1 = New System.Windows.Forms.Label()
        Me.LblQuickStdAwTitle = New System.Windows.Forms.Label()
        Me.LblQuickPointTitle = New System.Windows.Forms.Label()
        Me.LblQuickAdjAwTitle = New System.Windows.Forms.Label()
        Me.LblQuickPoint3 = New System.Windows.Forms.Label()
        Me.LblQuickPoint2 = New System.Windows.Forms.Label()
        Me.LblQuickPoint1 = New System.Windows.Forms.Label()
        Me.LblStabilityAdjAw3 = New System.Windows.Forms.Label()
        Me.LblStabilityAdjAw2 = New System.Windows.Forms.Label()
        Me.LblStabilityAdjAw1 = New System.Windows.Forms.Label()
        Me.LblStabilityStdAw3 = New System.Windows.Forms.Label()
        Me.LblStabilityStdAw2 = New System.Windows.Forms.Label()
        Me.LblStabilityStdAw1 = New System.Windows.Forms.Label()
        Me.LblStabilityStdAwTitle = New System.Windows.Forms.Label()
        Me.LblStabilityPointTitle = New System.Windows.Forms.Label()
        Me.LblStabilityAdjAwTitle = New System.Windows.Forms.Label()
        Me.LblStabilityPoint3 = New System.Windows.Forms.Label()
        Me.LblStabilityPoint2 = New System.Windows.Forms.Label()
        Me.LblStabilityPoint1 = New System.Windows.Forms.Label()
        Me.UdSerialNo = New AW_Multi.CustomControl()
        Me.LblQuickLineTypeTitle = New System.Windows.Forms.Label()
        Me.LblStabilityLineTypeTitle = New System.Windows.Forms.Label()
        Me.TxtOperatorName = New System.Windows.Forms.TextBox()
        Me.LblOperatorNameTitle = New System.Windows.Forms.Label()
        Me.LblStabilityLineType = New System.Windows.Forms.Label()
        Me.LblAwStabilityCoefsTitle = New System.Windows.Forms.Label()
        Me.TxtComment = New System.Windows.Forms.TextBox()
        Me.LblCommentTitle = New System.Windows.Forms.Label()
        Me.LblResponseTimeAdjValueUnit = New System.Windows.Forms.Label()
        Me.LblResponseTimeAdjValue = New System.Windows.Forms.Label()
        Me.LblResponseTimeAdjValueTitle = New System.Windows.Forms.Label()
        Me.LblMeasureTimeValueUnit = New System.Windows.Forms.Label()
        Me.LblMeasureTimeValue = New System.Windows.Forms.Label()
        Me.LblMeasureTimeValueTitle = New System.Windows.Forms.Label()
        Me.LblMeasure5MinValueUnit = New System.Windows.Forms.Label()
        Me.LblMeasure5MinValue = New System.Windows.Forms.Label()
        Me.LblQuickLineType = New System.Windows.Forms.Label()
        Me.LblMeasure5MinValueTitle = New System.Windows.Forms.Label()
        Me.LblAwQuickCoefsTitle = New System.Windows.Forms.Label()
        Me.LbSerialNoTitle = New System.Windows.Forms.Label()
        Me.GrpCellInit.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GrpFileInfo.SuspendLayout()
        CType(Me.UdSerialNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBackTitle
        '
        resources.ApplyResources(Me.lblBackTitle, "lblBackTitle")
        Me.lblBackTitle.Name = "lblBackTitle"
        '
        'LblFileLoadTitle
        '
        resources.ApplyResources(Me.LblFileLoadTitle, "LblFileLoadTitle")
        Me.LblFileLoadTitle.Name = "LblFileLoadTitle"
        '
        'LblCellLoadTitle
        '
        resources.ApplyResources(Me.LblCellLoadTitle, "LblCellLoadTitle")
        Me.LblCellLoadTitle.Name = "LblCellLoadTitle"
        '
        'LblCellSaveTitle
        '
        resources.ApplyResources(Me.LblCellSaveTitle, "LblCellSaveTitle")
        Me.LblCellSaveTitle.Name = "LblCellSaveTitle"
        '
        'DlgFileLoad
        '
        Me.DlgFileLoad.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.DlgFileLoad, "DlgFileLoad")
        '
        'BtnCellSave
        '
        resources.ApplyResources(Me.BtnCellSave, "BtnCellSave")
        Me.BtnCellSave.Image = My.Resources.Resources.imgCellSave
        Me.BtnCellSave.Name = "BtnCellSave"
        Me.BtnCellSave.UseVisualStyleBackColor = True
        '
        'BtnCellLoad
        '
        resources.ApplyResources(Me.BtnCellLoad, "BtnCellLoad")
        Me.BtnCellLoad.Image = My.Resources.Resources.imgCellLoad
        Me.BtnCellLoad.Name = "BtnCellLoad"
        Me.BtnCellLoad.UseVisualStyleBackColor = True
        '
        'BtnFileLoad
        '
        resources.ApplyResources(Me.BtnFileLoad, "BtnFileLoad")
        Me.BtnFileLoad.Image = My.Resources.Resources.imgFileLoad
        Me.BtnFileLoad.Name = "BtnFileLoad"
        Me.BtnFileLoad.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        resources.ApplyResources(Me.BtnBack, "BtnBack")
        Me.BtnBack.Image = My.Resources.Resources.imgBack
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'BtnFileSave
        '
        resources.ApplyResources(Me.BtnFileSave, "BtnFileSave")
        Me.BtnFileSave.Image = My.Resources.Resources.imgFileSave
        Me.BtnFileSave.Name = "BtnFileSave"
        Me.BtnFileSave.UseVisualStyleBackColor = True
        '
        'LblFileSaveTitle
        '
        resources.ApplyResources(Me.LblFileSaveTitle, "LblFileSaveTitle")
        Me.LblFileSaveTitle.Name = "LblFileSaveTitle"
        '
        'DlgFileSave
        '
        resources.ApplyResources(Me.DlgFileSave, "DlgFileSave")
        '
        'GrpCellInit
        '
        resources.ApplyResources(Me.GrpCellInit, "GrpCellInit")
        Me.GrpCellInit.Controls.Add(Me.ChkStabilitySpan)
        Me.GrpCellInit.Controls.Add(Me.BtnCellInitExec)
        Me.GrpCellInit.Controls.Add(Me.ChkResponseTime)
        Me.GrpCellInit.Controls.Add(Me.ChkQuickSpan)
        Me.GrpCellInit.Name = "GrpCellInit"
        Me.GrpCellInit.TabStop = False
        '
        'ChkStabilitySpan
        '
        resources.ApplyResources(Me.ChkStabilitySpan, "ChkStabilitySpan")
        Me.ChkStabilitySpan.Name = "ChkStabilitySpan"
        Me.ChkStabilitySpan.UseVisualStyleBackColor = True
        '
        'BtnCellInitExec
        '
        resources.ApplyResources(Me.BtnCellInitExec, "BtnCellInitExec")
        Me.BtnCellInitExec.Name = "BtnCellInitExec"
        Me.BtnCellInitExec.UseVisualStyleBackColor = True
        '
        'ChkResponseTime
        '
        resources.ApplyResources(Me.ChkResponseTime, "ChkResponseTime")
        Me.ChkResponseTime.Name = "ChkResponseTime"
        Me.ChkResponseTime.UseVisualStyleBackColor = True
        '
        'ChkQuickSpan
        '
        resources.ApplyResources(Me.ChkQuickSpan, "ChkQuickSpan")
        Me.ChkQuickSpan.Name = "ChkQuickSpan"
        Me.ChkQuickSpan.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.CboChSelect)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'CboChSelect
        '
        resources.ApplyResources(Me.CboChSelect, "CboChSelect")
        Me.CboChSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboChSelect.FormattingEnabled = True
        Me.CboChSelect.Items.AddRange(New Object() {resources.GetString("CboChSelect.Items"), resources.GetString("CboChSelect.Items1"), resources.GetString("CboChSelect.Items2"), resources.GetString("CboChSelect.Items3"), resources.GetString("CboChSelect.Items4"), resources.GetString("CboChSelect.Items5"), resources.GetString("CboChSelect.Items6"), resources.GetString("CboChSelect.Items7"), resources.GetString("CboChSelect.Items8"), resources.GetString("CboChSelect.Items9"), resources.GetString("CboChSelect.Items10"), resources.GetString("CboChSelect.Items11"), resources.GetString("CboChSelect.Items12"), resources.GetString("CboChSelect.Items13"), resources.GetString("CboChSelect.Items14"), resources.GetString("CboChSelect.Items15")})
        Me.CboChSelect.Name = "CboChSelect"
        '
        'GrpFileInfo
        '
        resources.ApplyResources(Me.GrpFileInfo, "GrpFileInfo")
        Me.GrpFileInfo.Controls.Add(Me.LblQuickAdjAw3)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickAdjAw2)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickAdjAw1)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickStdAw3)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickStdAw2)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickStdAw1)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickStdAwTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickPointTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickAdjAwTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickPoint3)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickPoint2)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickPoint1)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityAdjAw3)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityAdjAw2)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityAdjAw1)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityStdAw3)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityStdAw2)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityStdAw1)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityStdAwTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityPointTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityAdjAwTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityPoint3)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityPoint2)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityPoint1)
        Me.GrpFileInfo.Controls.Add(Me.UdSerialNo)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickLineTypeTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityLineTypeTitle)
        Me.GrpFileInfo.Controls.Add(Me.TxtOperatorName)
        Me.GrpFileInfo.Controls.Add(Me.LblOperatorNameTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblStabilityLineType)
        Me.GrpFileInfo.Controls.Add(Me.LblAwStabilityCoefsTitle)
        Me.GrpFileInfo.Controls.Add(Me.TxtComment)
        Me.GrpFileInfo.Controls.Add(Me.LblCommentTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblResponseTimeAdjValueUnit)
        Me.GrpFileInfo.Controls.Add(Me.LblResponseTimeAdjValue)
        Me.GrpFileInfo.Controls.Add(Me.LblResponseTimeAdjValueTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblMeasureTimeValueUnit)
        Me.GrpFileInfo.Controls.Add(Me.LblMeasureTimeValue)
        Me.GrpFileInfo.Controls.Add(Me.LblMeasureTimeValueTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblMeasure5MinValueUnit)
        Me.GrpFileInfo.Controls.Add(Me.LblMeasure5MinValue)
        Me.GrpFileInfo.Controls.Add(Me.LblQuickLineType)
        Me.GrpFileInfo.Controls.Add(Me.LblMeasure5MinValueTitle)
        Me.GrpFileInfo.Controls.Add(Me.LblAwQuickCoefsTitle)
        Me.GrpFileInfo.Controls.Add(Me.LbSerialNoTitle)
        Me.GrpFileInfo.Name = "GrpFileInfo"
        Me.GrpFileInfo.TabStop = False
        '
        'LblQuickAdjAw3
        '
        resources.ApplyResources(Me.LblQuickAdjAw3, "LblQuickAdjAw3")
        Me.LblQuickAdjAw3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickAdjAw3.Name = "LblQuickAdjAw3"
        '
        'LblQuickAdjAw2
        '
        resources.ApplyResources(Me.LblQuickAdjAw2, "LblQuickAdjAw2")
        Me.LblQuickAdjAw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickAdjAw2.Name = "LblQuickAdjAw2"
        '
        'LblQuickAdjAw1
        '
        resources.ApplyResources(Me.LblQuickAdjAw1, "LblQuickAdjAw1")
        Me.LblQuickAdjAw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickAdjAw1.Name = "LblQuickAdjAw1"
        '
        'LblQuickStdAw3
        '
        resources.ApplyResources(Me.LblQuickStdAw3, "LblQuickStdAw3")
        Me.LblQuickStdAw3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickStdAw3.Name = "LblQuickStdAw3"
        '
        'LblQuickStdAw2
        '
        resources.ApplyResources(Me.LblQuickStdAw2, "LblQuickStdAw2")
        Me.LblQuickStdAw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickStdAw2.Name = "LblQuickStdAw2"
        '
        'LblQuickStdAw1
        '
        resources.ApplyResources(Me.LblQuickStdAw1, "LblQuickStdAw1")
        Me.LblQuickStdAw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickStdAw1.Name = "LblQuickStdAw1"
        '
        'LblQuickStdAwTitle
        '
        resources.ApplyResources(Me.LblQuickStdAwTitle, "LblQuickStdAwTitle")
        Me.LblQuickStdAwTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickStdAwTitle.Name = "LblQuickStdAwTitle"
        '
        'LblQuickPointTitle
        '
        resources.ApplyResources(Me.LblQuickPointTitle, "LblQuickPointTitle")
        Me.LblQuickPointTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickPointTitle.Name = "LblQuickPointTitle"
        '
        'LblQuickAdjAwTitle
        '
        resources.ApplyResources(Me.LblQuickAdjAwTitle, "LblQuickAdjAwTitle")
        Me.LblQuickAdjAwTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickAdjAwTitle.Name = "LblQuickAdjAwTitle"
        '
        'LblQuickPoint3
        '
        resources.ApplyResources(Me.LblQuickPoint3, "LblQuickPoint3")
        Me.LblQuickPoint3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickPoint3.Name = "LblQuickPoint3"
        '
        'LblQuickPoint2
        '
        resources.ApplyResources(Me.LblQuickPoint2, "LblQuickPoint2")
        Me.LblQuickPoint2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickPoint2.Name = "LblQuickPoint2"
        '
        'LblQuickPoint1
        '
        resources.ApplyResources(Me.LblQuickPoint1, "LblQuickPoint1")
        Me.LblQuickPoint1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQuickPoint1.Name = "LblQuickPoint1"
        '
        'LblStabilityAdjAw3
        '
        resources.ApplyResources(Me.LblStabilityAdjAw3, "LblStabilityAdjAw3")
        Me.LblStabilityAdjAw3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityAdjAw3.Name = "LblStabilityAdjAw3"
        '
        'LblStabilityAdjAw2
        '
        resources.ApplyResources(Me.LblStabilityAdjAw2, "LblStabilityAdjAw2")
        Me.LblStabilityAdjAw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityAdjAw2.Name = "LblStabilityAdjAw2"
        '
        'LblStabilityAdjAw1
        '
        resources.ApplyResources(Me.LblStabilityAdjAw1, "LblStabilityAdjAw1")
        Me.LblStabilityAdjAw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityAdjAw1.Name = "LblStabilityAdjAw1"
        '
        'LblStabilityStdAw3
        '
        resources.ApplyResources(Me.LblStabilityStdAw3, "LblStabilityStdAw3")
        Me.LblStabilityStdAw3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityStdAw3.Name = "LblStabilityStdAw3"
        '
        'LblStabilityStdAw2
        '
        resources.ApplyResources(Me.LblStabilityStdAw2, "LblStabilityStdAw2")
        Me.LblStabilityStdAw2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityStdAw2.Name = "LblStabilityStdAw2"
        '
        'LblStabilityStdAw1
        '
        resources.ApplyResources(Me.LblStabilityStdAw1, "LblStabilityStdAw1")
        Me.LblStabilityStdAw1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityStdAw1.Name = "LblStabilityStdAw1"
        '
        'LblStabilityStdAwTitle
        '
        resources.ApplyResources(Me.LblStabilityStdAwTitle, "LblStabilityStdAwTitle")
        Me.LblStabilityStdAwTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityStdAwTitle.Name = "LblStabilityStdAwTitle"
        '
        'LblStabilityPointTitle
        '
        resources.ApplyResources(Me.LblStabilityPointTitle, "LblStabilityPointTitle")
        Me.LblStabilityPointTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityPointTitle.Name = "LblStabilityPointTitle"
        '
        'LblStabilityAdjAwTitle
        '
        resources.ApplyResources(Me.LblStabilityAdjAwTitle, "LblStabilityAdjAwTitle")
        Me.LblStabilityAdjAwTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityAdjAwTitle.Name = "LblStabilityAdjAwTitle"
        '
        'LblStabilityPoint3
        '
        resources.ApplyResources(Me.LblStabilityPoint3, "LblStabilityPoint3")
        Me.LblStabilityPoint3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityPoint3.Name = "LblStabilityPoint3"
        '
        'LblStabilityPoint2
        '
        resources.ApplyResources(Me.LblStabilityPoint2, "LblStabilityPoint2")
        Me.LblStabilityPoint2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityPoint2.Name = "LblStabilityPoint2"
        '
        'LblStabilityPoint1
        '
        resources.ApplyResources(Me.LblStabilityPoint1, "LblStabilityPoint1")
        Me.LblStabilityPoint1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblStabilityPoint1.Name = "LblStabilityPoint1"
        '
        'UdSerialNo
        '
        resources.ApplyResources(Me.UdSerialNo, "UdSerialNo")
        Me.UdSerialNo.Length = 6
        Me.UdSerialNo.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.UdSerialNo.Name = "UdSerialNo"
        '
        'LblQuickLineTypeTitle
        '
        resources.ApplyResources(Me.LblQuickLineTypeTitle, "LblQuickLineTypeTitle")
        Me.LblQuickLineTypeTitle.Name = "LblQuickLineTypeTitle"
        '
        'LblStabilityLineTypeTitle
        '
        resources.ApplyResources(Me.LblStabilityLineTypeTitle, "LblStabilityLineTypeTitle")
        Me.LblStabilityLineTypeTitle.Name = "LblStabilityLineTypeTitle"
        '
        'TxtOperatorName
        '
        resources.ApplyResources(Me.TxtOperatorName, "TxtOperatorName")
        Me.TxtOperatorName.Name = "TxtOperatorName"
        '
        'LblOperatorNameTitle
        '
        resources.ApplyResources(Me.LblOperatorNameTitle, "LblOperatorNameTitle")
        Me.LblOperatorNameTitle.Name = "LblOperatorNameTitle"
        '
        'LblStabilityLineType
        '
        resources.ApplyResources(Me.LblStabilityLineType, "LblStabilityLineType")
        Me.LblStabilityLineType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStabilityLineType.Name = "LblStabilityLineType"
        '
        'LblAwStabilityCoefsTitle
        '
        resources.ApplyResources(Me.LblAwStabilityCoefsTitle, "LblAwStabilityCoefsTitle")
        Me.LblAwStabilityCoefsTitle.Name = "LblAwStabilityCoefsTitle"
        '
        'TxtComment
        '
        resources.ApplyResources(Me.TxtComment, "TxtComment")
        Me.TxtComment.Name = "TxtComment"
        '
        'LblCommentTitle
        '
        resources.ApplyResources(Me.LblCommentTitle, "LblCommentTitle")
        Me.LblCommentTitle.Name = "LblCommentTitle"
        '
        'LblResponseTimeAdjValueUnit
        '
        resources.ApplyResources(Me.LblResponseTimeAdjValueUnit, "LblResponseTimeAdjValueUnit")
        Me.LblResponseTimeAdjValueUnit.Name = "LblResponseTimeAdjValueUnit"
        '
        'LblResponseTimeAdjValue
        '
        resources.ApplyResources(Me.LblResponseTimeAdjValue, "LblResponseTimeAdjValue")
        Me.LblResponseTimeAdjValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblResponseTimeAdjValue.Name = "LblResponseTimeAdjValue"
        '
        'LblResponseTimeAdjValueTitle
        '
        resources.ApplyResources(Me.LblResponseTimeAdjValueTitle, "LblResponseTimeAdjValueTitle")
        Me.LblResponseTimeAdjValueTitle.Name = "LblResponseTimeAdjValueTitle"
        '
        'LblMeasureTimeValueUnit
        '
        resources.ApplyResources(Me.LblMeasureTimeValueUnit, "LblMeasureTimeValueUnit")
        Me.LblMeasureTimeValueUnit.Name = "LblMeasureTimeValueUnit"
        '
        'LblMeasureTimeValue
        '
        resources.ApplyResources(Me.LblMeasureTimeValue, "LblMeasureTimeValue")
        Me.LblMeasureTimeValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMeasureTimeValue.Name = "LblMeasureTimeValue"
        '
        'LblMeasureTimeValueTitle
        '
        resources.ApplyResources(Me.LblMeasureTimeValueTitle, "LblMeasureTimeValueTitle")
        Me.LblMeasureTimeValueTitle.Name = "LblMeasureTimeValueTitle"
        '
        'LblMeasure5MinValueUnit
        '
        resources.ApplyResources(Me.LblMeasure5MinValueUnit, "LblMeasure5MinValueUnit")
        Me.LblMeasure5MinValueUnit.Name = "LblMeasure5MinValueUnit"
        '
        'LblMeasure5MinValue
        '
        resources.ApplyResources(Me.LblMeasure5MinValue, "LblMeasure5MinValue")
        Me.LblMeasure5MinValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMeasure5MinValue.Name = "LblMeasure5MinValue"
        '
        'LblQuickLineType
        '
        resources.ApplyResources(Me.LblQuickLineType, "LblQuickLineType")
        Me.LblQuickLineType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblQuickLineType.Name = "LblQuickLineType"
        '
        'LblMeasure5MinValueTitle
        '
        resources.ApplyResources(Me.LblMeasure5MinValueTitle, "LblMeasure5MinValueTitle")
        Me.LblMeasure5MinValueTitle.Name = "LblMeasure5MinValueTitle"
        '
        'LblAwQuickCoefsTitle
        '
        resources.ApplyResources(Me.LblAwQuickCoefsTitle, "LblAwQuickCoefsTitle")
        Me.LblAwQuickCoefsTitle.Name = "LblAwQuickCoefsTitle"
        '
        'LbSerialNoTitle
        '
        resources.ApplyResources(Me.LbSerialNoTitle, "LbSerialNoTitle")
        Me.LbSerialNoTitle.Name = "LbSerialNoTitle"
        '
        'FrmCellManage
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpFileInfo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GrpCellInit)
        Me.Controls.Add(Me.LblFileSaveTitle)
        Me.Controls.Add(Me.BtnFileSave)
        Me.Controls.Add(Me.LblCellSaveTitle)
        Me.Controls.Add(Me.BtnCellSave)
        Me.Controls.Add(Me.LblCellLoadTitle)
        Me.Controls.Add(Me.BtnCellLoad)
        Me.Controls.Add(Me.LblFileLoadTitle)
        Me.Controls.Add(Me.BtnFileLoad)
        Me.Controls.Add(Me.lblBackTitle)
        Me.Controls.Add(Me.BtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCellManage"
        Me.GrpCellInit.ResumeLayout(False)
        Me.GrpCellInit.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GrpFileInfo.ResumeLayout(False)
        Me.GrpFileInfo.PerformLayout()
        CType(Me.UdSerialNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBackTitle As Label
    Friend WithEvents BtnBack As Button
    Friend WithEvents BtnFileLoad As Button
    Friend WithEvents LblFileLoadTitle As Label
    Friend WithEvents LblCellLoadTitle As Label
    Friend WithEvents BtnCellLoad As Button
    Friend WithEvents LblCellSaveTitle As Label
    Friend WithEvents BtnCellSave As Button
    Friend WithEvents DlgFileLoad As OpenFileDialog
    Friend WithEvents BtnFileSave As Button
    Friend WithEvents LblFileSaveTitle As Label
    Friend WithEvents DlgFileSave As SaveFileDialog
    Friend WithEvents GrpCellInit As GroupBox
    Friend WithEvents BtnCellInitExec As Button
    Friend WithEvents ChkResponseTime As CheckBox
    Friend WithEvents ChkQuickSpan As CheckBox
    Friend WithEvents ChkStabilitySpan As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CboChSelect As ComboBox
    Friend WithEvents GrpFileInfo As GroupBox
    Friend WithEvents LblQuickLineTypeTitle As Label
    Friend WithEvents LblStabilityLineTypeTitle As Label
    Friend WithEvents TxtOperatorName As TextBox
    Friend WithEvents LblOperatorNameTitle As Label
    Friend WithEvents LblStabilityLineType As Label
    Friend WithEvents LblAwStabilityCoefsTitle As Label
    Friend WithEvents TxtComment As TextBox
    Friend WithEvents LblCommentTitle As Label
    Friend WithEvents LblResponseTimeAdjValueUnit As Label
    Friend WithEvents LblResponseTimeAdjValue As Label
    Friend WithEvents LblResponseTimeAdjValueTitle As Label
    Friend WithEvents LblMeasureTimeValueUnit As Label
    Friend WithEvents LblMeasureTimeValue As Label
    Friend WithEvents LblMeasureTimeValueTitle As Label
    Friend WithEvents LblMeasure5MinValueUnit As Label
    Friend WithEvents LblMeasure5MinValue As Label
    Friend WithEvents LblQuickLineType As Label
    Friend WithEvents LblMeasure5MinValueTitle As Label
    Friend WithEvents LblAwQuickCoefsTitle As Label
    Friend WithEvents LbSerialNoTitle As Label
    Friend WithEvents UdSerialNo As CustomControl
    Friend WithEvents LblStabilityAdjAw3 As Label
    Friend WithEvents LblStabilityAdjAw2 As Label
    Friend WithEvents LblStabilityAdjAw1 As Label
    Friend WithEvents LblStabilityStdAw3 As Label
    Friend WithEvents LblStabilityStdAw2 As Label
    Friend WithEvents LblStabilityStdAw1 As Label
    Friend WithEvents LblStabilityStdAwTitle As Label
    Friend WithEvents LblStabilityPointTitle As Label
    Friend WithEvents LblStabilityAdjAwTitle As Label
    Friend WithEvents LblStabilityPoint3 As Label
    Friend WithEvents LblStabilityPoint2 As Label
    Friend WithEvents LblStabilityPoint1 As Label
    Friend WithEvents LblQuickAdjAw3 As Label
    Friend WithEvents LblQuickAdjAw2 As Label
    Friend WithEvents LblQuickAdjAw1 As Label
    Friend WithEvents LblQuickStdAw3 As Label
    Friend WithEvents LblQuickStdAw2 As Label
    Friend WithEvents LblQuickStdAw1 As Label
    Friend WithEvents LblQuickStdAwTitle As Label
    Friend WithEvents LblQuickPointTitle As Label
    Friend WithEvents LblQuickAdjAwTitle As Label
    Friend WithEvents LblQuickPoint3 As Label
    Friend WithEvents LblQuickPoint2 As Label
    Friend WithEvents LblQuickPoint1 As Label
End Class
