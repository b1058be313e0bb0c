<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CommTests
    <Fact>
    Public Sub CalcBcc_XorsTheFrameAsTwoHexDigits()
        Assert.Equal("64", CalcBcc(ModConst.STX & "RID:" & ModConst.ETX))
    End Sub
End Class
