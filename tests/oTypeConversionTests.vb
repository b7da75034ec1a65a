Imports PC_DMIS_ProblemReportTools

Public Class oTypeConversionTests

    <Fact>
    Public Sub Dec2BinGivesTheBinaryDigits()
        Assert.Equal("110", oTypeConversion.Dec2Bin(6))
        ' Zero is expected to give Nothing rather than "0", and -6 the same digits as 6.
        Assert.Null(oTypeConversion.Dec2Bin(0))
        Assert.Equal("110", oTypeConversion.Dec2Bin(-6))
    End Sub

    <Fact>
    Public Sub StringToByteArrayGivesTheAsciiBytes()
        Dim conversion As New oTypeConversion
        ' Each character gives its ASCII code, so A, B and 0 give 65, 66 and 48.
        Assert.Equal(New Byte() {65, 66, 48}, conversion.StringToByteArray("AB0"))
    End Sub

End Class
