' Shows two five-row coefficient tables (Quick and Stability) in labels, builds the
' channel-selection combo boxes and copies their selected indices into MakerSetData. Numbered
' controls are found by name: each accessor function joins a fixed prefix to a one-based index and
' looks that name up in one group box. Disp_MakerCellData reads the zero-based QuickModeCoefs and
' StabilityModeCoefs arrays and writes them through these accessors, so the control names and
' array bounds must agree. The combo-box handlers store the raw SelectedIndex, whose meaning
' depends on the items Make_CboChSelect added.
Imports System.Runtime.InteropServices

Partial Public Class FrmMakerSetup
    Inherits System.Windows.Forms.Form

    ' ÉZÉãîªï ÉfÅ[É^

    ' ÉZÉãîªï ê¸å`éÌóﬁ

    ''' <summary>
    ''' ÉZÉãîªï ÉfÅ[É^ï\é¶
    ''' </summary>
    Private Sub Disp_MakerCellData()
        Dim i As Integer    ' ÉJÉEÉìÉ^ÇÉçÅ[ÉJÉãïœêî

        ' The label text is the LINE_TYPE entry chosen by CellQuickLineType, so that value has to
        ' be a valid index into LINE_TYPE.
        LblQuickLineType.Text = LINE_TYPE(CellQuickLineType)
        ' Label names run 1 to 5 but the coefficient arrays are zero-based, hence i - 1; each
        ' array needs at least five elements. The formats follow the current culture, so Aw 0.5
        ' shows as "0.500" and a = 1.234567 as "1.23457".
        For i = 1 To 5
            LblQuickAw(i).Text = QuickModeCoefs(i - 1).Aw.ToString("0.000")
            LblQuickCoefs_a(i).Text = QuickModeCoefs(i - 1).a.ToString("0.00000")
            LblQuickCoefs_b(i).Text = QuickModeCoefs(i - 1).b.ToString("0.00000")
        Next i

        ' This repeats the Quick block for the Stability group, using the same five rows and the
        ' same formats.
        LblStabilityLineType.Text = LINE_TYPE(CellStabilityLineType)
        For i = 1 To 5
            LblStabilityAw(i).Text = StabilityModeCoefs(i - 1).Aw.ToString("0.000")
            LblStabilityCoefs_a(i).Text = StabilityModeCoefs(i - 1).a.ToString("0.00000")
            LblStabilityCoefs_b(i).Text = StabilityModeCoefs(i - 1).b.ToString("0.00000")
        Next i
    End Sub

#Region "ÉRÉìÉ{É{ÉbÉNÉX:ÉZÉãîªïÉfÅ[É^ín"
    Private Sub CboChSelect_Quick_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboChSelect_Quick.SelectedIndexChanged
        ' The raw index is stored as it is. Index 0 is the bulk entry, index k is channel k, and
        ' -1 means nothing is selected.
        MakerSetData.ChSelect_Quick = CboChSelect_Quick.SelectedIndex

    End Sub

    Private Sub CboChSelect_Stability_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboChSelect_Stability.SelectedIndexChanged
        MakerSetData.ChSelect_Stability = CboChSelect_Stability.SelectedIndex

    End Sub

#End Region

#Region "ÉRÉìÉ{É{ÉbÉNÉX:ÉZÉãÉfÅ[É^î‰ärÉ\ÉtÉgî‰ärëŒè€ÉÇÉjÉ^ëIë"
    Private Sub CboChSelect_CellLoad_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboChSelect_CellLoad.SelectedIndexChanged
        ' The CellLoad list has no bulk entry, so here index 0 means channel 1, unlike the other
        ' three selectors.
        MakerSetData.ChSelect_CellLoad = CboChSelect_CellLoad.SelectedIndex

    End Sub

    Private Sub CboChSelect_CellSave_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboChSelect_CellSave.SelectedIndexChanged
        MakerSetData.ChSelect_CellSave = CboChSelect_CellSave.SelectedIndex

    End Sub

    ''' <summary>
    ''' êFì«äÆóπÉ\Å[ÉgÉRÉìÉ{É{ÉbÉNÉXçÄñ⁄çÏê¨
    ''' </summary>
    Private Sub Make_CboChSelect()
        Dim ch As Integer    ' ÉJÉEÉìÉ^ÇÉçÅ[ÉJÉãïœêî

        ' ÉNÉäÉA
        CboChSelect_Quick.Items.Clear()
        ' The lists are cleared before they are filled, so calling this again rebuilds them
        ' instead of appending duplicate entries.
        CboChSelect_Stability.Items.Clear()
        CboChSelect_CellLoad.Items.Clear()
        CboChSelect_CellSave.Items.Clear()

        ' àÍäáëIë
        CboChSelect_Quick.Items.Add(My.Resources.CH_SELECT_BULK)
        ' The bulk entry is added only to Quick (the line above), Stability and CellSave. This
        ' makes index 0 mean "bulk" in those three lists but not in CellLoad.
        CboChSelect_Stability.Items.Add(My.Resources.CH_SELECT_BULK)
        CboChSelect_CellSave.Items.Add(My.Resources.CH_SELECT_BULK)

        ' With UseCH = 3, Quick, Stability and CellSave each get four items (bulk, No.1 to No.3)
        ' and CellLoad gets three. If UseCH is below 1, the loop does not run, CellLoad stays
        ' empty and the others hold only the bulk entry.
        For ch = 1 To DeviceInfo.UseCH
            CboChSelect_Quick.Items.Add(String.Format("No.{0}", ch.ToString))
            CboChSelect_Stability.Items.Add(String.Format("No.{0}", ch.ToString))
            CboChSelect_CellLoad.Items.Add(String.Format("No.{0}", ch.ToString))
            CboChSelect_CellSave.Items.Add(String.Format("No.{0}", ch.ToString))
        Next ch

    End Sub

#End Region

#Region "ÉâÉxÉãë‚ï‘Ç∑ÉTÉuíËã`:ÉNÉCÉbÉNÉÇÅ[Éh:ÇòaçÏéÊìæéûî‰äríl"
    ''' <summary>
    ''' ÉâÉxÉãë‚ï‘Ç∑: ÉNÉCÉbÉNÉÇÅ[Éh, ìoò^, ÉuÉånÉêâ»
    ''' </summary>
    Private Function LblAwAdjust_QuickMode_Point(ByVal Index As Integer) As Label
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        ' Index 3 gives "LblAwAdjust_QuickMode_Point3". The string indexer searches only the
        ' direct children of the group box and returns Nothing when no name matches. The Control
        ' it returns is narrowed to Label implicitly, so a control of another type with that name
        ' would fail the conversion.
        s = "LblAwAdjust_QuickMode_Point" & Index.ToString
        Return GrpAwAdjust_QuickMode.Controls(s)
    End Function

    ''' <summary>
    ''' ÉeÉLÉXÉgÉ{ÉbÉNÉX: ÉNÉCÉbÉNÉÇÅ[Éh, ìoò^, ÇòaçÏéÊìæéûî‰äríl(Aw)
    ''' </summary>
    Private Function TxtAwAdjust_QuickMode_Aw(ByVal Index As Integer) As TextBox
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        ' This uses the same name-lookup pattern as the label accessor; the returned Control is
        ' narrowed to TextBox.
        s = "TxtAwAdjust_QuickMode_Aw" & Index.ToString
        Return GrpAwAdjust_QuickMode.Controls(s)
    End Function

    ''' <summary>
    ''' ÉeÉLÉXÉgÉ{ÉbÉNÉX: ÉNÉCÉbÉNÉÇÅ[Éh, ìoò^, ÇòaçÏéÊìæéûî‰äríl(Adjust)
    ''' </summary>
    Private Function TxtAwAdjust_QuickMode_Adj(ByVal Index As Integer) As TextBox
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        ' The Adj boxes share the group box with the Aw boxes and are told apart only by the name
        ' prefix.
        s = "TxtAwAdjust_QuickMode_Adj" & Index.ToString
        Return GrpAwAdjust_QuickMode.Controls(s)
    End Function

#End Region

#Region "ÉâÉxÉãë‚ï‘Ç∑ÉTÉuíËã`:ÉXÉ^ÉrÉäÉeÉBÅ[:ÇòaçÏéÊìæéûî‰äríl"
    ''' <summary>
    ''' ÉâÉxÉãë‚ï‘Ç∑: ÉXÉ^ÉrÉäÉeÉBÅ[, ìoò^, ÉuÉånÉêâ»
    ''' </summary>
    Private Function LblAwAdjust_StabilityMode_Point(ByVal Index As Integer) As Label
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        ' This performs the Stability-mode lookups in GrpAwAdjust_StabilityMode, so the same index
        ' can name different controls in the two groups.
        s = "LblAwAdjust_StabilityMode_Point" & Index.ToString
        Return GrpAwAdjust_StabilityMode.Controls(s)
    End Function

    ''' <summary>
    ''' ÉeÉLÉXÉgÉ{ÉbÉNÉX: ÉXÉ^ÉrÉäÉeÉBÅ[, ìoò^, ÇòaçÏéÊìæéûî‰äríl(Aw)
    ''' </summary>
    Private Function TxtAwAdjust_StabilityMode_Aw(ByVal Index As Integer) As TextBox
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        s = "TxtAwAdjust_StabilityMode_Aw" & Index.ToString
        Return GrpAwAdjust_StabilityMode.Controls(s)
    End Function

    ''' <summary>
    ''' ÉeÉLÉXÉgÉ{ÉbÉNÉX: ÉXÉ^ÉrÉäÉeÉBÅ[, ìoò^, ÇòaçÏéÊìæéûî‰äríl(Adjust)
    ''' </summary>
    Private Function TxtAwAdjust_StabilityMode_Adj(ByVal Index As Integer) As TextBox
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        s = "TxtAwAdjust_StabilityMode_Adj" & Index.ToString
        Return GrpAwAdjust_StabilityMode.Controls(s)
    End Function

#End Region

#Region "ÉâÉxÉãë‚ï‘Ç∑ÉTÉuíËã`:ÉNÉCÉbÉNÉÇÅ[Éh:ÉZÉãÉfÅ[É^ï\é¶"
    ''' <summary>
    ''' ÉâÉxÉãë‚ï‘Ç∑: ÉNÉCÉbÉNÉÇÅ[Éh, ÉZÉãÉfÅ[É^, Aw
    ''' </summary>
    Private Function LblQuickAw(ByVal Index As Integer) As Label
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        s = "LblQuickAw" & Index.ToString
        ' Disp_MakerCellData calls this with 1 to 5, so controls LblQuickAw1 to LblQuickAw5 must
        ' exist directly in GrpCellCoefsQuick.
        Return GrpCellCoefsQuick.Controls(s)
    End Function

    ''' <summary>
    ''' ÉâÉxÉãë‚ï‘Ç∑: ÉNÉCÉbÉNÉÇÅ[Éh, ÉZÉãÉfÅ[É^, ã»ê¸índ(a)
    ''' </summary>
    Private Function LblQuickCoefs_a(ByVal Index As Integer) As Label
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        s = "LblQuickCoefs_a" & Index.ToString
        Return GrpCellCoefsQuick.Controls(s)
    End Function

    ''' <summary>
    ''' ÉâÉxÉãë‚ï‘Ç∑: ÉNÉCÉbÉNÉÇÅ[Éh, ÉZÉãÉfÅ[É^, ã»ê¸índ(b)
    ''' </summary>
    Private Function LblQuickCoefs_b(ByVal Index As Integer) As Label
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        s = "LblQuickCoefs_b" & Index.ToString
        Return GrpCellCoefsQuick.Controls(s)
    End Function

#End Region

#Region "ÉâÉxÉãë‚ï‘Ç∑ÉTÉuíËã`:ÉXÉ^ÉrÉäÉeÉBÅ[:ÉZÉãÉfÅ[É^ï\é¶"
    ''' <summary>
    ''' ÉâÉxÉãë‚ï‘Ç∑: ÉXÉ^ÉrÉäÉeÉBÅ[, ÉZÉãÉfÅ[É^, Aw
    ''' </summary>
    Private Function LblStabilityAw(ByVal Index As Integer) As Label
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        s = "LblStabilityAw" & Index.ToString
        ' The Stability display labels are looked up in GrpCellCoefsStability. A missing name
        ' returns Nothing, and setting Text on it in Disp_MakerCellData would then fail.
        Return GrpCellCoefsStability.Controls(s)
    End Function

    ''' <summary>
    ''' ÉâÉxÉãë‚ï‘Ç∑: ÉXÉ^ÉrÉäÉeÉBÅ[, ÉZÉãÉfÅ[É^, ã»ê¸índ(a)
    ''' </summary>
    Private Function LblStabilityCoefs_a(ByVal Index As Integer) As Label
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        s = "LblStabilityCoefs_a" & Index.ToString
        Return GrpCellCoefsStability.Controls(s)
    End Function

    ''' <summary>
    ''' ÉâÉxÉãë‚ï‘Ç∑: ÉXÉ^ÉrÉäÉeÉBÅ[, ÉZÉãÉfÅ[É^, ã»ê¸índ(b)
    ''' </summary>
    Private Function LblStabilityCoefs_b(ByVal Index As Integer) As Label
        Dim s As String     ' ÉRÉìÉgÉçÅ[ÉãñºÅiÉ_É~Å[íSëÃÅj

        s = "LblStabilityCoefs_b" & Index.ToString
        Return GrpCellCoefsStability.Controls(s)
    End Function

#End Region

#Region "ç\ë¢ëÃíËã`"
    ''' <summary>
    ''' Sequential layout keeps Aw followed by Adjust in declaration order, giving two Singles (8
    ''' bytes) when the structure is marshaled.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Private Structure AwAdjust_t
        ''' <summary>Aw</summary>
        Public Aw As Single

        ''' <summary>Adjust</summary>
        Public Adjust As Single

    End Structure

#End Region

End Class
