Imports System.ComponentModel

''' <summary>
''' Aw calibration (FrmCalAw_Multi and its MultiPointMeasure panels) against the instrument
''' stand-in. With the 16-channel map, channel 1 shows cell 3 and channel 2 shows cell 1.
''' </summary>
Public Class AwCalibrationTests
    Inherits ProgramTestBase

    <Fact>
    Public Sub TwoPointRun_ReachesTheCoefficientsAndSavesThePointsToFile()
        SetData.CalibrationSoundPlay = EnumOnOff.OFF           ' no buzzer: no sound file here
        SetCells("3 0.760 25.0" & vbLf)
        OpenDevice()
        StartComm()
        Using form As FrmCalAw_Multi = OpenForm()
            form.OptCalMode_Quick.Checked = True                ' quick: each point ends by its time
            Dim panel As MultiPointMeasure = form.MltMeasure_No01
            WaitFor(Function() panel.CellConnect)
            ' Get cell data, once the form has read the connected cell; then a comment typed in.
            WaitFor(Function() CellStatus(Comm_CH_To_CN_Convert(1)).CellData.SerialNo = 3)
            CallPrivate(form, "BtnGetCellData_Click", Nothing, EventArgs.Empty)
            panel.Comment = "ROOM A"
            CallPrivate(panel, "BtnStartStop_Click", Nothing, EventArgs.Empty)
            MeasurePoint(panel, 1, "0.760")
            SetCells("3 0.860 25.0" & vbLf)
            MeasurePoint(panel, 2, "0.860")
            ' After the last point the panel shows "all points finished"; its OK computes.
            WaitFor(Function() panel.MessageVisible AndAlso panel.MeasureStatus = enum_MeasureStatus.No0)
            CallPrivate(panel, "BtnMessageOK_Click", Nothing, EventArgs.Empty)

            ' Standards 0.753/0.843 (the defaults): a = 0.090/0.100, b = 0.753 - a*0.760.
            Assert.Equal(0.9F, panel.AwCoefs_a(1), 4)
            Assert.Equal(0.069F, panel.AwCoefs_b(1), 4)
            Assert.Equal(1.0F, panel.AwCoefs_Aw(1), 3)
            Assert.True(panel.BtnSet.Enabled)
            Assert.True(panel.GrpSampleSet.Enabled)                 ' line type and times free again

            ' Save file writes the panel's file text: each point's standard and measured Aw.
            Dim csv As String = Path.Combine(WorkDir, "awcal.csv")
            File.WriteAllText(csv, "earlier run" & vbCrLf)       ' replaced, the dialog's question answered OK
            Using dialog As Timer = AnswerFileDialog(form.DlgFileSave, csv), answers As New MessageAnswerer(DialogResult.OK)
                CallPrivate(panel, "BtnFileSave_Click", Nothing, EventArgs.Empty)
            End Using
            Dim lines As String() = File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS"))
            Assert.DoesNotContain("earlier run", lines)
            For Each line As String In {"SerialNo.,000003", "Comments,""ROOM A""", "No,StandardAw,MeasuredAw", "1,0.753,0.760", "2,0.843,0.860", "a1,0.90000", "b1,0.06900", "Aw1,1.000"}
                Assert.Contains(line, lines)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Set files the coefficients under the mode chosen on the form (CalMeasureMode), in the PC's
    ''' copy and in the cell (WHC, read back with RCD); Back and opening again sends no reset.
    ''' </summary>
    <Theory>
    <InlineData(enum_CalMode.Quick, 1)>
    <InlineData(enum_CalMode.Stability, 2)>
    Public Sub Set_FilesTheCoefficientsUnderTheChosenMode(ByVal mode As Integer, ByVal ch As Integer)
        SetCells("3 0.700 25.0" & vbLf & "1 0.700 25.0" & vbLf)
        OpenDevice()
        StartComm()
        Dim form As FrmCalAw_Multi = OpenForm()
        ReadCell(ch)                                            ' the PC copy, as read on connect
        If mode = enum_CalMode.Quick Then form.OptCalMode_Quick.Checked = True Else form.OptCalMode_Stability.Checked = True
        Dim panel As MultiPointMeasure = DirectCast(CallPrivate(form, "MltMeasure", ch), MultiPointMeasure)
        ' The maker's manual entry of the measured Aw, then Calculate.
        SystemPassword = "sst"
        CallPrivate(panel, "LblMeasureAwTitle_Click", Nothing, EventArgs.Empty)
        SystemPassword = ""
        Dim txtAw As TextBox() = DirectCast(GetField(panel, "TxtAw"), TextBox())
        txtAw(1).Text = "0.700"
        txtAw(2).Text = "0.800"
        CallPrivate(panel, "BtnCal_Click", Nothing, EventArgs.Empty)
        Using answers As New MessageAnswerer(DialogResult.OK)
            CallPrivate(panel, "BtnSet_Click", Nothing, EventArgs.Empty)
            Assert.Single(answers.Texts)
        End Using

        AssertFiledUnder(mode, CellStatus(Comm_CH_To_CN_Convert(ch)).CellData)
        AssertFiledUnder(mode, ReadCell(ch))

        ' Opening again loads the panels' line types: that must not reset the cell's coefficients.
        CallPrivate(form, "BtnBack_Click", Nothing, EventArgs.Empty)
        Using form2 As FrmCalAw_Multi = OpenForm()
            AssertFiledUnder(mode, ReadCell(ch))
        End Using
    End Sub

    <Fact>
    Public Sub AllSetAndBack_TheNextStartOpensOnTheSavedSettings()
        OpenDevice()
        StartComm()
        Dim form As FrmCalAw_Multi = OpenForm()
        form.OptCalMode_Quick.Checked = True
        form.OptSoundPlay_OFF.Checked = True
        form.CboLineType.SelectedIndex = 2
        form.TxtStdAw_3.Text = "0.973"
        CallPrivate(form, "TxtStdAw_Validating", form.TxtStdAw_3, New CancelEventArgs)
        form.UdSampleTime.Value = 1
        CallPrivate(form, "BtnAllSet_Click", Nothing, EventArgs.Empty)
        CallPrivate(form, "BtnBack_Click", Nothing, EventArgs.Empty)

        ' The next start reads the registry.
        SetData = New ClsSetData
        Load_Registry()
        Using form2 As FrmCalAw_Multi = OpenForm()
            Assert.True(form2.OptCalMode_Quick.Checked)
            Assert.Equal(0, CalMeasureMode)
            Assert.True(form2.OptSoundPlay_OFF.Checked)
            Assert.Equal("0.973", form2.TxtStdAw_3.Text)
            With form2.MltMeasure_No16
                Assert.Equal(2, .LineType)
                Assert.Equal(0.973F, .StdAw(3), 3)
                Assert.Equal(1D, .MeasureTime)
            End With
        End Using
    End Sub

    ''' <summary>A form disposed without closing leaves Comm.CalMode at 1 (calibration).</summary>
    Public Overrides Sub Dispose()
        CalMode = 0
        MyBase.Dispose()
    End Sub

    Private Shared Function OpenForm() As FrmCalAw_Multi
        Dim form As New FrmCalAw_Multi
        form.Show()
        WaitFor(Function() CBool(GetField(form, "mFormLoadFlag")))
        Return form
    End Function

    ''' <summary>Answers the point's message, waits for the reading, then lets its time run out.</summary>
    Private Shared Sub MeasurePoint(ByVal panel As MultiPointMeasure, ByVal point As Integer, ByVal aw As String)
        WaitFor(Function() panel.MeasureStatus = enum_MeasureStatus.No2 AndAlso panel.SamplePoint = point)
        CallPrivate(panel, "BtnMessageOK_Click", Nothing, EventArgs.Empty)
        Dim txtAw As TextBox() = DirectCast(GetField(panel, "TxtAw"), TextBox())
        WaitFor(Function() txtAw(point).Text = aw)
        panel.SampleTime = CInt(panel.MeasureTime) * 60     ' the seconds the form's timer counts
    End Sub

    ''' <summary>RCD of the channel's cell, as the form requests it when a cell connects.</summary>
    Private Shared Function ReadCell(ByVal ch As Integer) As UserCellData_t
        CellDataGet_SendRequest(ch) = True
        WaitFor(Function() Not CellDataGet_SendRequest(ch))
        Return CellStatus(Comm_CH_To_CN_Convert(ch)).CellData
    End Function

    ''' <summary>Standards 0.753/0.843 against 0.700/0.800: a = 0.9, b = 0.753 - 0.9*0.700.</summary>
    Private Shared Sub AssertFiledUnder(ByVal mode As Integer, ByVal data As UserCellData_t)
        Dim quick As Boolean = (mode = enum_CalMode.Quick)
        Dim coefs As AwAdjustCoefs_t() = If(quick, data.Quick_Coefs, data.Stability_Coefs)
        Assert.Equal(1, If(quick, data.Quick_LineType, data.Stability_LineType))
        Assert.Equal(0.9F, coefs(1).a, 4)
        Assert.Equal(0.123F, coefs(1).b, 4)
        Assert.Equal(1.0F, coefs(1).Aw, 3)
        Dim stdAw As Single() = If(quick, data.Quick_StdAw, data.Stability_StdAw)
        Assert.Equal(0.843F, stdAw(2), 3)
        Dim otherMode As AwAdjustCoefs_t() = If(quick, data.Stability_Coefs, data.Quick_Coefs)
        Assert.NotEqual(0.9F, otherMode(1).a, 4)
    End Sub
End Class
