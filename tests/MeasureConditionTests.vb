''' <summary>
''' The measurement-conditions dialog FrmMeasureCondition, opened from FrmMain's "set measurement
''' conditions" button: it opens on the saved conditions, Set (confirmed) saves them and FrmMain
''' sends them to the instrument stand-in (WMM, WTM).
''' </summary>
Public Class MeasureConditionTests
    Inherits ProgramTestBase

    Private mMain As FrmMain

    Public Sub New()
        ReDim CellStatus(16)
    End Sub

    <Fact>
    Public Sub SetFromFrmMain_OpensOnTheSavedConditions_SavesAndSendsTheChange()
        ' The instrument ages for 0 minutes, and FrmMain's start sends the saved 0 again, so that
        ' the dialog's WTM (at least 1 minute) shows in how long a started cell ages.
        OpenDevice()
        Assert.Equal(EnumCOMM_RESPONSE.COMM_RES_OK, Comm_WTM(0, ""))
        Usb_DeviceClose()
        SetData.QuickModeAgingTime = 0
        Reg_Save_QuickModeTimeSet()
        SetCells("1 0.500 25.0" & vbLf)
        SaveSetting("AW-Multi", "SYSTEM", "MeasureFinishSoundTypeSelect", "2")
        SaveSetting("AW-Multi", "SYSTEM", "MeasureMode_03", "0")
        SaveSetting("AW-Multi", "SYSTEM", "JudgeTime_05", "7")
        SaveSetting("AW-Multi", "SYSTEM", "LogInterval_00", "30")
        ShowMain()
        Using answers As New MessageAnswerer(DialogResult.Yes)
            RunDialogFromMain(Sub(f)
                                  Assert.Equal(0, f.CboStartMode.SelectedIndex)
                                  Assert.Equal(2, f.CboMeasureFinishSoundTypeSelect.SelectedIndex)
                                  Assert.True(f.OptQuick_03.Checked)
                                  Assert.False(f.UdJudgeTime_03.Enabled)
                                  Assert.True(f.OptStability_05.Checked)
                                  Assert.Equal(7D, f.UdJudgeTime_05.Value)
                                  Assert.Equal(30D, f.UdLogInterval_00.Value)
                                  f.CboStartMode.SelectedIndex = 1
                                  f.OptStability_03.Checked = True
                                  f.UdJudgeTime_03.Value = 12
                                  CallPrivate(f, "BtnSet_Click", Nothing, EventArgs.Empty)
                              End Sub)
            Assert.Equal(2, answers.Texts.Count)
            Assert.Contains(My.Resources.DLGMSG_FINISH_MEASURECONDITION & "OK", answers.Texts(1))
        End Using

        Assert.Equal(1, SetData.StartMode)
        Assert.Equal(1, SetData.MeasureMode(3))
        Assert.Equal(12, SetData.JudgeTime(3))
        Assert.Equal("1", GetSetting("AW-Multi", "SYSTEM", "StartMode"))
        Assert.Equal("1", GetSetting("AW-Multi", "SYSTEM", "MeasureMode_03"))
        Assert.Equal("12", GetSetting("AW-Multi", "SYSTEM", "JudgeTime_03"))
        ' FrmMain's conditions panel shows the change.
        Assert.Equal(My.Resources.START_MODE_ALL, mMain.LblStartMode.Text)
        Assert.Equal("No.3【S】", mMain.GrpNo03.Text)
        ' WTM: a started cell now ages (4) instead of going straight to measuring (6) as it would
        ' with the 0 minutes of the start. WMM: the instrument reports the new start mode.
        Assert.Equal(EnumCOMM_RESPONSE.COMM_RES_OK, MeasureCondition_CommResult)
        AllStart_SendRequest = True
        WaitFor(Function() CellStatus(1).Status >= 4)
        Assert.Equal(4, CellStatus(1).Status)
        Assert.Equal(1, CloseMainAndReadStartMode())
    End Sub

    <Fact>
    Public Sub NotConfirmedThenCancelled_KeepsStartModeAndChannelsAndSendsNothing()
        ShowMain()
        Using answers As New MessageAnswerer(DialogResult.No)
            RunDialogFromMain(Sub(f)
                                  f.CboStartMode.SelectedIndex = 1
                                  f.OptQuick_03.Checked = True
                                  CallPrivate(f, "BtnSet_Click", Nothing, EventArgs.Empty)
                                  ' No: the dialog stays open with the edits.
                                  Assert.True(f.Visible)
                                  Assert.Equal(1, f.CboStartMode.SelectedIndex)
                                  CallPrivate(f, "BtnCancel_Click", Nothing, EventArgs.Empty)
                              End Sub)
            Assert.Single(answers.Texts)
        End Using
        Assert.Equal(0, SetData.StartMode)
        Assert.Equal(1, SetData.MeasureMode(3))
        Assert.Equal("0", GetSetting("AW-Multi", "SYSTEM", "StartMode", "0"))
        Assert.Equal("1", GetSetting("AW-Multi", "SYSTEM", "MeasureMode_03", "1"))
        Assert.Equal(0, CloseMainAndReadStartMode())
    End Sub

    <Fact>
    Public Sub AllSet_CopiesRow00ToEveryChannel()
        SetData.MeasureMode(7) = 0
        Using answers As New MessageAnswerer(DialogResult.Yes), f As New FrmMeasureCondition
            ShowDialogForm(f)
            f.UdJudgeTime_00.Value = 9
            f.UdJudgeRange_00.Value = 0.005D
            f.UdLogInterval_00.Value = 20
            CallPrivate(f, "BtnAllSet_Click", Nothing, EventArgs.Empty)
            ' Channel 7 turned from quick to stability, and its fields with it.
            Assert.True(f.OptStability_07.Checked)
            Assert.True(f.UdJudgeTime_07.Enabled)
            CallPrivate(f, "BtnSet_Click", Nothing, EventArgs.Empty)
        End Using
        For ch As Integer = 0 To 16
            Assert.Equal(1, SetData.MeasureMode(ch))
            Assert.Equal(9, SetData.JudgeTime(ch))
            Assert.Equal(0.005F, SetData.JudgeRange(ch), 4)
            Assert.Equal(20, SetData.LogInterval(ch))
        Next
    End Sub

    <Fact>
    Public Sub QuickModeTimes_SavedAndSentOnlyWhenTheMakerShowsThem()
        SetData.QuickModeAgingTime = 3
        For Each shown As Integer In {0, 1}
            MakerSetData.QuickModeTimeSelect = shown
            Using answers As New MessageAnswerer(DialogResult.Yes), f As New FrmMeasureCondition
                ShowDialogForm(f)
                Assert.Equal(shown = 1, f.GrpQuickModeTimeSet.Visible)
                ' Hidden: the aging time is fixed at 1 minute and the saved one is kept.
                Assert.Equal(If(shown = 1, 3D, 1D), f.UdQuickModeAgingTime.Value)
                If shown = 1 Then f.UdQuickModeAgingTime.Value = 5
                CallPrivate(f, "BtnSet_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Equal(If(shown = 1, 5, 1), QuickAgingTime)
            Assert.Equal(If(shown = 1, 5, 3), SetData.QuickModeAgingTime)
        Next
        Assert.Equal("5", GetSetting("AW-Multi", "SYSTEM", "QuickModeAgingTime"))
    End Sub

    <Fact>
    Public Sub Layout_ShowsTheUsedChannelsWithinTheFormHeight()
        For Each useCh As Integer In {4, 8, 16}
            DeviceInfo.UseCH = useCh
            Using f As New FrmMeasureCondition
                ShowDialogForm(f)
                Assert.Equal(If(useCh <= 8, 454, 754), f.Height)
                For ch As Integer = 0 To 16
                    Dim grp As Control = f.Controls("GrpNo" & ch.ToString("00"))
                    Assert.Equal(ch <= useCh, grp.Visible)
                    If grp.Visible Then Assert.True(f.ClientRectangle.Contains(grp.Bounds), grp.Name)
                Next
                Assert.True(f.ClientRectangle.Contains(f.BtnSet.Bounds))
            End Using
        Next
    End Sub

    ''' <summary>Starts FrmMain as the program does; its start sends the saved conditions.</summary>
    Private Sub ShowMain()
        mMain = New FrmMain()
        mMain.Show()
        mMain.TmrTick.Stop()
        WaitFor(Function() Not MeasureCondition_SendRequest)
        Assert.Equal(EnumCOMM_RESPONSE.COMM_RES_OK, MeasureCondition_CommResult)
    End Sub

    ''' <summary>
    ''' Clicks FrmMain's button; once the modal dialog has shown the saved conditions, the user's
    ''' steps run in it.
    ''' </summary>
    Private Sub RunDialogFromMain(ByVal user As Action(Of FrmMeasureCondition))
        Dim failure As Exception = Nothing
        Dim done As Boolean = False
        Dim limit As DateTime = DateTime.Now.AddSeconds(10)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim f As FrmMeasureCondition = Application.OpenForms.OfType(Of FrmMeasureCondition)().FirstOrDefault()
                                       If done OrElse f Is Nothing Then Exit Sub
                                       If f.CboStartMode.SelectedIndex < 0 AndAlso DateTime.Now < limit Then Exit Sub
                                       done = True
                                       Try
                                           user(f)
                                       Catch ex As Exception
                                           failure = ex
                                           f.Close()
                                       End Try
                                   End Sub
            timer.Start()
            CallPrivate(mMain, "BtnMeasureConditionSet_Click", Nothing, EventArgs.Empty)
        End Using
        mMain.TmrTick.Stop()
        If failure IsNot Nothing Then Throw failure
        Assert.True(done)
    End Sub

    ''' <summary>Shows the dialog modeless, so that its Load and Shown run as they do for ShowDialog.</summary>
    Private Shared Sub ShowDialogForm(ByVal f As FrmMeasureCondition)
        f.Show()
        WaitFor(Function() f.CboStartMode.SelectedIndex >= 0)
    End Sub

    ''' <summary>Exits FrmMain (its comm task ends), then asks the instrument for its start mode (RID field 2).</summary>
    Private Function CloseMainAndReadStartMode() As Integer
        Using answers As New MessageAnswerer(DialogResult.Yes)
            mMain.Close()
        End Using
        Assert.Equal(FTD2XX.FT_RESULT_t.FT_OK, Comm_DeviceCheck())
        Dim rdt As String = ""
        Assert.Equal(EnumCOMM_RESPONSE.COMM_RES_OK, Comm_RID(rdt))
        Return CInt(rdt.Split(","c)(2))
    End Function

    Public Overrides Sub Dispose()
        If mMain IsNot Nothing AndAlso Not mMain.IsDisposed Then
            Using answers As New MessageAnswerer(DialogResult.Yes)
                mMain.Close()
            End Using
        End If
        MyBase.Dispose()
    End Sub
End Class
