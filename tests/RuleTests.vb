''' <summary>
''' Checks that both CRC32 entry points give the standard check value CBF43926 for ASCII 123456789,
''' the second over nine bytes of a longer array, and that Int_CAL splits high byte first.
''' </summary>
Public Class RuleTests
    <Fact>
    Public Sub Crc32AndInt_CalGiveStandardResults()
        Dim check() As Byte = Text.Encoding.ASCII.GetBytes("123456789!")
        Assert.Equal(&HCBF43926UI, CRC32.ComputeChecksum(check.Take(9).ToArray()))
        Assert.Equal(&HCBF43926UI, CRC32.ComputeChecksumlen(check, 9))
        Dim high As Byte, low As Byte
        Omzet.Int_CAL(&H1234, high, low)
        Assert.Equal({&H12, &H34}, {high, low})
    End Sub
End Class
