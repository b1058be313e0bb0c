Partial Class FrmMakerSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents GrpCalCoefsAlarm As GroupBox
    Friend WithEvents BtnCalCoefsAlarmSet As Button
    Friend WithEvents LblCalCoefsAlarmRangeTitle As Label
    Friend WithEvents LblRange As Label
    Friend WithEvents UdCalCoefsAlarm_Max As NumericUpDown
    Friend WithEvents UdCalCoefsAlarm_Min As NumericUpDown
    Friend WithEvents GrpCellTempMonitor As GroupBox
    Friend WithEvents BtnCellTempMonitorSet As Button
    Friend WithEvents LblCellTempMonitorSign As Label
    Friend WithEvents LblCellTempMonitorUnit As Label
    Friend WithEvents UdCellTempMonitor As NumericUpDown
    Friend WithEvents GrpAwAdjust As GroupBox
    Friend WithEvents GrpAwAdjust_QuickMode As GroupBox
    Friend WithEvents LblAwAdjust_QuickMode_AwTitle As Label
    Friend WithEvents LblAwAdjust_QuickMode_PointTitle As Label
    Friend WithEvents LblAwAdjust_QuickMode_AdjTitle As Label
    Friend WithEvents GrpAwAdjust_StabilityMode As GroupBox
    Friend WithEvents BtnAwAdjust_StabilityModeSet As Button
    Friend WithEvents LblAwAdjust_StabilityMode_LineTypeTitle As Label
    Friend WithEvents CboAwAdjust_StabilityMode_LineType As ComboBox
    Friend WithEvents LblAwAdjust_StabilityMode_AwTitle As Label
    Friend WithEvents LblAwAdjust_StabilityMode_PointTitle As Label
    Friend WithEvents LblAwAdjust_StabilityMode_AdjTitle As Label
    Friend WithEvents BtnAwAdjust_QuickModeSet As Button
    Friend WithEvents LblAwAdjust_QuickMode_LineTypeTitle As Label
    Friend WithEvents CboAwAdjust_QuickMode_LineType As ComboBox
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
End Class
