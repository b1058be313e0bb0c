''' <summary>
''' Lets the user choose how many channels are in use and assign a connector number to each channel,
''' editing the shared ChConfig row for that count. Load and count changes call Disp_ChEnable, which
''' enables the first UseCh groups and fills every combo from that row. Disp_ChConfig then colours
''' the connector labels and disables OK while any connector is assigned twice. Combo edits write
''' straight into ChConfig, so Cancel calls Reg_Load_ChConfig to restore it. OK copies the count to
''' SetData and calls both save routines.
''' </summary>
Public Class FrmChConfig

    ''' <summary>
    ''' Stays False until Load finishes, so setting CboUseCh.SelectedIndex during Load does not
    ''' trigger the count-change redraw.
    ''' </summary>
    Private FormLoad As Boolean
    Private DuplicateFlag As Boolean
    Private UseCh As Integer
    Private UseCh_Select As Integer

    Private Sub FrmChConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormLoad = False
        DuplicateFlag = False

        UseCh_Select = SetData.UseCh_Select
        UseCh = SetData.UseCh

        Me.CboUseCh.SelectedIndex = UseCh_Select

        Disp_ChEnable()

        FormLoad = True
    End Sub

    Private Sub FrmChConfig_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Disp_ChConfig()
    End Sub

    Private Sub Disp_ChEnable()

        For i As Integer = 1 To UseCh
            GrpNo(i).Enabled = True
            ' ChConfig has one row per selectable count (combo index + 1) and one column per
            ' channel.
            CboCnNo(i).SelectedIndex = ChConfig(UseCh_Select + 1, i)
        Next

        For i As Integer = UseCh + 1 To MAX_CH
            GrpNo(i).Enabled = False
            ' Disabled channels still show their stored connector, so switching back to a larger
            ' count keeps those assignments.
            CboCnNo(i).SelectedIndex = ChConfig(UseCh_Select + 1, i)
        Next

    End Sub

    Private Sub Disp_ChConfig()

        Dim Cnt As Integer

        For i As Integer = 1 To MAX_CH
            LblCn(i).BackColor = SystemColors.Control
        Next

        DuplicateFlag = False

        ' Only enabled channels are checked, and 0 means unassigned. If channels 1 and 3 both hold
        ' 5, LblCn(5) turns Lime and then Red, and OK is disabled.
        For i As Integer = 1 To UseCh
            Cnt = ChConfig(UseCh_Select + 1, i)

            If Cnt > 0 Then
                If LblCn(Cnt).BackColor = SystemColors.Control Then
                    LblCn(Cnt).BackColor = Color.Lime
                Else
                    LblCn(Cnt).BackColor = Color.Red
                    DuplicateFlag = True
                End If
            End If

        Next

        If DuplicateFlag = True Then
            Me.BtnOK.Enabled = False
        Else
            Me.BtnOK.Enabled = True
        End If

    End Sub

    Private Sub CboUseCh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboUseCh.SelectedIndexChanged
        If FormLoad = True Then

            UseCh_Select = CboUseCh.SelectedIndex
            ' The count is the index plus 4, so index 2 gives 6 channels and reads ChConfig row 3.
            UseCh = UseCh_Select + 4

            Disp_ChEnable()
            Disp_ChConfig()
        End If
    End Sub

    Private Sub CboCnNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCnNo01.SelectedIndexChanged, CboCnNo02.SelectedIndexChanged, CboCnNo03.SelectedIndexChanged, CboCnNo04.SelectedIndexChanged, CboCnNo05.SelectedIndexChanged, CboCnNo06.SelectedIndexChanged, CboCnNo07.SelectedIndexChanged, CboCnNo08.SelectedIndexChanged, CboCnNo09.SelectedIndexChanged, CboCnNo10.SelectedIndexChanged, CboCnNo11.SelectedIndexChanged, CboCnNo12.SelectedIndexChanged, CboCnNo13.SelectedIndexChanged, CboCnNo14.SelectedIndexChanged, CboCnNo15.SelectedIndexChanged, CboCnNo16.SelectedIndexChanged

        Dim CboCnNo As ComboBox = DirectCast(sender, ComboBox)
        ' The Tag holds the channel number, which is used as the ChConfig column.
        Dim i As Integer = CInt(CboCnNo.Tag)

        ChConfig(UseCh_Select + 1, i) = CboCnNo.SelectedIndex

        Disp_ChConfig()

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        SetData.UseCh_Select = UseCh_Select
        SetData.UseCh = UseCh
        Reg_Save_UseCh()
        Reg_Save_ChConfig()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Reg_Load_ChConfig()
        Me.Close()
    End Sub

    Private Function GrpNo(ByVal Index As Integer) As GroupBox

        ' Controls are found by two-digit names; index 7 gives "GrpNo07". Combos are searched
        ' inside their group, and labels inside GrpSetting.
        Dim Name As String = String.Format("GrpNo{0}", Index.ToString("00"))
        Return DirectCast(Controls(Name), GroupBox)

    End Function

    Private Function CboCnNo(ByVal Index As Integer) As ComboBox

        Dim Name As String = String.Format("CboCnNo{0}", Index.ToString("00"))
        Return DirectCast(GrpNo(Index).Controls(Name), ComboBox)

    End Function

    Private Function LblCn(ByVal Index As Integer) As Label

        Dim Name As String = String.Format("LblCn{0}", Index.ToString("00"))
        Return DirectCast(GrpSetting.Controls(Name), Label)

    End Function

End Class
