<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The Modbus framing that every job rests on, through Form1's own public functions.
Public Class FramingTests
    <Fact>
    Public Sub ProbeChecksumAndHexWords()
        Using Form As New WindowsApplication1.Form1()
            ' This is a request to address 0 for nine input registers from 0; the check goes low
            ' byte first, 31 then DD.
            Dim Crc As Integer = Form.CRC(New Byte() {&H0, &H4, &H0, &H0, &H0, &H9}, 6)
            Assert.Equal(&H31, Crc And &HFF)
            Assert.Equal(&HDD, Crc >> 8)
            Assert.Equal("00FF", Form.HexTekst("255"))
            Assert.Equal("0000", Form.HexTekst(""))
            ' 65536 - 300 = 65236 = FED4.
            Assert.Equal("FED4", Form.HexTekstSigned("-300"))
            Assert.Equal("FFFF", Form.HexTekstSigned("-1"))
        End Using
    End Sub
End Class
