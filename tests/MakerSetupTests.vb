Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Maker setup (FrmMakerSetup) and channel configuration (FrmChConfig) against the instrument
''' stand-in. With the 16-channel map channel 1 is cell 3 and channel 2 is cell 1.
''' </summary>
Public Class MakerSetupTests
    Inherits ProgramTestBase

    <Fact>
    Public Sub MakerButton_ShowsOnlyWithTheMakersPassword()
        SetCells("")
        Assert.False(MainShowsMakerButton())
        SaveSetting("AW-Multi", "SYSTEM", "Pwd", "sst")
        Assert.True(MainShowsMakerButton())
    End Sub

    <Fact>
    Public Sub QuickTableSet_SendsTheSegmentsToTheCell_ReadBackThroughRna()
        Start("3 0.5 25" & vbLf)
        Using f As FrmMakerSetup = OpenMaker(), answers As New MessageAnswerer(DialogResult.OK)
            ' Points must rise: nothing is saved or sent otherwise.
            SetTable(f, "Quick", 1, 0.5F, 0.01F, 0.2F, 0.04F, 0.8F, 0.02F)
            Assert.Contains(My.Resources.DLGMSG_ERROR_AW_SETTING, answers.Texts(0))
            Assert.Equal(0, MakerSetData.AwAdjust_QuickMode_LineType)

            SetTable(f, "Quick", 1, 0.2F, 0.01F, 0.5F, 0.04F, 0.8F, 0.02F)
            Assert.Contains("OK：1" & vbCrLf & "NG：" & vbCrLf, answers.Texts(1))
            LoadCell(f, 1)
            ' Two lines: (0.2..0.5) slope 0.1, then up to 1 slope -0.02/0.3; the unused three
            ' entries repeat the last line.
            Assert.Equal(LINE_TYPE(1) & "|0.500 0.10000 -0.01000|1.000 -0.06667 0.07333|1.000 -0.06667 0.07333|" &
                         "1.000 -0.06667 0.07333|1.000 -0.06667 0.07333", Table(f, "Quick"))
        End Using
        MakerSetData = New ClsMakerSetData
        Reg_Load_MakerSetup()
        Assert.Equal(0.8F, MakerSetData.AwAdjust_QuickMode_Aw(2))
    End Sub

    <Fact>
    Public Sub StabilityTableSet_ReportsTheStabilityWrite_ReadBackThroughRta()
        Start("3 0.5 25" & vbLf)
        Using f As FrmMakerSetup = OpenMaker(), answers As New MessageAnswerer(DialogResult.OK)
            ' A failed quick write before must not colour the stability report.
            AwAdjust_Quick_CommResult = EnumCOMM_RESPONSE.COMM_RES_TIMEOUT
            SetTable(f, "Stability", 0, 0.3F, -0.02F, 0.9F, 0.01F)
            Assert.Contains("OK：1" & vbCrLf & "NG：" & vbCrLf, answers.Texts(0))
            LoadCell(f, 1)
            Assert.Equal(LINE_TYPE(0) & "|1.000 0.05000 -0.03500|1.000 0.05000 -0.03500|1.000 0.05000 -0.03500|" &
                         "1.000 0.05000 -0.03500|1.000 0.05000 -0.03500", Table(f, "Stability"))
        End Using
    End Sub

    <Fact>
    Public Sub CellSave_CopiesTheLoadedTablesToTheMappedCell()
        Start("1 0.5 25" & vbLf & "3 0.5 25" & vbLf)
        Using f As FrmMakerSetup = OpenMaker(), answers As New MessageAnswerer(DialogResult.OK)
            SetTable(f, "Quick", 0, 0.1F, 0.03F, 0.7F, -0.03F)
            SetTable(f, "Stability", 2, 0.1F, 0.0F, 0.4F, 0.03F, 0.6F, 0.01F, 0.9F, 0.04F)
            LoadCell(f, 1)
            Dim source As String = Table(f, "Quick") & Table(f, "Stability")
            f.CboChSelect_CellSave.SelectedIndex = 2
            CallPrivate(f, "BtnCellSave_Click", Nothing, EventArgs.Empty)
            LoadCell(f, 2)
            Assert.Equal(source, Table(f, "Quick") & Table(f, "Stability"))
        End Using
    End Sub

    <Fact>
    Public Sub AwmakerFile_SavedAndLoaded_GivesTheSameTables()
        Dim file As String = Path.Combine(WorkDir, Guid.NewGuid().ToString("N") & ".awmaker")
        Dim saved As String
        Start("3 0.5 25" & vbLf)
        Using f As FrmMakerSetup = OpenMaker(), answers As New MessageAnswerer(DialogResult.OK)
            SetTable(f, "Quick", 3, 0.1F, 0.01F, 0.3F, 0.02F, 0.5F, -0.01F, 0.7F, 0.0F, 0.9F, 0.03F)
            SetTable(f, "Stability", 1, 0.2F, -0.01F, 0.6F, 0.02F, 0.95F, 0.0F)
            LoadCell(f, 1)
            saved = Table(f, "Quick") & Table(f, "Stability")
            Using AnswerFileDialog(f.DlgFileSave, file)
                CallPrivate(f, "BtnFileSave_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Contains(My.Resources.DLGMSG_FINISH_CELLDATA_FILESAVE, answers.Texts.Last())
        End Using
        ' A fresh form, with no cell read, loads the file.
        Using f As FrmMakerSetup = OpenMaker()
            Using AnswerFileDialog(f.DlgFileLoad, file)
                CallPrivate(f, "BtnFileLoad_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Equal(saved, Table(f, "Quick") & Table(f, "Stability"))
            Assert.True(f.BtnCellSave.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ChannelMap_ChangedInChConfig_MovesTheChannelToAnotherCell_AndIsLoadedAtStart()
        File.WriteAllText(DeviceFile, "channels 8" & vbLf & "ambient 24.8 45.5" & vbLf)
        OpenDevice()
        Assert.Equal(7, Comm_CH_To_CN_Convert(1))
        Using c As New FrmChConfig
            c.Show()
            c.CboUseCh.SelectedIndex = 4
            c.CboCnNo01.SelectedIndex = 16
            Assert.Equal(16, Comm_CH_To_CN_Convert(1))
            c.BtnOK.PerformClick()
        End Using
        ' The next start reads the map and the channel count back.
        SetData = New ClsSetData
        Load_Registry()
        Assert.Equal(16, Comm_CH_To_CN_Convert(1))
        Using c As New FrmChConfig
            c.Show()
            Assert.Equal(4, c.CboUseCh.SelectedIndex)
            Assert.Equal(16, c.CboCnNo01.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ChConfig_TwoChannelsOnOneCell_BlockOk_AndCancelRestoresTheMap()
        OpenDevice()
        Using c As New FrmChConfig
            c.Show()
            c.CboCnNo02.SelectedIndex = 3
            Assert.Equal(3, Comm_CH_To_CN_Convert(2))
            Assert.False(c.BtnOK.Enabled)
            Assert.Equal(Color.Red, c.LblCn03.BackColor)
            c.BtnCancel.PerformClick()
        End Using
        Assert.Equal(1, Comm_CH_To_CN_Convert(2))
    End Sub

    ' ---- helpers ----

    ''' <summary>Shows FrmMain (its Load reads the registry) and tells whether the maker button is visible.</summary>
    Private Function MainShowsMakerButton() As Boolean
        Using answers As New MessageAnswerer(DialogResult.Yes), m As New FrmMain
            m.Show()
            MainShowsMakerButton = m.BtnMakerSetup.Visible
            m.Close()
            ' FrmMain has no Dispose of its components: its closing ends the program, a test goes on.
            m.TmrTick.Stop()
        End Using
    End Function

    ''' <summary>Opens the device on the given cells and starts the comm task.</summary>
    Private Sub Start(ByVal cells As String)
        SetCells(cells)
        OpenDevice()
        For cn As Integer = 1 To 16
            CellStatus(cn).Connect = False
        Next
        StartComm()
        WaitFor(Function() CellStatus(3).Connect)
    End Sub

    ''' <summary>Shows the maker form; its Shown sends CAL:2.</summary>
    Private Shared Function OpenMaker() As FrmMakerSetup
        Dim f As New FrmMakerSetup
        f.Show()
        WaitFor(Function() Comm.CalMode = 2 AndAlso Not CalMode_SendRequest)
        Return f
    End Function

    ''' <summary>Fills a table (line type index, then Aw/Adjust pairs) and presses its Set for one channel.</summary>
    Private Shared Sub SetTable(ByVal f As FrmMakerSetup, ByVal mode As String, ByVal lineType As Integer, ParamArray points As Single())
        DirectCast(Find(f, "CboAwAdjust_" & mode & "Mode_LineType"), ComboBox).SelectedIndex = lineType
        For i As Integer = 0 To points.Length \ 2 - 1
            Find(f, "TxtAwAdjust_" & mode & "Mode_Aw" & (i + 1)).Text = points(2 * i).ToString("0.000")
            Find(f, "TxtAwAdjust_" & mode & "Mode_Adj" & (i + 1)).Text = points(2 * i + 1).ToString("0.000")
        Next
        DirectCast(Find(f, "CboChSelect_" & mode), ComboBox).SelectedIndex = 1
        CallPrivate(f, "BtnAwAdjust_" & mode & "ModeSet_Click", Nothing, EventArgs.Empty)
    End Sub

    Private Shared Sub LoadCell(ByVal f As FrmMakerSetup, ByVal ch As Integer)
        f.CboChSelect_CellLoad.SelectedIndex = ch - 1
        CallPrivate(f, "BtnCellLoad_Click", Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>The shown cell table: line type, then "Aw a b" for the five segments.</summary>
    Private Shared Function Table(ByVal f As FrmMakerSetup, ByVal mode As String) As String
        Dim s As String = Find(f, "Lbl" & mode & "LineType").Text
        For i As Integer = 1 To 5
            s &= "|" & Find(f, "Lbl" & mode & "Aw" & i).Text & " " & Find(f, "Lbl" & mode & "Coefs_a" & i).Text &
                 " " & Find(f, "Lbl" & mode & "Coefs_b" & i).Text
        Next
        Return s
    End Function

    Private Shared Function Find(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True).Single()
    End Function
End Class
