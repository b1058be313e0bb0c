<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMakerSetup
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so Handles clauses can bind to its events; assigning a
    ''' different control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents LblQuickCoefs_b1 As Label
    Friend WithEvents LblQuickCoefs_a5 As Label
    Friend WithEvents LblQuickCoefs_a4 As Label
    Friend WithEvents LblQuickCoefs_a3 As Label
    Friend WithEvents LblQuickCoefs_a2 As Label
    Friend WithEvents LblQuickCoefs_a1 As Label
    Friend WithEvents LblQuickAw5 As Label
    Friend WithEvents LblQuickAw4 As Label
    Friend WithEvents LblQuickAw3 As Label
    Friend WithEvents LblQuickAw2 As Label
    Friend WithEvents LblQuickAw1 As Label
    ''' <summary>
    ''' Quick-mode coefficient table: the No1..No5, Aw1..Aw5, a1..a5 and b1..b5 labels give five
    ''' rows, the same count as the five elements of QuickModeCoefs (upper bound 4). The b column is
    ''' split across the declarations, with b1 earlier and b2..b5 near the end of the list.
    ''' </summary>
    Friend WithEvents LblQuickNoTitle As Label
    Friend WithEvents LblQuickCoefs_aTitle As Label
    Friend WithEvents LblQuickAwTitle As Label
    Friend WithEvents LblQuickNo1 As Label
    Friend WithEvents LblQuickNo2 As Label
    Friend WithEvents LblQuickCoefs_bTitle As Label
    Friend WithEvents LblQuickNo3 As Label
    Friend WithEvents LblQuickNo4 As Label
    Friend WithEvents LblQuickNo5 As Label
    ''' <summary>
    ''' Both the file pair and the cell pair of save/load buttons are declared. Only the cell pair
    ''' has channel selectors among these fields (CboChSelect_CellSave and CboChSelect_CellLoad).
    ''' </summary>
    Friend WithEvents BtnFileSave As Button
    Friend WithEvents BtnCellSave As Button
    Friend WithEvents BtnCellLoad As Button
    Friend WithEvents BtnFileLoad As Button
    ''' <summary>
    ''' Each mode has a title and value label pair for its line type. Label Text is a String, while
    ''' the cell line types are held in the Integer fields CellQuickLineType and
    ''' CellStabilityLineType, and nothing in these declarations links the two.
    ''' </summary>
    Friend WithEvents LblStabilityLineType As Label
    Friend WithEvents LblStabilityLineTypeTitle As Label
    Friend WithEvents LblQuickLineType As Label
    Friend WithEvents LblQuickLineTypeTitle As Label
    ''' <summary>
    ''' The dialogs are kept as form fields, so the same instance is reused each time it is shown.
    ''' It keeps properties such as FileName from the previous use unless code resets them.
    ''' </summary>
    Friend WithEvents DlgFileLoad As OpenFileDialog
    Friend WithEvents DlgFileSave As SaveFileDialog
    ''' <summary>
    ''' Each mode has its own calculate button. It also has a separate Set button
    ''' (BtnAwAdjust_QuickModeSet, BtnAwAdjust_StabilityModeSet) and its own channel selector.
    ''' </summary>
    Friend WithEvents BtnAdjValueCalc_StabilityMode As Button
    Friend WithEvents BtnAdjValueCalc_QuickMode As Button
    Friend WithEvents BtnChConfig As Button
    ''' <summary>
    ''' Every channel selector is a separate combo box, so a channel picked for one section does not
    ''' carry over to another.
    ''' </summary>
    Friend WithEvents CboChSelect_Stability As ComboBox
    Friend WithEvents CboChSelect_Quick As ComboBox
    Friend WithEvents LblChSelectTitle_Stability As Label
    Friend WithEvents LblChSelectTitle_Quick As Label
    Friend WithEvents LblChSelectTitle_CellSave As Label
    Friend WithEvents LblChSelectTitle_CellLoad As Label
    Friend WithEvents CboChSelect_CellSave As ComboBox
    Friend WithEvents CboChSelect_CellLoad As ComboBox
    Friend WithEvents GrpQuickModeTimeSelect As GroupBox
    ''' <summary>
    ''' When RadioButtons share a container and AutoCheck is on (the default), checking one clears
    ''' the other, so Default and Custom are never both checked.
    ''' </summary>
    Friend WithEvents OptQuickModeTime_Default As RadioButton
    Friend WithEvents OptQuickModeTime_Custom As RadioButton
    Friend WithEvents BtnQuickModeTimeSelectSet As Button
    Friend WithEvents GrpCalCoefsAlarm As GroupBox
    Friend WithEvents BtnCalCoefsAlarmSet As Button
    Friend WithEvents LblCalCoefsAlarmRangeTitle As Label
    Friend WithEvents LblRange As Label
    ''' <summary>
    ''' Min and Max are independent NumericUpDown controls, and each Value is a Decimal. Setting
    ''' Value outside that control's own Minimum..Maximum throws ArgumentOutOfRangeException, while
    ''' user entry is clamped to that range.
    ''' </summary>
    Friend WithEvents UdCalCoefsAlarm_Max As NumericUpDown
    Friend WithEvents UdCalCoefsAlarm_Min As NumericUpDown
    Friend WithEvents GrpCellTempMonitor As GroupBox
    Friend WithEvents BtnCellTempMonitorSet As Button
    Friend WithEvents LblCellTempMonitorSign As Label
    Friend WithEvents LblCellTempMonitorUnit As Label
    ''' <summary>
    ''' A single NumericUpDown holds the monitor value, and the sign and unit are separate labels,
    ''' so the Decimal Value carries neither.
    ''' </summary>
    Friend WithEvents UdCellTempMonitor As NumericUpDown
    Friend WithEvents GrpAwAdjust As GroupBox
    Friend WithEvents GrpAwAdjust_QuickMode As GroupBox
    Friend WithEvents LblAwAdjust_QuickMode_AwTitle As Label
    Friend WithEvents LblAwAdjust_QuickMode_PointTitle As Label
    Friend WithEvents LblAwAdjust_QuickMode_AdjTitle As Label
    Friend WithEvents GrpAwAdjust_StabilityMode As GroupBox
    Friend WithEvents BtnAwAdjust_StabilityModeSet As Button
    Friend WithEvents LblAwAdjust_StabilityMode_LineTypeTitle As Label
    ''' <summary>
    ''' The stability line type is picked from a ComboBox. SelectedIndex is -1 while nothing is
    ''' selected, so it must be checked before being used as an index.
    ''' </summary>
    Friend WithEvents CboAwAdjust_StabilityMode_LineType As ComboBox
    Friend WithEvents LblAwAdjust_StabilityMode_AwTitle As Label
    Friend WithEvents LblAwAdjust_StabilityMode_PointTitle As Label
    Friend WithEvents LblAwAdjust_StabilityMode_AdjTitle As Label
    Friend WithEvents BtnAwAdjust_QuickModeSet As Button
    Friend WithEvents LblAwAdjust_QuickMode_LineTypeTitle As Label
    Friend WithEvents CboAwAdjust_QuickMode_LineType As ComboBox
    ''' <summary>
    ''' The six Adj boxes, six Aw boxes and six Point labels give one row per element of
    ''' StabilityMode (bound 5, so six elements). Text is a String that may be empty or non-numeric,
    ''' so it has to be parsed before use.
    ''' </summary>
    Friend WithEvents TxtAwAdjust_StabilityMode_Adj6 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Adj5 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Adj4 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Adj3 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Adj2 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Adj1 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Aw6 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Aw5 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Aw4 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Aw3 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Aw2 As TextBox
    Friend WithEvents TxtAwAdjust_StabilityMode_Aw1 As TextBox
    Friend WithEvents LblAwAdjust_StabilityMode_Point6 As Label
    Friend WithEvents LblAwAdjust_StabilityMode_Point5 As Label
    Friend WithEvents LblAwAdjust_StabilityMode_Point4 As Label
    Friend WithEvents LblAwAdjust_StabilityMode_Point3 As Label
    Friend WithEvents LblAwAdjust_StabilityMode_Point2 As Label
    Friend WithEvents LblAwAdjust_StabilityMode_Point1 As Label
    ''' <summary>
    ''' The quick-mode grid has the same six-row shape as the stability grid, with one row per
    ''' element of QuickMode. These declarations spell out the System.Windows.Forms types in full.
    ''' </summary>
    Friend WithEvents TxtAwAdjust_QuickMode_Adj6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Adj5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Adj4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Adj3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Adj2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Adj1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Aw6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Aw5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Aw4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Aw3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Aw2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAwAdjust_QuickMode_Aw1 As System.Windows.Forms.TextBox
    Friend WithEvents LblAwAdjust_QuickMode_Point6 As System.Windows.Forms.Label
    Friend WithEvents LblAwAdjust_QuickMode_Point5 As System.Windows.Forms.Label
    Friend WithEvents LblAwAdjust_QuickMode_Point4 As System.Windows.Forms.Label
    Friend WithEvents LblAwAdjust_QuickMode_Point3 As System.Windows.Forms.Label
    Friend WithEvents LblAwAdjust_QuickMode_Point2 As System.Windows.Forms.Label
    Friend WithEvents LblAwAdjust_QuickMode_Point1 As System.Windows.Forms.Label
    Friend WithEvents LblCellTempMonitorTitle As System.Windows.Forms.Label
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents GrpCellManage As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The stability coefficient table mirrors the quick one, with No1..No5, Aw1..Aw5, a1..a5 and
    ''' b1..b5 forming five rows. That is the same count as the elements of StabilityModeCoefs.
    ''' </summary>
    Friend WithEvents GrpCellCoefsStability As System.Windows.Forms.GroupBox
    Friend WithEvents LblStabilityCoefs_b5 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_b4 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_b3 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_b2 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_b1 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_a5 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_a4 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_a3 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_a2 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_a1 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityAw5 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityAw4 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityAw3 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityAw2 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityAw1 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityNoTitle As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_aTitle As System.Windows.Forms.Label
    Friend WithEvents LblStabilityAwTitle As System.Windows.Forms.Label
    Friend WithEvents LblStabilityNo1 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityNo2 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityCoefs_bTitle As System.Windows.Forms.Label
    Friend WithEvents LblStabilityNo3 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityNo4 As System.Windows.Forms.Label
    Friend WithEvents LblStabilityNo5 As System.Windows.Forms.Label
    Friend WithEvents GrpCellCoefsQuick As System.Windows.Forms.GroupBox
    Friend WithEvents LblQuickCoefs_b5 As System.Windows.Forms.Label
    Friend WithEvents LblQuickCoefs_b4 As System.Windows.Forms.Label
    Friend WithEvents LblQuickCoefs_b3 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the last quick b-column label. With b1 near the top and b3..b5 just above, the b
    ''' column holds five labels, matching the a column.
    ''' </summary>
    Friend WithEvents LblQuickCoefs_b2 As System.Windows.Forms.Label

    ''' <summary>
    ''' This starts as False until code sets it.
    ''' </summary>
    Private myFormLoadFlag As Boolean
    ''' <summary>
    ''' This starts at 0.
    ''' </summary>
    Private myUsbDeviceCount As Integer

    ''' <summary>
    ''' Six points 0..5 for the tables, five segments 0..4 for the coefficients.
    ''' </summary>
    Private QuickMode(5) As AwAdjust_t
    ''' <summary>
    ''' The coefficient arrays are typed from modUserType, while the point arrays use AwAdjust_t
    ''' unqualified; both names must resolve in this namespace.
    ''' </summary>
    Private QuickModeCoefs(4) As modUserType.AwAdjustCoefs_t
    ''' <summary>
    ''' A VB array bound is the highest index, not the length. (5) allocates six elements 0..5 and
    ''' (4) allocates five elements 0..4, so For i = 0 To 5 visits every point and
    ''' UBound(StabilityMode) returns 5.
    ''' </summary>
    Private StabilityMode(5) As AwAdjust_t
    ''' <summary>
    ''' StabilityModeCoefs has the same five-element shape as QuickModeCoefs, but the two modes hold
    ''' separate arrays. Assigning an element in one array leaves the matching element of the other
    ''' unchanged.
    ''' </summary>
    Private StabilityModeCoefs(4) As modUserType.AwAdjustCoefs_t
    ''' <summary>
    ''' These line type values start at 0 until cell data sets them.
    ''' </summary>
    Private CellQuickLineType As Integer
    ''' <summary>
    ''' The stability line type is an Integer code. A default 0 here cannot by itself be told apart
    ''' from a loaded 0, and myCellDataLoadFlag is the field among these that records whether cell
    ''' data has been loaded.
    ''' </summary>
    Private CellStabilityLineType As Integer
    ''' <summary>
    ''' This starts as False, so anything gated on it treats cell data as not yet loaded.
    ''' </summary>
    Private myCellDataLoadFlag As Boolean
End Class
