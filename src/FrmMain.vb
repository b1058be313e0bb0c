Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.IO.Ports
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'WithEventsイベントハンドル変数を使って宣言された場合ドロップダウンリストからイベントを選ぶことができる
    Friend WithEvents ToolStripMenuItem_AwCal As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Because the field is declared WithEvents, assigning a new menu item to it moves every
    ''' Handles-bound handler from the old item to the new one, and assigning Nothing detaches those
    ''' handlers. ToolStripMenuItem_AwCal works the same way, and the two items raise separate Click
    ''' events.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem_ResponseTimeCal As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is a Windows Forms timer, so its Tick handler runs on the UI thread and may write to
    ''' the labels directly without Invoke. A slow handler freezes the screen for that time, and
    ''' missed ticks are not queued up to run later.
    ''' </summary>
    Friend WithEvents TmrCommTimeout As System.Windows.Forms.Timer
    ''' <summary>
    ''' Any event handler that names this button in a Handles clause depends on the field's exact
    ''' name. Renaming the field without updating those clauses is a compile error, not a silent
    ''' loss of the handler.
    ''' </summary>
    Friend WithEvents BtnAllStart As System.Windows.Forms.Button
    Friend WithEvents BtnCellManage As System.Windows.Forms.Button
    Friend WithEvents GrpMeasureCondition As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox makes every child control act disabled, whatever each
    ''' child's own Enabled value is. So BtnAllStart and BtnAllStop can be blocked together if they
    ''' sit inside this group.
    ''' </summary>
    Friend WithEvents GrpAllStart As System.Windows.Forms.GroupBox
    Friend WithEvents BtnAllStop As System.Windows.Forms.Button
    Friend WithEvents LblDispGraphChTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing while no entry is chosen. Code
    ''' that reads the selected channel should expect that case before an item has been picked.
    ''' </summary>
    Friend WithEvents CboDispGraphCh As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Like TmrCommTimeout, this timer ticks on the UI thread, and no Tick fires while the previous
    ''' handler is still running.
    ''' </summary>
    Friend WithEvents TmrTick As System.Windows.Forms.Timer
    ''' <summary>
    ''' These title and value labels hold only display text. Any number shown in LblUseCh or
    ''' LblStartMode is a String and has to be parsed again before arithmetic.
    ''' </summary>
    Friend WithEvents LblUseChTitle As System.Windows.Forms.Label
    Friend WithEvents LblStartModeTitle As System.Windows.Forms.Label
    Friend WithEvents BtnMeasureConditionSet As System.Windows.Forms.Button
    Friend WithEvents LblUseCh As System.Windows.Forms.Label
    Friend WithEvents LblStartMode As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is Friend, so any code in the same assembly can read it, change its properties or
    ''' replace the button instance, not only this form.
    ''' </summary>
    Friend WithEvents BtnMakerSetup As System.Windows.Forms.Button
    ''' <summary>
    ''' The cell temperature labels use the same No01 to No16 suffixes as the reading labels. The
    ''' order in which fields are declared has no effect on layout or behaviour.
    ''' </summary>
    Friend WithEvents LblCellTempUnit_No01 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text of LblCellTemp_No01 is a String. A temperature written with a culture-specific
    ''' decimal separator reads back differently under another culture unless the same culture is
    ''' used for both formatting and parsing.
    ''' </summary>
    Friend WithEvents LblCellTemp_No01 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single ToolTip component serves many controls through SetToolTip, so one field is enough
    ''' for every hint on the form. It needs no WithEvents suffix pairing with any other control.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LblCellTempUnit_No02 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No02 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No03 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No03 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No04 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No04 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No05 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No05 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No06 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No06 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No07 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No07 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No08 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No08 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No09 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No09 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No10 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No10 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No11 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No11 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No12 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No12 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No13 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No13 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No14 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No14 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No15 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No15 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempUnit_No16 As System.Windows.Forms.Label
    Friend WithEvents LblCellTemp_No16 As System.Windows.Forms.Label
    ''' <summary>
    ''' LblHumi and LblTemp show ambient readings as text, and LblHumiUnit and LblTempUnit hold the
    ''' matching unit strings. Updating a value label leaves its unit label unchanged.
    ''' </summary>
    Friend WithEvents LblHumi As System.Windows.Forms.Label
    Friend WithEvents LblTemp As System.Windows.Forms.Label
    ''' <summary>
    ''' GrpTemp is a container. Hiding or disabling it affects the humidity and temperature labels
    ''' placed inside it in one step.
    ''' </summary>
    Friend WithEvents GrpTemp As System.Windows.Forms.GroupBox
    Friend WithEvents LblHumiUnit As System.Windows.Forms.Label
    Friend WithEvents LblTempUnit As System.Windows.Forms.Label
    Friend WithEvents LblAwAxisTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Like CboDispGraphCh, this combo box gives SelectedIndex -1 until an entry is chosen. Setting
    ''' SelectedIndex in code raises SelectedIndexChanged just as a user choice does.
    ''' </summary>
    Friend WithEvents CboAwAxis As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' LblSoundCondition holds the sound state as display text only, so code that must know whether
    ''' sound is active should rely on a field such as BuzzerOnFlag rather than parse this label.
    ''' </summary>
    Friend WithEvents BtnSoundStop As System.Windows.Forms.Button
    Friend WithEvents LblSoundConditionTitle As System.Windows.Forms.Label
    Friend WithEvents LblSoundCondition As System.Windows.Forms.Label
    ''' <summary>
    ''' Hiding this panel hides every file-setting control placed on it without changing their own
    ''' Visible values. Showing it again brings them back as they were.
    ''' </summary>
    Friend WithEvents PnlFileSetting As System.Windows.Forms.Panel
    Friend WithEvents LblFileSettingTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' The file-setting groups below are declared out of numeric order. Only the suffix links a
    ''' group, its check box, text box and sample label to one another, not the position of the
    ''' declaration.
    ''' </summary>
    Friend WithEvents GrpFileSetting_No01 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CheckedChanged fires whether the box is ticked by the user or Checked is set in code. A
    ''' handler that reacts to it also runs during bulk updates made from code.
    ''' </summary>
    Friend WithEvents ChkBulkSave_No07 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No13 As System.Windows.Forms.CheckBox
    Friend WithEvents GrpBulkSaveFile As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TextBox's Text property returns an empty string rather than Nothing when it is cleared.
    ''' Name checks on TxtBulkSaveFileName therefore only need to handle the empty case.
    ''' </summary>
    Friend WithEvents TxtBulkSaveFileName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' LblBulkFileExt only displays an extension next to the text box. Nothing in this declaration
    ''' joins the two strings, so a saved name contains the extension only if code appends it.
    ''' </summary>
    Friend WithEvents LblBulkFileExt As System.Windows.Forms.Label
    ''' <summary>
    ''' A MenuStrip lays out its items itself. The language items below are ToolStripMenuItems
    ''' reached through LanguageSettingsToolStripMenuItem rather than separate controls on the form.
    ''' </summary>
    Friend WithEvents MnuLanguage As System.Windows.Forms.MenuStrip
    Friend WithEvents LanguageSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItems have no built-in radio behaviour. If MnuLanguage_Japanese and
    ''' MnuLanguage_English both show a check mark, each one's Checked value must be set in code,
    ''' because ticking one does not clear the other.
    ''' </summary>
    Friend WithEvents MnuLanguage_Japanese As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLanguage_English As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each GrpNoNN box groups three labels for one channel: an LED label, a measured value and its
    ''' unit. The number in the field names is the only thing that links a group to its labels.
    ''' </summary>
    Friend WithEvents GrpNo01 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' An LED label has no on or off state of its own. Any lit or unlit look has to come from
    ''' properties such as BackColor being set in code.
    ''' </summary>
    Friend WithEvents LblLed_No01 As System.Windows.Forms.Label
    Friend WithEvents LblNo01_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No01 As System.Windows.Forms.Label
    Friend WithEvents GrpNo02 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No02 As System.Windows.Forms.Label
    Friend WithEvents LblNo02_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No02 As System.Windows.Forms.Label
    Friend WithEvents GrpNo03 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No03 As System.Windows.Forms.Label
    Friend WithEvents LblNo03_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No03 As System.Windows.Forms.Label
    Friend WithEvents GrpNo04 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No04 As System.Windows.Forms.Label
    Friend WithEvents LblNo04_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No04 As System.Windows.Forms.Label
    Friend WithEvents GrpNo05 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No05 As System.Windows.Forms.Label
    Friend WithEvents LblNo05_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No05 As System.Windows.Forms.Label
    Friend WithEvents GrpNo06 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No06 As System.Windows.Forms.Label
    Friend WithEvents LblNo06_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No06 As System.Windows.Forms.Label
    Friend WithEvents GrpNo07 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No07 As System.Windows.Forms.Label
    Friend WithEvents LblNo07_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No07 As System.Windows.Forms.Label
    Friend WithEvents GrpNo08 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No08 As System.Windows.Forms.Label
    Friend WithEvents LblNo08_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No08 As System.Windows.Forms.Label
    Friend WithEvents GrpNo09 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No09 As System.Windows.Forms.Label
    Friend WithEvents LblNo09_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No09 As System.Windows.Forms.Label
    Friend WithEvents GrpNo10 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No10 As System.Windows.Forms.Label
    Friend WithEvents LblNo10_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No10 As System.Windows.Forms.Label
    Friend WithEvents GrpNo11 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No11 As System.Windows.Forms.Label
    Friend WithEvents LblNo11_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No11 As System.Windows.Forms.Label
    Friend WithEvents GrpNo12 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No12 As System.Windows.Forms.Label
    Friend WithEvents LblNo12_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No12 As System.Windows.Forms.Label
    Friend WithEvents GrpNo13 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No13 As System.Windows.Forms.Label
    Friend WithEvents LblNo13_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No13 As System.Windows.Forms.Label
    Friend WithEvents GrpNo14 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No14 As System.Windows.Forms.Label
    Friend WithEvents LblNo14_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No14 As System.Windows.Forms.Label
    Friend WithEvents GrpNo15 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No15 As System.Windows.Forms.Label
    Friend WithEvents LblNo15_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No15 As System.Windows.Forms.Label
    Friend WithEvents GrpNo16 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLed_No16 As System.Windows.Forms.Label
    Friend WithEvents LblNo16_Unit As System.Windows.Forms.Label
    Friend WithEvents LblMeasureData_No16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Chart1 is expected to sit inside PnlGraph, so hiding the panel also hides the chart without
    ''' clearing its series or points.
    ''' </summary>
    Friend WithEvents PnlGraph As System.Windows.Forms.Panel
    ''' <summary>
    ''' A DataVisualization Chart keeps every point added to a series until it is removed. Adding
    ''' points on each timer tick without removing any makes the series grow and redraw more slowly.
    ''' </summary>
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDispGraphChange As System.Windows.Forms.Button
    ''' <summary>
    ''' PopupMenu_Cal is a ContextMenuStrip, which appears only when shown from code or when it is
    ''' assigned to a control's ContextMenuStrip property. The two calibration items are
    ''' ToolStripMenuItems that can be placed in it.
    ''' </summary>
    Friend WithEvents BtnCal As System.Windows.Forms.Button
    Friend WithEvents PopupMenu_Cal As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' CboDateTimeBeforeAfter and ChkAddDateTime together describe whether a date-time goes into a
    ''' file name and on which side. Neither control changes any name by itself.
    ''' </summary>
    Friend WithEvents CboDateTimeBeforeAfter As System.Windows.Forms.ComboBox
    Friend WithEvents LblAddDateTimeTitle As System.Windows.Forms.Label
    Friend WithEvents ChkAddDateTime As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each ChkAddUserText_NN box pairs with the TxtUserFileName_NN and LblFileNameSample_NN fields
    ''' that share its suffix, so all three have to be looked up with the same number.
    ''' </summary>
    Friend WithEvents ChkAddUserText_No01 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No01 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' LblFileNameSample_No01 only previews a name. It changes only when code rewrites its Text
    ''' after a related check box or text box changes.
    ''' </summary>
    Friend WithEvents LblFileNameSample_No01 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSampleTitle_No01 As System.Windows.Forms.Label
    Friend WithEvents GrpFileSetting_No03 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No03 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No03 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No03 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No03 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No02 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No02 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No02 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No02 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No02 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No04 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No04 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No04 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No04 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No04 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No16 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No16 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No16 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No16 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No16 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No12 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No12 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No12 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No12 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No12 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No11 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No11 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No11 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No11 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No11 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No10 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No10 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No10 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No10 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No10 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No09 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No09 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No09 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No09 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No09 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No14 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No14 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No14 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No14 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No14 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No08 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No08 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No08 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No08 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No08 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No07 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No07 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No07 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No07 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No07 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No13 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No13 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No13 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No13 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No13 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No06 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No06 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No06 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No06 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No06 As System.Windows.Forms.TextBox
    Friend WithEvents GrpFileSetting_No05 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No05 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No05 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No05 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No05 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ChkAddNo is a single check box for the whole form rather than one per channel, unlike the
    ''' NN-suffixed check boxes.
    ''' </summary>
    Friend WithEvents ChkAddNo As System.Windows.Forms.CheckBox
    Friend WithEvents LblUserFileNameAllTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' TxtUserFileNameAll gives an empty string when blank. Copying it into the per-channel boxes
    ''' through BtnUserFileNameAllSet would blank each TxtUserFileName_NN box that receives it.
    ''' </summary>
    Friend WithEvents TxtUserFileNameAll As System.Windows.Forms.TextBox
    Friend WithEvents BtnUserFileNameAllSet As System.Windows.Forms.Button
    Friend WithEvents GrpFileSetting_No15 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFileNameSampleTitle_No15 As System.Windows.Forms.Label
    Friend WithEvents LblFileNameSample_No15 As System.Windows.Forms.Label
    Friend WithEvents ChkAddUserText_No15 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtUserFileName_No15 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Sixteen ChkBulkSave boxes exist, No01 to No16, split between two runs of declarations. Code
    ''' that walks them by number has to build names or an array, because the fields form no
    ''' collection.
    ''' </summary>
    Friend WithEvents ChkBulkSave_No04 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No01 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No06 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No05 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No03 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No02 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No15 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No16 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No12 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No11 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No10 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No09 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBulkSave_No14 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ChkBulkSave_No08 is the last of the sixteen. Checking a box raises CheckedChanged and does
    ''' not save anything unless a handler acts on it.
    ''' </summary>
    Friend WithEvents ChkBulkSave_No08 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Every Boolean field here starts as False until it is set, so FormLoad reads False before the
    ''' form has been shown.
    ''' </summary>
    Private FormLoad As Boolean                         'フォームロード済みフラグ
    ''' <summary>
    ''' TimeCount starts at 0.
    ''' </summary>
    Private TimeCount As Integer                        '30min計測で使う時間カウント値
    ''' <summary>
    ''' As a Boolean field, TimeCount_ZeroFlag starts as False, so code must set it to True
    ''' explicitly before any state meant to be marked True is reached. Until then, a check of this
    ''' flag sees the False branch.
    ''' </summary>
    Private TimeCount_ZeroFlag As Boolean               '0min経過計測中フラグ（True:0min経過中 / False;0min経過）

    ''' <summary>
    ''' BuzzerOnFlag starts as False, matching a buzzer that is off when the form is created.
    ''' </summary>
    Private BuzzerOnFlag As Boolean                     'ブザーON中フラグ(True:ブザーON中 / False:ブザーOFF中)

    ''' <summary>
    ''' Dtm starts as Nothing, not as a string, so calling a member on it before the first
    ''' assignment throws NullReferenceException.
    ''' </summary>
    Private Dtm As String                               'ファイル書き込み用バッファ取得用

    ''' <summary>
    ''' mCellConnectCount starts at 0 until the connection check assigns it.
    ''' </summary>
    Private mCellConnectCount As Integer 'セル接続チェックで確認した対応セル数
End Class
