<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The frame layer and the exchanges of Comm against the instrument stand-in.</summary>
Public Class CommTests
    Inherits ProgramTestBase

    <Fact>
    Public Sub CalcBcc_XorsTheFrameAsTwoHexDigits()
        ' The BCC is taken over the whole frame given, STX and ETX included.
        Assert.Equal("64", CalcBcc(ModConst.STX & "RID:" & ModConst.ETX))
    End Sub

    <Fact>
    Public Sub DeviceCheckAndRid_FramesReachTheInstrumentAndTheReplyIsCut()
        OpenDevice()
        Dim rdt As String = ""
        ' Comm_RID needs the opened device and returns the reply through its ByRef argument.
        Assert.Equal(EnumCOMM_RESPONSE.COMM_RES_OK, Comm_RID(rdt))
        ' STX, code, fields, ETX, BCC, EOT: the reply is taken from the first STX to the first EOT.
        Assert.StartsWith(ChrW(2) & "0,", rdt)
        Assert.EndsWith(ChrW(4), rdt)
        Assert.Contains(",16,AWMT" & ChrW(3), rdt)
        ' Besides returning the reply, Comm_RID stores the version in DeviceInfo.
        Assert.Equal("V1.00", DeviceInfo.Version)
    End Sub

    <Fact>
    Public Sub NoDeviceFile_DeviceCheckReportsNoDevice()
        ' Pointing AW_DEVICE at a file that does not exist makes the device check fail with an I/O
        ' error and one message.
        Environment.SetEnvironmentVariable("AW_DEVICE", Path.Combine(WorkDir, "missing.txt"))
        Using answers As New MessageAnswerer
            Assert.Equal(FTD2XX.FT_RESULT_t.FT_IO_ERROR, Comm_DeviceCheck())
            Assert.Single(answers.Texts)
            Assert.Contains(My.Resources.DLGMSG_ERROR_DEVICENONE, answers.Texts(0))
        End Using
    End Sub

    <Fact>
    Public Sub StatusAndMeasurementPoll_FillCellStatusFromTheDevice()
        ' Two cells are listed, one of them with a temperature below zero.
        SetCells("2 0.753 25.1" & vbLf & "5 0.412 -1.5" & vbLf)
        OpenDevice()
        StartComm()
        ' Waits until cell 5's reading has arrived, so both listed cells have been polled.
        WaitFor(Function() CellStatus(5).Connect AndAlso CellStatus(5).CellAw > 0.4)
        Assert.True(CellStatus(2).Connect)
        ' A connected cell listed without "start" reports status 3.
        Assert.Equal(3, CellStatus(2).Status)
        Assert.False(CellStatus(1).Connect)
        Assert.Equal(0.753F, CellStatus(2).CellAw, 3)
        Assert.Equal(-1.5F, CellStatus(5).CellTemp, 1)
        ' Ambient temperature and humidity reach Temp and Humi from the same poll.
        Assert.Equal(24.8F, Temp, 1)
        Assert.Equal(45.5F, Humi, 1)
    End Sub

    <Fact>
    Public Sub CellDataWrittenWithWcd_ReadsBackThroughRcd()
        SetCells("4 0.5 25" & vbLf)
        OpenDevice()
        With CellStatus(4).CellData
            ' Only some fields are set; the read-back checks those.
            ReDim .Quick_Coefs(3) : ReDim .Stability_Coefs(3) : ReDim .Quick_StdAw(3) : ReDim .Stability_StdAw(3)
            .SerialNo = 123456
            .Comment = "ROOM A"
            .OperatorName = "TANAKA"
            .Quick_LineType = 1
            .Quick_Coefs(1).Aw = 0.5F : .Quick_Coefs(1).a = 1.02F : .Quick_Coefs(1).b = -0.01F
            .Stability_StdAw(3) = 0.973F
            .ResponseTimeAdjValue = -0.012F
        End With
        ' CN_Number picks cell 4 for the write request.
        CN_Number = 4
        ' A read of another cell in the same pass of the comm loop leaves the write on cell 4.
        CellDataGet_SendRequest(Comm_CH_To_CN_Convert_Inverse(2)) = True
        CellDataSet_SendRequest = True
        StartComm()
        WaitFor(Function() Not CellDataSet_SendRequest)
        ' The comm task records the write's result before clearing the request flag.
        Assert.Equal(EnumCOMM_RESPONSE.COMM_RES_OK, CellDataSet_CommResult)

        ' Wiped so the values below can only come from the cell.
        CellStatus(4).CellData = New UserCellData_t
        ' Read requests are indexed by channel, so cell 4 is turned into its channel.
        CellDataGet_SendRequest(Comm_CH_To_CN_Convert_Inverse(4)) = True
        WaitFor(Function() Not CellDataGet_SendRequest(Comm_CH_To_CN_Convert_Inverse(4)))
        With CellStatus(4).CellData
            Assert.Equal(123456, .SerialNo)
            Assert.Equal("ROOM A", .Comment)
            Assert.Equal("TANAKA", .OperatorName)
            Assert.Equal(1, .Quick_LineType)
            Assert.Equal(1.02F, .Quick_Coefs(1).a, 4)
            Assert.Equal(-0.01F, .Quick_Coefs(1).b, 4)
            Assert.Equal(0.973F, .Stability_StdAw(3), 3)
            Assert.Equal(-0.012F, .ResponseTimeAdjValue, 3)
        End With
    End Sub

    ''' <summary>The channel that shows cell cn in the device's channel map.</summary>
    Private Shared Function Comm_CH_To_CN_Convert_Inverse(ByVal cn As Integer) As Integer
        ' Returns the first channel mapped to the cell; if no channel among 1 to 16 maps to it, an
        ' ArgumentException is thrown.
        For ch As Integer = 1 To 16
            If Comm_CH_To_CN_Convert(ch) = cn Then Return ch
        Next
        Throw New ArgumentException()
    End Function
End Class
