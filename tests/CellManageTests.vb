Imports System.ComponentModel
Imports System.Reflection

''' <summary>FrmCellManage's jobs through its own handlers, Comm's task and the instrument stand-in.</summary>
Public Class CellManageTests
    Inherits ProgramTestBase

    ''' <summary>
    ''' Cell number that channel 1 maps to; SeedChannel1 sets it and the tests use it to reach that
    ''' cell's CellStatus entry.
    ''' </summary>
    Private mCn As Integer

    ''' <summary>Opens the device with the cell of channel 1 in the device file, holding known data.</summary>
    Private Sub SeedChannel1()
        OpenDevice()
        ' The device file and CellStatus are indexed by cell number, not channel, so channel 1 is
        ' converted first.
        mCn = Comm_CH_To_CN_Convert(1)
        ' Each device line gives cell number, Aw and temperature; this cell is listed without
        ' "start".
        SetCells(mCn & " 0.5 25" & vbLf)
        StartComm()
        ' The cell write below is served by the comm task's loop, so the cell must be connected
        ' before it is requested.
        WaitFor(Function() CellStatus(mCn).Connect)
        With CellStatus(mCn).CellData
            ' Each array is sized 3 (indices 0 to 3), but only entries 1 and up are filled:
            ' coefficient points 1 and 2, and standard points 1 to 3.
            ReDim .Quick_Coefs(3) : ReDim .Stability_Coefs(3) : ReDim .Quick_StdAw(3) : ReDim .Stability_StdAw(3)
            .SerialNo = 123456 : .Comment = "ROOM A" : .OperatorName = "TANAKA"
            .Quick_LineType = 1
            .Quick_Coefs(1).Aw = 0.5F : .Quick_Coefs(1).a = 1.02F : .Quick_Coefs(1).b = -0.01F
            .Quick_Coefs(2).Aw = 0.9F : .Quick_Coefs(2).a = 1.0F
            .Stability_LineType = 2
            .Stability_Coefs(1).Aw = 0.4F : .Stability_Coefs(1).a = 0.98F : .Stability_Coefs(1).b = 0.005F
            .Stability_Coefs(2).Aw = 0.8F : .Stability_Coefs(2).a = 1.01F : .Stability_Coefs(2).b = -0.002F
            .Quick_StdAw(1) = 0.113F : .Quick_StdAw(2) = 0.753F : .Quick_StdAw(3) = 0.973F
            .Stability_StdAw(1) = 0.25F : .Stability_StdAw(2) = 0.529F : .Stability_StdAw(3) = 0.902F
            .Measure5MinValue = 0.25F : .MeasureTimeValue = 0.5F : .ResponseTimeAdjValue = -0.012F
        End With
        ' CN_Number chooses the cell whose CellData the write request sends.
        CN_Number = mCn
        CellDataSet_SendRequest = True
        ' The comm task clears the request flag when the write ends, so waiting on it makes the
        ' data reach the cell before the in-memory copy is wiped.
        WaitFor(Function() Not CellDataSet_SendRequest)
        ' Wiping the copy means any value a test later sees must have been read back from the
        ' cell.
        CellStatus(mCn).CellData = New UserCellData_t
    End Sub

    ''' <summary>
    ''' Runs a private handler by reflection, with Nothing as sender and empty event args. Every
    ''' message box is answered OK, and the texts of the boxes shown during the call are returned,
    ''' so an empty list means no message appeared.
    ''' </summary>
    Private Shared Function Click(ByVal f As FrmCellManage, ByVal handler As String) As List(Of String)
        Using answers As New MessageAnswerer(DialogResult.OK)
            CallPrivate(f, handler, Nothing, EventArgs.Empty)
            Return answers.Texts
        End Using
    End Function

    <Fact>
    Public Sub CellLoad_ShowsWhatTheCellHolds()
        SeedChannel1()
        Using f As New FrmCellManage
            f.Show()
            ' A successful load shows no message.
            Assert.Empty(Click(f, "BtnCellLoad_Click"))
            Assert.Equal(123456D, f.UdSerialNo.Value)
            Assert.Equal("123456", f.UdSerialNo.Text)
            Assert.Equal(USER_LINE_TYPE(1), f.LblQuickLineType.Text)
            ' (Std - b) / a - Std: (0.113 + 0.01) / 1.02 - 0.113; line type 1 shows two points.
            Assert.Equal("0.113", f.LblQuickStdAw1.Text)
            Assert.Equal("0.008", f.LblQuickAdjAw1.Text)
            Assert.Equal("", f.LblQuickStdAw3.Text)
            Assert.Equal(USER_LINE_TYPE(2), f.LblStabilityLineType.Text)
            ' This matches the second stability coefficient pair: (0.902 + 0.002) / 1.01 - 0.902 =
            ' -0.00695, shown as -0.007.
            Assert.Equal("-0.007", f.LblStabilityAdjAw3.Text)
            ' Values are shown with three decimals, so 0.25 reads "0.250".
            Assert.Equal("0.250", f.LblMeasure5MinValue.Text)
            Assert.Equal("-0.012", f.LblResponseTimeAdjValue.Text)
            Assert.Equal("ROOM A", f.TxtComment.Text)
            Assert.Equal("TANAKA", f.TxtOperatorName.Text)
            ' Only a successful load enables both save buttons.
            Assert.True(f.BtnCellSave.Enabled AndAlso f.BtnFileSave.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub NotConnectedChannel_LoadAndInitAreRefused()
        SeedChannel1()
        Using f As New FrmCellManage
            f.Show()
            ' Picks a channel other than the seeded one; the device file lists no cell for it, so
            ' that cell is not connected.
            f.CboChSelect.SelectedIndex = 1
            ' With an item checked for Init, the one message expected from either button is the
            ' disconnect error.
            f.ChkQuickSpan.Checked = True
            For Each handler As String In {"BtnCellLoad_Click", "BtnCellInitExec_Click"}
                Dim texts As List(Of String) = Click(f, handler)
                Assert.Single(texts)
                Assert.Contains(My.Resources.DLGMSG_ERROR_CELL_DISCONNECT, texts(0))
            Next
            ' No load succeeded, so saving to the cell stays disabled.
            Assert.False(f.BtnCellSave.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CellSave_SerialCommentAndOperatorReadBackFromTheCell()
        SeedChannel1()
        Using f As New FrmCellManage
            f.Show()
            Click(f, "BtnCellLoad_Click")
            f.UdSerialNo.Value = 654321
            ' The trailing space is dropped on the way to the cell, as the read-back expects "LOT
            ' 7".
            f.TxtComment.Text = "LOT 7 "
            f.TxtOperatorName.Text = "SATO"
            Dim texts As List(Of String) = Click(f, "BtnCellSave_Click")
            Assert.Single(texts)
            ' The finish message carries the result text "OK" after its prefix.
            Assert.Contains(My.Resources.DLGMSG_FINISH_CELLDATA_CELLSAVE & "OK", texts(0))
            ' Wiped again, so the reload below must read the cell.
            CellStatus(mCn).CellData = New UserCellData_t
            Click(f, "BtnCellLoad_Click")
            Assert.Equal("654321", f.UdSerialNo.Text)
            Assert.Equal("LOT 7", f.TxtComment.Text)
            Assert.Equal("SATO", f.TxtOperatorName.Text)
            ' Saving the serial, comment and operator keeps the loaded adjustment values in the
            ' cell.
            Assert.Equal("0.008", f.LblQuickAdjAw1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CellInit_ResetsTheQuickSpanAndResponseTimeOnly()
        SeedChannel1()
        Using f As New FrmCellManage
            f.Show()
            Click(f, "BtnCellLoad_Click")
            ' Quick span and response time are checked and stability is not, so only those two are
            ' reset.
            f.ChkQuickSpan.Checked = True
            f.ChkResponseTime.Checked = True
            Dim texts As List(Of String) = Click(f, "BtnCellInitExec_Click")
            Assert.Single(texts)
            Assert.Contains(My.Resources.DLGMSG_FINISH_CELLDATA_INIT_SPAN_ADJ, texts(0))
            Click(f, "BtnCellLoad_Click")
            Assert.Equal(USER_LINE_TYPE(0), f.LblQuickLineType.Text)
            Assert.Equal("0.000", f.LblQuickStdAw1.Text)
            Assert.Equal("0.000", f.LblResponseTimeAdjValue.Text)
            ' The stability table and the comment survive the reset.
            Assert.Equal("-0.007", f.LblStabilityAdjAw3.Text)
            Assert.Equal("ROOM A", f.TxtComment.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FileSaveAndLoad_GiveBackTheSameData()
        SeedChannel1()
        ' A unique name in the work folder keeps this file apart from other runs.
        Dim file As String = Path.Combine(WorkDir, "cell-" & Guid.NewGuid().ToString("N") & ".awcell")
        Dim saved, loaded As UserCellData_t
        Using f As New FrmCellManage
            f.Show()
            Click(f, "BtnCellLoad_Click")
            ' A comma is the field separator in the cell file format (see the foreign file below),
            ' so this name tests that the field comes back whole.
            f.TxtOperatorName.Text = "SATO, K"
            Click(f, "BtnCellSave_Click")
            ' Changed after the cell save: the file gets the form's current comment, as
            ' loaded.Comment shows.
            f.TxtComment.Text = "LOT 7"
            Using AnswerFileDialog(f.DlgFileSave, file)
                Assert.Contains(My.Resources.DLGMSG_FINISH_CELLDATA_FILESAVE, Click(f, "BtnFileSave_Click").Single())
            End Using
            ' The private field holds the data the save wrote, and is read by reflection for the
            ' comparison below.
            saved = DirectCast(GetField(f, "myUserCellData"), UserCellData_t)
        End Using
        ' Saving records the chosen folder as DataSaveFolder in the registry.
        Assert.Equal(WorkDir, GetSetting("AW-Multi", "SYSTEM", "DataSaveFolder"))
        Using f As New FrmCellManage
            f.Show()
            Using AnswerFileDialog(f.DlgFileLoad, file)
                ' A successful file load shows no message.
                Assert.Empty(Click(f, "BtnFileLoad_Click"))
            End Using
            loaded = DirectCast(GetField(f, "myUserCellData"), UserCellData_t)
            Assert.Equal("123456", f.UdSerialNo.Text)
            Assert.Equal("-0.007", f.LblStabilityAdjAw3.Text)
        End Using
        Assert.Equal("LOT 7", loaded.Comment)
        Assert.Equal(saved.SerialNo, loaded.SerialNo)
        Assert.Equal(saved.OperatorName, loaded.OperatorName)
        Assert.Equal(saved.Quick_LineType, loaded.Quick_LineType)
        Assert.Equal(saved.Stability_LineType, loaded.Stability_LineType)
        For i As Integer = 1 To 2
            For Each pair In {({saved.Quick_Coefs(i), loaded.Quick_Coefs(i)}), ({saved.Stability_Coefs(i), loaded.Stability_Coefs(i)})}
                ' Aw is compared to three decimals, and a and b to five, so rounding within those
                ' places still passes.
                Assert.Equal(pair(0).Aw, pair(1).Aw, 3)
                Assert.Equal(pair(0).a, pair(1).a, 5)
                Assert.Equal(pair(0).b, pair(1).b, 5)
            Next
        Next
        For i As Integer = 1 To 3
            Assert.Equal(saved.Quick_StdAw(i), loaded.Quick_StdAw(i), 3)
            Assert.Equal(saved.Stability_StdAw(i), loaded.Stability_StdAw(i), 3)
        Next
        Assert.Equal(saved.Measure5MinValue, loaded.Measure5MinValue, 3)
        Assert.Equal(saved.MeasureTimeValue, loaded.MeasureTimeValue, 3)
        Assert.Equal(saved.ResponseTimeAdjValue, loaded.ResponseTimeAdjValue, 3)
    End Sub

    <Fact>
    Public Sub FileSaveFailureAndForeignFile_AreReported()
        ' The form shows its save error only for USER_DATA_FILE_NG.
        Assert.Equal(CInt(USER_DATA_FILE_RESULT.USER_DATA_FILE_NG),
                     UserCellData_FileSave(Path.Combine(WorkDir, "no-such-folder", "x.awcell"), New UserCellData_t))
        Dim file As String = Path.Combine(WorkDir, "foreign.awcell")
        ' The first line differs from what the loader expects for a cell data file.
        IO.File.WriteAllText(file, "MakerCellDataFile" & vbCrLf & "SerialNo.,000042" & vbCrLf)
        Dim data As New UserCellData_t
        Using answers As New MessageAnswerer(DialogResult.OK)
            ' The loader returns -1 and shows the data-file error.
            Assert.Equal(-1, UserCellData_FileLoad(file, data))
            Assert.Contains(My.Resources.DLGMSG_ERROR_CELL_DATAFILE, answers.Texts.Single())
        End Using
        ' Nothing is taken from a refused file.
        Assert.Equal(0, data.SerialNo)
    End Sub

    <Fact>
    Public Sub CommentCheck_RefusesAnyCharacterNotAllowed()
        Using f As New FrmCellManage
            ' One text holds a comma and '#'; the other holds only letters, digits and a space.
            For Each text As String In {"Lab,7#", "Batch 42"}
                f.TxtComment.Text = text
                Dim e As New CancelEventArgs
                Using answers As New MessageAnswerer(DialogResult.OK)
                    ' Calling the box's OnValidating raises Validating to the form's handler with
                    ' this args object, so its Cancel can be checked.
                    CallPrivate(f.TxtComment, "OnValidating", e)
                    ' A refused comment cancels the validation, which keeps the focus in the box.
                    Assert.Equal(text = "Lab,7#", e.Cancel)
                    ' Message texts come back as title, ": " and message; an accepted comment
                    ' shows none.
                    Assert.Equal(If(e.Cancel, {My.Resources.DLGMSG_TITLE_ERROR_DATA & ": " & My.Resources.DLGMSG_ERROR_DATA}, {}), answers.Texts)
                End Using
            Next
        End Using
    End Sub
End Class
