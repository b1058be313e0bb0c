<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChConfig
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChConfig))
        Me.CboCnNo01 = New System.Windows.Forms.ComboBox()
        Me.GrpNo01 = New System.Windows.Forms.GroupBox()
        Me.GrpNo06 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo06 = New System.Windows.Forms.ComboBox()
        Me.GrpNo03 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo03 = New System.Windows.Forms.ComboBox()
        Me.GrpNo05 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo05 = New System.Windows.Forms.ComboBox()
        Me.GrpNo07 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo07 = New System.Windows.Forms.ComboBox()
        Me.GrpNo04 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo04 = New System.Windows.Forms.ComboBox()
        Me.GrpNo11 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo11 = New System.Windows.Forms.ComboBox()
        Me.GrpNo02 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo02 = New System.Windows.Forms.ComboBox()
        Me.GrpNo09 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo09 = New System.Windows.Forms.ComboBox()
        Me.GrpNo08 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo08 = New System.Windows.Forms.ComboBox()
        Me.GrpNo15 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo15 = New System.Windows.Forms.ComboBox()
        Me.GrpNo13 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo13 = New System.Windows.Forms.ComboBox()
        Me.GrpNo12 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo12 = New System.Windows.Forms.ComboBox()
        Me.GrpNo10 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo10 = New System.Windows.Forms.ComboBox()
        Me.GrpNo16 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo16 = New System.Windows.Forms.ComboBox()
        Me.GrpNo14 = New System.Windows.Forms.GroupBox()
        Me.CboCnNo14 = New System.Windows.Forms.ComboBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.CboUseCh = New System.Windows.Forms.ComboBox()
        Me.LblUseChTitle = New System.Windows.Forms.Label()
        Me.GrpSetting = New System.Windows.Forms.GroupBox()
        Me.LblCn16 = New System.Windows.Forms.Label()
        Me.LblCn15 = New System.Windows.Forms.Label()
        Me.LblCn14 = New System.Windows.Forms.Label()
        Me.LblCn13 = New System.Windows.Forms.Label()
        Me.LblCn12 = New System.Windows.Forms.Label()
        Me.LblCn11 = New System.Windows.Forms.Label()
        Me.LblCn10 = New System.Windows.Forms.Label()
        Me.LblCn09 = New System.Windows.Forms.Label()
        Me.LblCn08 = New System.Windows.Forms.Label()
        Me.LblCn07 = New System.Windows.Forms.Label()
        Me.LblCn06 = New System.Windows.Forms.Label()
        Me.LblCn05 = New System.Windows.Forms.Label()
        Me.LblCn04 = New System.Windows.Forms.Label()
        Me.LblCn03 = New System.Windows.Forms.Label()
        Me.LblCn02 = New System.Windows.Forms.Label()
        Me.LblCn01 = New System.Windows.Forms.Label()
        Me.GrpNo01.SuspendLayout()
        Me.GrpNo06.SuspendLayout()
        Me.GrpNo03.SuspendLayout()
        Me.GrpNo05.SuspendLayout()
        Me.GrpNo07.SuspendLayout()
        Me.GrpNo04.SuspendLayout()
        Me.GrpNo11.SuspendLayout()
        Me.GrpNo02.SuspendLayout()
        Me.GrpNo09.SuspendLayout()
        Me.GrpNo08.SuspendLayout()
        Me.GrpNo15.SuspendLayout()
        Me.GrpNo13.SuspendLayout()
        Me.GrpNo12.SuspendLayout()
        Me.GrpNo10.SuspendLayout()
        Me.GrpNo16.SuspendLayout()
        Me.GrpNo14.SuspendLayout()
        Me.GrpSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboCnNo01
        '
        Me.CboCnNo01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo01.FormattingEnabled = True
        Me.CboCnNo01.Items.AddRange(New Object() {resources.GetString("CboCnNo01.Items"), resources.GetString("CboCnNo01.Items1"), resources.GetString("CboCnNo01.Items2"), resources.GetString("CboCnNo01.Items3"), resources.GetString("CboCnNo01.Items4"), resources.GetString("CboCnNo01.Items5"), resources.GetString("CboCnNo01.Items6"), resources.GetString("CboCnNo01.Items7"), resources.GetString("CboCnNo01.Items8"), resources.GetString("CboCnNo01.Items9"), resources.GetString("CboCnNo01.Items10"), resources.GetString("CboCnNo01.Items11"), resources.GetString("CboCnNo01.Items12"), resources.GetString("CboCnNo01.Items13"), resources.GetString("CboCnNo01.Items14"), resources.GetString("CboCnNo01.Items15"), resources.GetString("CboCnNo01.Items16")})
        resources.ApplyResources(Me.CboCnNo01, "CboCnNo01")
        Me.CboCnNo01.Name = "CboCnNo01"
        Me.CboCnNo01.Tag = "1"
        '
        'GrpNo01
        '
        Me.GrpNo01.Controls.Add(Me.CboCnNo01)
        resources.ApplyResources(Me.GrpNo01, "GrpNo01")
        Me.GrpNo01.Name = "GrpNo01"
        Me.GrpNo01.TabStop = False
        '
        'GrpNo06
        '
        Me.GrpNo06.Controls.Add(Me.CboCnNo06)
        resources.ApplyResources(Me.GrpNo06, "GrpNo06")
        Me.GrpNo06.Name = "GrpNo06"
        Me.GrpNo06.TabStop = False
        '
        'CboCnNo06
        '
        Me.CboCnNo06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo06.FormattingEnabled = True
        Me.CboCnNo06.Items.AddRange(New Object() {resources.GetString("CboCnNo06.Items"), resources.GetString("CboCnNo06.Items1"), resources.GetString("CboCnNo06.Items2"), resources.GetString("CboCnNo06.Items3"), resources.GetString("CboCnNo06.Items4"), resources.GetString("CboCnNo06.Items5"), resources.GetString("CboCnNo06.Items6"), resources.GetString("CboCnNo06.Items7"), resources.GetString("CboCnNo06.Items8"), resources.GetString("CboCnNo06.Items9"), resources.GetString("CboCnNo06.Items10"), resources.GetString("CboCnNo06.Items11"), resources.GetString("CboCnNo06.Items12"), resources.GetString("CboCnNo06.Items13"), resources.GetString("CboCnNo06.Items14"), resources.GetString("CboCnNo06.Items15"), resources.GetString("CboCnNo06.Items16")})
        resources.ApplyResources(Me.CboCnNo06, "CboCnNo06")
        Me.CboCnNo06.Name = "CboCnNo06"
        Me.CboCnNo06.Tag = "6"
        '
        'GrpNo03
        '
        Me.GrpNo03.Controls.Add(Me.CboCnNo03)
        resources.ApplyResources(Me.GrpNo03, "GrpNo03")
        Me.GrpNo03.Name = "GrpNo03"
        Me.GrpNo03.TabStop = False
        '
        'CboCnNo03
        '
        Me.CboCnNo03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo03.FormattingEnabled = True
        Me.CboCnNo03.Items.AddRange(New Object() {resources.GetString("CboCnNo03.Items"), resources.GetString("CboCnNo03.Items1"), resources.GetString("CboCnNo03.Items2"), resources.GetString("CboCnNo03.Items3"), resources.GetString("CboCnNo03.Items4"), resources.GetString("CboCnNo03.Items5"), resources.GetString("CboCnNo03.Items6"), resources.GetString("CboCnNo03.Items7"), resources.GetString("CboCnNo03.Items8"), resources.GetString("CboCnNo03.Items9"), resources.GetString("CboCnNo03.Items10"), resources.GetString("CboCnNo03.Items11"), resources.GetString("CboCnNo03.Items12"), resources.GetString("CboCnNo03.Items13"), resources.GetString("CboCnNo03.Items14"), resources.GetString("CboCnNo03.Items15"), resources.GetString("CboCnNo03.Items16")})
        resources.ApplyResources(Me.CboCnNo03, "CboCnNo03")
        Me.CboCnNo03.Name = "CboCnNo03"
        Me.CboCnNo03.Tag = "3"
        '
        'GrpNo05
        '
        Me.GrpNo05.Controls.Add(Me.CboCnNo05)
        resources.ApplyResources(Me.GrpNo05, "GrpNo05")
        Me.GrpNo05.Name = "GrpNo05"
        Me.GrpNo05.TabStop = False
        '
        'CboCnNo05
        '
        Me.CboCnNo05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo05.FormattingEnabled = True
        Me.CboCnNo05.Items.AddRange(New Object() {resources.GetString("CboCnNo05.Items"), resources.GetString("CboCnNo05.Items1"), resources.GetString("CboCnNo05.Items2"), resources.GetString("CboCnNo05.Items3"), resources.GetString("CboCnNo05.Items4"), resources.GetString("CboCnNo05.Items5"), resources.GetString("CboCnNo05.Items6"), resources.GetString("CboCnNo05.Items7"), resources.GetString("CboCnNo05.Items8"), resources.GetString("CboCnNo05.Items9"), resources.GetString("CboCnNo05.Items10"), resources.GetString("CboCnNo05.Items11"), resources.GetString("CboCnNo05.Items12"), resources.GetString("CboCnNo05.Items13"), resources.GetString("CboCnNo05.Items14"), resources.GetString("CboCnNo05.Items15"), resources.GetString("CboCnNo05.Items16")})
        resources.ApplyResources(Me.CboCnNo05, "CboCnNo05")
        Me.CboCnNo05.Name = "CboCnNo05"
        Me.CboCnNo05.Tag = "5"
        '
        'GrpNo07
        '
        Me.GrpNo07.Controls.Add(Me.CboCnNo07)
        resources.ApplyResources(Me.GrpNo07, "GrpNo07")
        Me.GrpNo07.Name = "GrpNo07"
        Me.GrpNo07.TabStop = False
        '
        'CboCnNo07
        '
        Me.CboCnNo07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo07.FormattingEnabled = True
        Me.CboCnNo07.Items.AddRange(New Object() {resources.GetString("CboCnNo07.Items"), resources.GetString("CboCnNo07.Items1"), resources.GetString("CboCnNo07.Items2"), resources.GetString("CboCnNo07.Items3"), resources.GetString("CboCnNo07.Items4"), resources.GetString("CboCnNo07.Items5"), resources.GetString("CboCnNo07.Items6"), resources.GetString("CboCnNo07.Items7"), resources.GetString("CboCnNo07.Items8"), resources.GetString("CboCnNo07.Items9"), resources.GetString("CboCnNo07.Items10"), resources.GetString("CboCnNo07.Items11"), resources.GetString("CboCnNo07.Items12"), resources.GetString("CboCnNo07.Items13"), resources.GetString("CboCnNo07.Items14"), resources.GetString("CboCnNo07.Items15"), resources.GetString("CboCnNo07.Items16")})
        resources.ApplyResources(Me.CboCnNo07, "CboCnNo07")
        Me.CboCnNo07.Name = "CboCnNo07"
        Me.CboCnNo07.Tag = "7"
        '
        'GrpNo04
        '
        Me.GrpNo04.Controls.Add(Me.CboCnNo04)
        resources.ApplyResources(Me.GrpNo04, "GrpNo04")
        Me.GrpNo04.Name = "GrpNo04"
        Me.GrpNo04.TabStop = False
        '
        'CboCnNo04
        '
        Me.CboCnNo04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo04.FormattingEnabled = True
        Me.CboCnNo04.Items.AddRange(New Object() {resources.GetString("CboCnNo04.Items"), resources.GetString("CboCnNo04.Items1"), resources.GetString("CboCnNo04.Items2"), resources.GetString("CboCnNo04.Items3"), resources.GetString("CboCnNo04.Items4"), resources.GetString("CboCnNo04.Items5"), resources.GetString("CboCnNo04.Items6"), resources.GetString("CboCnNo04.Items7"), resources.GetString("CboCnNo04.Items8"), resources.GetString("CboCnNo04.Items9"), resources.GetString("CboCnNo04.Items10"), resources.GetString("CboCnNo04.Items11"), resources.GetString("CboCnNo04.Items12"), resources.GetString("CboCnNo04.Items13"), resources.GetString("CboCnNo04.Items14"), resources.GetString("CboCnNo04.Items15"), resources.GetString("CboCnNo04.Items16")})
        resources.ApplyResources(Me.CboCnNo04, "CboCnNo04")
        Me.CboCnNo04.Name = "CboCnNo04"
        Me.CboCnNo04.Tag = "4"
        '
        'GrpNo11
        '
        Me.GrpNo11.Controls.Add(Me.CboCnNo11)
        resources.ApplyResources(Me.GrpNo11, "GrpNo11")
        Me.GrpNo11.Name = "GrpNo11"
        Me.GrpNo11.TabStop = False
        '
        'CboCnNo11
        '
        Me.CboCnNo11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo11.FormattingEnabled = True
        Me.CboCnNo11.Items.AddRange(New Object() {resources.GetString("CboCnNo11.Items"), resources.GetString("CboCnNo11.Items1"), resources.GetString("CboCnNo11.Items2"), resources.GetString("CboCnNo11.Items3"), resources.GetString("CboCnNo11.Items4"), resources.GetString("CboCnNo11.Items5"), resources.GetString("CboCnNo11.Items6"), resources.GetString("CboCnNo11.Items7"), resources.GetString("CboCnNo11.Items8"), resources.GetString("CboCnNo11.Items9"), resources.GetString("CboCnNo11.Items10"), resources.GetString("CboCnNo11.Items11"), resources.GetString("CboCnNo11.Items12"), resources.GetString("CboCnNo11.Items13"), resources.GetString("CboCnNo11.Items14"), resources.GetString("CboCnNo11.Items15"), resources.GetString("CboCnNo11.Items16")})
        resources.ApplyResources(Me.CboCnNo11, "CboCnNo11")
        Me.CboCnNo11.Name = "CboCnNo11"
        Me.CboCnNo11.Tag = "11"
        '
        'GrpNo02
        '
        Me.GrpNo02.Controls.Add(Me.CboCnNo02)
        resources.ApplyResources(Me.GrpNo02, "GrpNo02")
        Me.GrpNo02.Name = "GrpNo02"
        Me.GrpNo02.TabStop = False
        '
        'CboCnNo02
        '
        Me.CboCnNo02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo02.FormattingEnabled = True
        Me.CboCnNo02.Items.AddRange(New Object() {resources.GetString("CboCnNo02.Items"), resources.GetString("CboCnNo02.Items1"), resources.GetString("CboCnNo02.Items2"), resources.GetString("CboCnNo02.Items3"), resources.GetString("CboCnNo02.Items4"), resources.GetString("CboCnNo02.Items5"), resources.GetString("CboCnNo02.Items6"), resources.GetString("CboCnNo02.Items7"), resources.GetString("CboCnNo02.Items8"), resources.GetString("CboCnNo02.Items9"), resources.GetString("CboCnNo02.Items10"), resources.GetString("CboCnNo02.Items11"), resources.GetString("CboCnNo02.Items12"), resources.GetString("CboCnNo02.Items13"), resources.GetString("CboCnNo02.Items14"), resources.GetString("CboCnNo02.Items15"), resources.GetString("CboCnNo02.Items16")})
        resources.ApplyResources(Me.CboCnNo02, "CboCnNo02")
        Me.CboCnNo02.Name = "CboCnNo02"
        Me.CboCnNo02.Tag = "2"
        '
        'GrpNo09
        '
        Me.GrpNo09.Controls.Add(Me.CboCnNo09)
        resources.ApplyResources(Me.GrpNo09, "GrpNo09")
        Me.GrpNo09.Name = "GrpNo09"
        Me.GrpNo09.TabStop = False
        '
        'CboCnNo09
        '
        Me.CboCnNo09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo09.FormattingEnabled = True
        Me.CboCnNo09.Items.AddRange(New Object() {resources.GetString("CboCnNo09.Items"), resources.GetString("CboCnNo09.Items1"), resources.GetString("CboCnNo09.Items2"), resources.GetString("CboCnNo09.Items3"), resources.GetString("CboCnNo09.Items4"), resources.GetString("CboCnNo09.Items5"), resources.GetString("CboCnNo09.Items6"), resources.GetString("CboCnNo09.Items7"), resources.GetString("CboCnNo09.Items8"), resources.GetString("CboCnNo09.Items9"), resources.GetString("CboCnNo09.Items10"), resources.GetString("CboCnNo09.Items11"), resources.GetString("CboCnNo09.Items12"), resources.GetString("CboCnNo09.Items13"), resources.GetString("CboCnNo09.Items14"), resources.GetString("CboCnNo09.Items15"), resources.GetString("CboCnNo09.Items16")})
        resources.ApplyResources(Me.CboCnNo09, "CboCnNo09")
        Me.CboCnNo09.Name = "CboCnNo09"
        Me.CboCnNo09.Tag = "9"
        '
        'GrpNo08
        '
        Me.GrpNo08.Controls.Add(Me.CboCnNo08)
        resources.ApplyResources(Me.GrpNo08, "GrpNo08")
        Me.GrpNo08.Name = "GrpNo08"
        Me.GrpNo08.TabStop = False
        '
        'CboCnNo08
        '
        Me.CboCnNo08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo08.FormattingEnabled = True
        Me.CboCnNo08.Items.AddRange(New Object() {resources.GetString("CboCnNo08.Items"), resources.GetString("CboCnNo08.Items1"), resources.GetString("CboCnNo08.Items2"), resources.GetString("CboCnNo08.Items3"), resources.GetString("CboCnNo08.Items4"), resources.GetString("CboCnNo08.Items5"), resources.GetString("CboCnNo08.Items6"), resources.GetString("CboCnNo08.Items7"), resources.GetString("CboCnNo08.Items8"), resources.GetString("CboCnNo08.Items9"), resources.GetString("CboCnNo08.Items10"), resources.GetString("CboCnNo08.Items11"), resources.GetString("CboCnNo08.Items12"), resources.GetString("CboCnNo08.Items13"), resources.GetString("CboCnNo08.Items14"), resources.GetString("CboCnNo08.Items15"), resources.GetString("CboCnNo08.Items16")})
        resources.ApplyResources(Me.CboCnNo08, "CboCnNo08")
        Me.CboCnNo08.Name = "CboCnNo08"
        Me.CboCnNo08.Tag = "8"
        '
        'GrpNo15
        '
        Me.GrpNo15.Controls.Add(Me.CboCnNo15)
        resources.ApplyResources(Me.GrpNo15, "GrpNo15")
        Me.GrpNo15.Name = "GrpNo15"
        Me.GrpNo15.TabStop = False
        '
        'CboCnNo15
        '
        Me.CboCnNo15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo15.FormattingEnabled = True
        Me.CboCnNo15.Items.AddRange(New Object() {resources.GetString("CboCnNo15.Items"), resources.GetString("CboCnNo15.Items1"), resources.GetString("CboCnNo15.Items2"), resources.GetString("CboCnNo15.Items3"), resources.GetString("CboCnNo15.Items4"), resources.GetString("CboCnNo15.Items5"), resources.GetString("CboCnNo15.Items6"), resources.GetString("CboCnNo15.Items7"), resources.GetString("CboCnNo15.Items8"), resources.GetString("CboCnNo15.Items9"), resources.GetString("CboCnNo15.Items10"), resources.GetString("CboCnNo15.Items11"), resources.GetString("CboCnNo15.Items12"), resources.GetString("CboCnNo15.Items13"), resources.GetString("CboCnNo15.Items14"), resources.GetString("CboCnNo15.Items15"), resources.GetString("CboCnNo15.Items16")})
        resources.ApplyResources(Me.CboCnNo15, "CboCnNo15")
        Me.CboCnNo15.Name = "CboCnNo15"
        Me.CboCnNo15.Tag = "15"
        '
        'GrpNo13
        '
        Me.GrpNo13.Controls.Add(Me.CboCnNo13)
        resources.ApplyResources(Me.GrpNo13, "GrpNo13")
        Me.GrpNo13.Name = "GrpNo13"
        Me.GrpNo13.TabStop = False
        '
        'CboCnNo13
        '
        Me.CboCnNo13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo13.FormattingEnabled = True
        Me.CboCnNo13.Items.AddRange(New Object() {resources.GetString("CboCnNo13.Items"), resources.GetString("CboCnNo13.Items1"), resources.GetString("CboCnNo13.Items2"), resources.GetString("CboCnNo13.Items3"), resources.GetString("CboCnNo13.Items4"), resources.GetString("CboCnNo13.Items5"), resources.GetString("CboCnNo13.Items6"), resources.GetString("CboCnNo13.Items7"), resources.GetString("CboCnNo13.Items8"), resources.GetString("CboCnNo13.Items9"), resources.GetString("CboCnNo13.Items10"), resources.GetString("CboCnNo13.Items11"), resources.GetString("CboCnNo13.Items12"), resources.GetString("CboCnNo13.Items13"), resources.GetString("CboCnNo13.Items14"), resources.GetString("CboCnNo13.Items15"), resources.GetString("CboCnNo13.Items16")})
        resources.ApplyResources(Me.CboCnNo13, "CboCnNo13")
        Me.CboCnNo13.Name = "CboCnNo13"
        Me.CboCnNo13.Tag = "13"
        '
        'GrpNo12
        '
        Me.GrpNo12.Controls.Add(Me.CboCnNo12)
        resources.ApplyResources(Me.GrpNo12, "GrpNo12")
        Me.GrpNo12.Name = "GrpNo12"
        Me.GrpNo12.TabStop = False
        '
        'CboCnNo12
        '
        Me.CboCnNo12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo12.FormattingEnabled = True
        Me.CboCnNo12.Items.AddRange(New Object() {resources.GetString("CboCnNo12.Items"), resources.GetString("CboCnNo12.Items1"), resources.GetString("CboCnNo12.Items2"), resources.GetString("CboCnNo12.Items3"), resources.GetString("CboCnNo12.Items4"), resources.GetString("CboCnNo12.Items5"), resources.GetString("CboCnNo12.Items6"), resources.GetString("CboCnNo12.Items7"), resources.GetString("CboCnNo12.Items8"), resources.GetString("CboCnNo12.Items9"), resources.GetString("CboCnNo12.Items10"), resources.GetString("CboCnNo12.Items11"), resources.GetString("CboCnNo12.Items12"), resources.GetString("CboCnNo12.Items13"), resources.GetString("CboCnNo12.Items14"), resources.GetString("CboCnNo12.Items15"), resources.GetString("CboCnNo12.Items16")})
        resources.ApplyResources(Me.CboCnNo12, "CboCnNo12")
        Me.CboCnNo12.Name = "CboCnNo12"
        Me.CboCnNo12.Tag = "12"
        '
        'GrpNo10
        '
        Me.GrpNo10.Controls.Add(Me.CboCnNo10)
        resources.ApplyResources(Me.GrpNo10, "GrpNo10")
        Me.GrpNo10.Name = "GrpNo10"
        Me.GrpNo10.TabStop = False
        '
        'CboCnNo10
        '
        Me.CboCnNo10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo10.FormattingEnabled = True
        Me.CboCnNo10.Items.AddRange(New Object() {resources.GetString("CboCnNo10.Items"), resources.GetString("CboCnNo10.Items1"), resources.GetString("CboCnNo10.Items2"), resources.GetString("CboCnNo10.Items3"), resources.GetString("CboCnNo10.Items4"), resources.GetString("CboCnNo10.Items5"), resources.GetString("CboCnNo10.Items6"), resources.GetString("CboCnNo10.Items7"), resources.GetString("CboCnNo10.Items8"), resources.GetString("CboCnNo10.Items9"), resources.GetString("CboCnNo10.Items10"), resources.GetString("CboCnNo10.Items11"), resources.GetString("CboCnNo10.Items12"), resources.GetString("CboCnNo10.Items13"), resources.GetString("CboCnNo10.Items14"), resources.GetString("CboCnNo10.Items15"), resources.GetString("CboCnNo10.Items16")})
        resources.ApplyResources(Me.CboCnNo10, "CboCnNo10")
        Me.CboCnNo10.Name = "CboCnNo10"
        Me.CboCnNo10.Tag = "10"
        '
        'GrpNo16
        '
        Me.GrpNo16.Controls.Add(Me.CboCnNo16)
        resources.ApplyResources(Me.GrpNo16, "GrpNo16")
        Me.GrpNo16.Name = "GrpNo16"
        Me.GrpNo16.TabStop = False
        '
        'CboCnNo16
        '
        Me.CboCnNo16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo16.FormattingEnabled = True
        Me.CboCnNo16.Items.AddRange(New Object() {resources.GetString("CboCnNo16.Items"), resources.GetString("CboCnNo16.Items1"), resources.GetString("CboCnNo16.Items2"), resources.GetString("CboCnNo16.Items3"), resources.GetString("CboCnNo16.Items4"), resources.GetString("CboCnNo16.Items5"), resources.GetString("CboCnNo16.Items6"), resources.GetString("CboCnNo16.Items7"), resources.GetString("CboCnNo16.Items8"), resources.GetString("CboCnNo16.Items9"), resources.GetString("CboCnNo16.Items10"), resources.GetString("CboCnNo16.Items11"), resources.GetString("CboCnNo16.Items12"), resources.GetString("CboCnNo16.Items13"), resources.GetString("CboCnNo16.Items14"), resources.GetString("CboCnNo16.Items15"), resources.GetString("CboCnNo16.Items16")})
        resources.ApplyResources(Me.CboCnNo16, "CboCnNo16")
        Me.CboCnNo16.Name = "CboCnNo16"
        Me.CboCnNo16.Tag = "16"
        '
        'GrpNo14
        '
        Me.GrpNo14.Controls.Add(Me.CboCnNo14)
        resources.ApplyResources(Me.GrpNo14, "GrpNo14")
        Me.GrpNo14.Name = "GrpNo14"
        Me.GrpNo14.TabStop = False
        '
        'CboCnNo14
        '
        Me.CboCnNo14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCnNo14.FormattingEnabled = True
        Me.CboCnNo14.Items.AddRange(New Object() {resources.GetString("CboCnNo14.Items"), resources.GetString("CboCnNo14.Items1"), resources.GetString("CboCnNo14.Items2"), resources.GetString("CboCnNo14.Items3"), resources.GetString("CboCnNo14.Items4"), resources.GetString("CboCnNo14.Items5"), resources.GetString("CboCnNo14.Items6"), resources.GetString("CboCnNo14.Items7"), resources.GetString("CboCnNo14.Items8"), resources.GetString("CboCnNo14.Items9"), resources.GetString("CboCnNo14.Items10"), resources.GetString("CboCnNo14.Items11"), resources.GetString("CboCnNo14.Items12"), resources.GetString("CboCnNo14.Items13"), resources.GetString("CboCnNo14.Items14"), resources.GetString("CboCnNo14.Items15"), resources.GetString("CboCnNo14.Items16")})
        resources.ApplyResources(Me.CboCnNo14, "CboCnNo14")
        Me.CboCnNo14.Name = "CboCnNo14"
        Me.CboCnNo14.Tag = "14"
        '
        'BtnOK
        '
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.BtnOK, "BtnOK")
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'CboUseCh
        '
        Me.CboUseCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboUseCh.FormattingEnabled = True
        Me.CboUseCh.Items.AddRange(New Object() {resources.GetString("CboUseCh.Items"), resources.GetString("CboUseCh.Items1"), resources.GetString("CboUseCh.Items2"), resources.GetString("CboUseCh.Items3"), resources.GetString("CboUseCh.Items4"), resources.GetString("CboUseCh.Items5"), resources.GetString("CboUseCh.Items6"), resources.GetString("CboUseCh.Items7"), resources.GetString("CboUseCh.Items8"), resources.GetString("CboUseCh.Items9"), resources.GetString("CboUseCh.Items10"), resources.GetString("CboUseCh.Items11"), resources.GetString("CboUseCh.Items12")})
        resources.ApplyResources(Me.CboUseCh, "CboUseCh")
        Me.CboUseCh.Name = "CboUseCh"
        '
        'LblUseChTitle
        '
        resources.ApplyResources(Me.LblUseChTitle, "LblUseChTitle")
        Me.LblUseChTitle.Name = "LblUseChTitle"
        '
        'GrpSetting
        '
        Me.GrpSetting.Controls.Add(Me.LblCn16)
        Me.GrpSetting.Controls.Add(Me.LblCn15)
        Me.GrpSetting.Controls.Add(Me.LblCn14)
        Me.GrpSetting.Controls.Add(Me.LblCn13)
        Me.GrpSetting.Controls.Add(Me.LblCn12)
        Me.GrpSetting.Controls.Add(Me.LblCn11)
        Me.GrpSetting.Controls.Add(Me.LblCn10)
        Me.GrpSetting.Controls.Add(Me.LblCn09)
        Me.GrpSetting.Controls.Add(Me.LblCn08)
        Me.GrpSetting.Controls.Add(Me.LblCn07)
        Me.GrpSetting.Controls.Add(Me.LblCn06)
        Me.GrpSetting.Controls.Add(Me.LblCn05)
        Me.GrpSetting.Controls.Add(Me.LblCn04)
        Me.GrpSetting.Controls.Add(Me.LblCn03)
        Me.GrpSetting.Controls.Add(Me.LblCn02)
        Me.GrpSetting.Controls.Add(Me.LblCn01)
        resources.ApplyResources(Me.GrpSetting, "GrpSetting")
        Me.GrpSetting.Name = "GrpSetting"
        Me.GrpSetting.TabStop = False
        '
        'LblCn16
        '
        Me.LblCn16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn16, "LblCn16")
        Me.LblCn16.Name = "LblCn16"
        '
        'LblCn15
        '
        Me.LblCn15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn15, "LblCn15")
        Me.LblCn15.Name = "LblCn15"
        '
        'LblCn14
        '
        Me.LblCn14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn14, "LblCn14")
        Me.LblCn14.Name = "LblCn14"
        '
        'LblCn13
        '
        Me.LblCn13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn13, "LblCn13")
        Me.LblCn13.Name = "LblCn13"
        '
        'LblCn12
        '
        Me.LblCn12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn12, "LblCn12")
        Me.LblCn12.Name = "LblCn12"
        '
        'LblCn11
        '
        Me.LblCn11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn11, "LblCn11")
        Me.LblCn11.Name = "LblCn11"
        '
        'LblCn10
        '
        Me.LblCn10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn10, "LblCn10")
        Me.LblCn10.Name = "LblCn10"
        '
        'LblCn09
        '
        Me.LblCn09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn09, "LblCn09")
        Me.LblCn09.Name = "LblCn09"
        '
        'LblCn08
        '
        Me.LblCn08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn08, "LblCn08")
        Me.LblCn08.Name = "LblCn08"
        '
        'LblCn07
        '
        Me.LblCn07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn07, "LblCn07")
        Me.LblCn07.Name = "LblCn07"
        '
        'LblCn06
        '
        Me.LblCn06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn06, "LblCn06")
        Me.LblCn06.Name = "LblCn06"
        '
        'LblCn05
        '
        Me.LblCn05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn05, "LblCn05")
        Me.LblCn05.Name = "LblCn05"
        '
        'LblCn04
        '
        Me.LblCn04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn04, "LblCn04")
        Me.LblCn04.Name = "LblCn04"
        '
        'LblCn03
        '
        Me.LblCn03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn03, "LblCn03")
        Me.LblCn03.Name = "LblCn03"
        '
        'LblCn02
        '
        Me.LblCn02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn02, "LblCn02")
        Me.LblCn02.Name = "LblCn02"
        '
        'LblCn01
        '
        Me.LblCn01.BackColor = System.Drawing.SystemColors.Control
        Me.LblCn01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LblCn01, "LblCn01")
        Me.LblCn01.Name = "LblCn01"
        '
        'FrmChConfig
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpSetting)
        Me.Controls.Add(Me.LblUseChTitle)
        Me.Controls.Add(Me.CboUseCh)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.GrpNo14)
        Me.Controls.Add(Me.GrpNo16)
        Me.Controls.Add(Me.GrpNo10)
        Me.Controls.Add(Me.GrpNo12)
        Me.Controls.Add(Me.GrpNo13)
        Me.Controls.Add(Me.GrpNo15)
        Me.Controls.Add(Me.GrpNo08)
        Me.Controls.Add(Me.GrpNo09)
        Me.Controls.Add(Me.GrpNo02)
        Me.Controls.Add(Me.GrpNo11)
        Me.Controls.Add(Me.GrpNo04)
        Me.Controls.Add(Me.GrpNo07)
        Me.Controls.Add(Me.GrpNo05)
        Me.Controls.Add(Me.GrpNo03)
        Me.Controls.Add(Me.GrpNo06)
        Me.Controls.Add(Me.GrpNo01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmChConfig"
        Me.GrpNo01.ResumeLayout(False)
        Me.GrpNo06.ResumeLayout(False)
        Me.GrpNo03.ResumeLayout(False)
        Me.GrpNo05.ResumeLayout(False)
        Me.GrpNo07.ResumeLayout(False)
        Me.GrpNo04.ResumeLayout(False)
        Me.GrpNo11.ResumeLayout(False)
        Me.GrpNo02.ResumeLayout(False)
        Me.GrpNo09.ResumeLayout(False)
        Me.GrpNo08.ResumeLayout(False)
        Me.GrpNo15.ResumeLayout(False)
        Me.GrpNo13.ResumeLayout(False)
        Me.GrpNo12.ResumeLayout(False)
        Me.GrpNo10.ResumeLayout(False)
        Me.GrpNo16.ResumeLayout(False)
        Me.GrpNo14.ResumeLayout(False)
        Me.GrpSetting.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CboCnNo01 As ComboBox
    Friend WithEvents GrpNo01 As GroupBox
    Friend WithEvents GrpNo06 As GroupBox
    Friend WithEvents CboCnNo06 As ComboBox
    Friend WithEvents GrpNo03 As GroupBox
    Friend WithEvents CboCnNo03 As ComboBox
    Friend WithEvents GrpNo05 As GroupBox
    Friend WithEvents CboCnNo05 As ComboBox
    Friend WithEvents GrpNo07 As GroupBox
    Friend WithEvents CboCnNo07 As ComboBox
    Friend WithEvents GrpNo04 As GroupBox
    Friend WithEvents CboCnNo04 As ComboBox
    Friend WithEvents GrpNo11 As GroupBox
    Friend WithEvents CboCnNo11 As ComboBox
    Friend WithEvents GrpNo02 As GroupBox
    Friend WithEvents CboCnNo02 As ComboBox
    Friend WithEvents GrpNo09 As GroupBox
    Friend WithEvents CboCnNo09 As ComboBox
    Friend WithEvents GrpNo08 As GroupBox
    Friend WithEvents CboCnNo08 As ComboBox
    Friend WithEvents GrpNo15 As GroupBox
    Friend WithEvents CboCnNo15 As ComboBox
    Friend WithEvents GrpNo13 As GroupBox
    Friend WithEvents CboCnNo13 As ComboBox
    Friend WithEvents GrpNo12 As GroupBox
    Friend WithEvents CboCnNo12 As ComboBox
    Friend WithEvents GrpNo10 As GroupBox
    Friend WithEvents CboCnNo10 As ComboBox
    Friend WithEvents GrpNo16 As GroupBox
    Friend WithEvents CboCnNo16 As ComboBox
    Friend WithEvents GrpNo14 As GroupBox
    Friend WithEvents CboCnNo14 As ComboBox
    Friend WithEvents BtnOK As Button
    Friend WithEvents BtnCancel As Button
    Friend WithEvents CboUseCh As ComboBox
    Friend WithEvents LblUseChTitle As Label
    Friend WithEvents GrpSetting As GroupBox
    Friend WithEvents LblCn02 As Label
    Friend WithEvents LblCn01 As Label
    Friend WithEvents LblCn04 As Label
    Friend WithEvents LblCn03 As Label
    Friend WithEvents LblCn16 As Label
    Friend WithEvents LblCn15 As Label
    Friend WithEvents LblCn14 As Label
    Friend WithEvents LblCn13 As Label
    Friend WithEvents LblCn12 As Label
    Friend WithEvents LblCn11 As Label
    Friend WithEvents LblCn10 As Label
    Friend WithEvents LblCn09 As Label
    Friend WithEvents LblCn08 As Label
    Friend WithEvents LblCn07 As Label
    Friend WithEvents LblCn06 As Label
    Friend WithEvents LblCn05 As Label
End Class
