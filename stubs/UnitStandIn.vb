' Stand-in for the InClimate unit, a device that can't be had here. It answers Modbus RTU requests
' on the serial port named first on its command line, from registers kept as 16-bit words and
' loaded from the unit file named second: lines of "register value" (decimal). The file is loaded
' again whenever its text changes. An empty unit file stands for an empty socket: no answer at all.
Module UnitStandIn
    Dim InputRegisters(11) As Integer      ' 30001 to 30012
    Dim HoldingRegisters(249) As Integer   ' 40001 to 40250
    Dim UnitFile As String
    Dim LoadedText As String

    Sub Main(ByVal args As String())
        UnitFile = args(1)
        LoadUnitFile()
        Using Port As New SerialPort(args(0))
            Port.Open()
            Dim Frame As New List(Of Byte)
            Do
                Threading.Thread.Sleep(3)
                Dim Count As Integer = Port.BytesToRead
                If Count > 0 Then
                    Dim Buffer(Count - 1) As Byte
                    Port.Read(Buffer, 0, Count)
                    Frame.AddRange(Buffer)
                ElseIf Frame.Count > 0 Then
                    ' A pause on the line ends the request frame.
                    Dim Reply As Byte() = Answer(Frame.ToArray())
                    If Reply IsNot Nothing Then Port.Write(Reply, 0, Reply.Length)
                    Frame.Clear()
                End If
            Loop
        End Using
    End Sub

    Sub LoadUnitFile()
        Dim Text As String = File.ReadAllText(UnitFile)
        If Text = LoadedText Then Exit Sub
        LoadedText = Text
        Array.Clear(InputRegisters, 0, InputRegisters.Length)
        Array.Clear(HoldingRegisters, 0, HoldingRegisters.Length)
        For Each Line As String In Split(Text, vbLf)
            Dim Parts As String() = Split(Trim(Line))
            If Parts.Length < 2 Then Continue For
            Dim Register As Integer = Val(Parts(0))
            Dim Word As Integer = CInt(Val(Parts(1))) And &HFFFF
            If Register >= 30001 And Register <= 30012 Then InputRegisters(Register - 30001) = Word
            If Register >= 40001 And Register <= 40250 Then HoldingRegisters(Register - 40001) = Word
        Next
    End Sub

    ' Returns the reply to one request frame, or Nothing where the unit keeps silent.
    Function Answer(ByVal Request As Byte()) As Byte()
        Dim Length As Integer = Request.Length
        If Length < 8 Then Return Nothing
        If Crc(Request, Length - 2) <> Request(Length - 2) + 256 * Request(Length - 1) Then Return Nothing
        LoadUnitFile()
        If LoadedText = "" Then Return Nothing
        Dim Own As Integer = HoldingRegisters(6)   ' 40007, the unit's address
        If Request(0) <> 0 And Request(0) <> Own Then Return Nothing
        Dim Start As Integer = 256 * Request(2) + Request(3)
        Dim Count As Integer = 256 * Request(4) + Request(5)
        Dim Reply As New List(Of Byte)
        Reply.Add(CByte(Own))
        Reply.Add(Request(1))
        Try
            Select Case Request(1)
                Case 3, 4
                    Dim Words As Integer() = If(Request(1) = 4, InputRegisters, HoldingRegisters)
                    Reply.Add(CByte(2 * Count))
                    For i As Integer = Start To Start + Count - 1
                        Reply.Add(CByte(Words(i) \ 256))
                        Reply.Add(CByte(Words(i) Mod 256))
                    Next
                Case &H10
                    For i As Integer = 0 To Count - 1
                        HoldingRegisters(Start + i) = 256 * Request(7 + 2 * i) + Request(8 + 2 * i)
                    Next
                    For i As Integer = 2 To 5
                        Reply.Add(Request(i))
                    Next
                Case Else
                    Return Nothing
            End Select
        Catch ex As IndexOutOfRangeException
            Return Nothing
        End Try
        Dim Check As Integer = Crc(Reply.ToArray(), Reply.Count)
        Reply.Add(CByte(Check Mod 256))
        Reply.Add(CByte(Check \ 256))
        Return Reply.ToArray()
    End Function

    ' Modbus CRC-16: start FFFF, reflected polynomial A001; sent low byte first.
    Function Crc(ByVal Bytes As Byte(), ByVal Count As Integer) As Integer
        Dim Sum As Integer = &HFFFF
        For i As Integer = 0 To Count - 1
            Sum = Sum Xor Bytes(i)
            For Bit As Integer = 1 To 8
                If (Sum And 1) = 1 Then Sum = (Sum >> 1) Xor &HA001 Else Sum = Sum >> 1
            Next
        Next
        Return Sum
    End Function
End Module
