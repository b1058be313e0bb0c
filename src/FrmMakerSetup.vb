<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMakerSetup
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents LblQuickNoTitle As Label
    Friend WithEvents LblQuickCoefs_aTitle As Label
    Friend WithEvents LblQuickAwTitle As Label
    Friend WithEvents LblQuickNo1 As Label
    Friend WithEvents LblQuickNo2 As Label
    Friend WithEvents LblQuickCoefs_bTitle As Label
    Friend WithEvents LblQuickNo3 As Label
    Friend WithEvents LblQuickNo4 As Label
    Friend WithEvents LblQuickNo5 As Label
    Friend WithEvents BtnFileSave As Button
    Friend WithEvents BtnCellSave As Button
    Friend WithEvents BtnCellLoad As Button
    Friend WithEvents BtnFileLoad As Button
    Friend WithEvents LblStabilityLineType As Label
    Friend WithEvents LblStabilityLineTypeTitle As Label
    Friend WithEvents LblQuickLineType As Label
    Friend WithEvents LblQuickLineTypeTitle As Label
    Friend WithEvents DlgFileLoad As OpenFileDialog
    Friend WithEvents DlgFileSave As SaveFileDialog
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
    Friend WithEvents OptQuickModeTime_Default As RadioButton
    Friend WithEvents OptQuickModeTime_Custom As RadioButton
    Friend WithEvents BtnQuickModeTimeSelectSet As Button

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
    Private StabilityMode(5) As AwAdjust_t
    Private StabilityModeCoefs(4) As modUserType.AwAdjustCoefs_t
    ''' <summary>
    ''' These line type values start at 0 until cell data sets them.
    ''' </summary>
    Private CellQuickLineType As Integer
    Private CellStabilityLineType As Integer
    ''' <summary>
    ''' This starts as False, so anything gated on it treats cell data as not yet loaded.
    ''' </summary>
    Private myCellDataLoadFlag As Boolean
End Class
