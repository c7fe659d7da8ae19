' Talks Modbus RTU over a serial port to one slave device, showing and editing its holding
' registers on the form. SendTelegram takes a telegram as hex text, turns it into bytes, appends
' the CRC from CRC, writes it, waits about 100 ms, checks the reply's CRC and returns the reply as
' hex text or a status text. Laesreg_40201_402xx reads registers 40201-40209 into labels. Each
' ButtonN_Click checks its text box, writes one register with function 10 and then rereads via
' LaesReg_40001_401xx. The shared fields Adress, Baud, Parity and ActiveComPort shape every
' telegram, and Buzy keeps writes from overlapping while DelayMS pumps UI messages.
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------
    'Drift     40200 - 40299
    '------------------------------------------------------------------------------------
    Public Sub Laesreg_40201_402xx()
        ' Function 03 from start address 00C8 (200) for 0009 registers covers 40201-40209. This
        ' first request goes to slave address 00.
        Dim Reg As String = SendTelegram("000300C80009")
        ' On a reply that passes the CRC check, the first two hex characters (the slave's address
        ' byte) become Adress. Otherwise Adress keeps its previous value.
        If Reg <> "Checksum fejlede" Then Adress = Mid(Reg, 1, 2)     'Adress aflæses.
        ' The same read is repeated to the learned address. The hex reply is 2 characters of
        ' address, 2 of function and 2 of byte count, so register data starts at character 7, with
        ' 4 hex characters per register.
        Reg = SendTelegram(Adress + "0300C80009")
        If Reg <> "Checksum fejlede" Then
            ' Each line shows the register number, the raw 4 hex digits, then the decimal value
            ' taken via Val("&H...") and a label. 40202 sits at characters 11-14, and every later
            ' register is 4 characters further on.
            Reg_40201.Text = "40201    " & Mid(Reg, 7, 4) & Space(Val("&H" + Mid(Reg, 7, 4))) & Val("&H" + Mid(Reg, 7, 4)) & "  " & "Output Out1 (VAV) Set Output 1 value"
            Reg_40202.Text = "40202    " & Mid(Reg, 11, 4) & Space(Val("&H" + Mid(Reg, 11, 4))) & Val("&H" + Mid(Reg, 11, 4)) & "  " & "Output Out2 (Heat source) Set Output 2 value"
            ' Ver is compared with 7200. Below that, 40203 (characters 15-18) is shown; otherwise
            ' only a fixed text is displayed.
            If Ver < 7200 Then
                Reg_40203.Text = "40203    " & Mid(Reg, 15, 4) & Space(Val("&H" + Mid(Reg, 15, 4))) & Val("&H" + Mid(Reg, 15, 4)) & "  " & "Output Out3 - Set Output 3 value"
            Else
                Reg_40203.Text = "40203            Used by firmware version < 7200"
            End If
            Reg_40204.Text = "40204    " & Mid(Reg, 19, 4) & Space(Val("&H" + Mid(Reg, 19, 4))) & Val("&H" + Mid(Reg, 19, 4)) & "  " & "Set point temperature"
            Reg_40205.Text = "40205    " & Mid(Reg, 23, 4) & Space(Val("&H" + Mid(Reg, 23, 4))) & Val("&H" + Mid(Reg, 23, 4)) & "  " & "Set point CO2"
            ' 40206 (characters 27-30) is not decoded, so the next register read is at character
            ' 31.
            Reg_40206.Text = "40206    N/A"
            Reg_40207.Text = "40207    " & Mid(Reg, 31, 4) & Space(Val("&H" + Mid(Reg, 31, 4))) & Val("&H" + Mid(Reg, 31, 4)) & "  " & "Outdoor temp. for downdraft function"
            Reg_40208.Text = "40208    " & Mid(Reg, 35, 4) & Space(Val("&H" + Mid(Reg, 35, 4))) & Val("&H" + Mid(Reg, 35, 4)) & "  " & "Deadzone level"
            Reg_40209.Text = "40209    " & Mid(Reg, 39, 4) & Space(Val("&H" + Mid(Reg, 39, 4))) & Val("&H" + Mid(Reg, 39, 4)) & "  " & "Deadzone force VAV open"
        End If
    End Sub

    ''' <summary>
    ''' Converts Telegram to bytes and appends a Modbus CRC. It then sends the bytes on the chosen
    ''' port and validates the reply. Worked example: "010300000001" becomes 01 03 00 00 00 01,
    ''' whose CRC is &amp;HA84. That is padded to "0A84" and sent low byte first as 84 0A. A valid
    ''' reply comes back as hex text with two digits per byte, for bytes 0 through BytesToRead - 2.
    ''' </summary>
    Private Function SendTelegram(Telegram As String) As String
        'Sender og modtager telegram herunder chksum beregnes
        'Svar afleveres som tekst
        Dim ReadArray As String
        Dim BytesToRead, CRC_Chk, CalcChk As Integer
        Dim E_SendArray() As Byte
        Dim Teller As Integer
        Dim HexTXT As String
        Dim S_CRC_Chk As String
        Dim ChkSumModtaget As String
        Dim ChkSumCalc As String
        Dim L_hex As Integer
        Dim T As Integer
        ' ActiveComPort indexes this list, so its order decides which port is opened.
        Dim PortList() As String = System.IO.Ports.SerialPort.GetPortNames


        ' Without a valid reply to this telegram, the caller gets the failure text, never an
        ' earlier reply.
        SvarTekst = "Checksum fejlede"

        Try
            ' The Using block closes the port after each telegram, so every call reopens it with
            ' the current Baud and Parity.
            Using com As System.IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort(PortList(ActiveComPort))
                With com

                    .DataBits = 8
                    .StopBits = StopBits.One
                    ' Parity codes 0 = even, 1 = odd, 2 = none with two stop bits, 3 = none with
                    ' one stop bit. These are the values Button8_Click writes back into Parity.
                    If Parity = 0 Then .Parity = System.IO.Ports.Parity.Even
                    If Parity = 1 Then .Parity = System.IO.Ports.Parity.Odd
                    If Parity = 2 Then
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = StopBits.Two
                    End If
                    If Parity = 3 Then
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = StopBits.One
                    End If
                    ' Baud is held in hundreds of baud, for example "1152" gives 115200 and "96"
                    ' gives 9600.
                    .BaudRate = Val(Baud) * 100
                    ' The array has 501 elements, which leaves room for a telegram of up to 499
                    ' bytes plus the two CRC bytes.
                    ReDim E_SendArray(500)
                    Teller = 0
                    'Modbus format omdannes fra telegram tekst til 8 bit bytes der máles bruges af CRC beregning
                    'mens chksum afleveres som hæx til send_bufret
                    For T = 1 To Len(Telegram) Step 2 'Karakter position i teksten
                        ' Each pair of hex characters becomes one byte, so Telegram must have an
                        ' even length. When the loop ends, Teller equals the byte count.
                        E_SendArray(Teller) = Val("&H" + Mid(Telegram, T, 2))
                        Teller = Teller + 1
                    Next
                    ' The CRC covers only the Len(Telegram) / 2 telegram bytes, not the two slots
                    ' reserved after them.
                    CRC_Chk = CRC(E_SendArray, Len(Telegram) / 2)
                    HexTXT = Hex(CRC_Chk)
                    ' These three tests pad Hex's output to exactly 4 digits: 1 digit gets "000",
                    ' 2 digits get "00" and 3 digits get "0". So "A84" becomes "0A84".
                    If Len(HexTXT) < 2 Then HexTXT = "000" + HexTXT
                    If Len(HexTXT) < 3 Then HexTXT = "00" + HexTXT
                    If Len(HexTXT) < 4 Then HexTXT = "0" + HexTXT
                    ' The first two digits are the high byte and the last two the low byte. The
                    ' low byte is stored first, as Modbus RTU sends the CRC low byte first.
                    S_CRC_Chk = Mid(HexTXT, 1, 2)
                    ChkSumModtaget = Mid(HexTXT, 3, 2)
                    E_SendArray(Teller) = Val("&H" + ChkSumModtaget)
                    E_SendArray(Teller + 1) = Val("&H" + S_CRC_Chk)
                    ' Only the telegram bytes plus the two CRC bytes are written, not the whole
                    ' 501-element buffer.
                    .Write(E_SendArray, 0, Teller + 2)

                    ' The reply is never polled again. Only the bytes that arrived within this
                    ' delay are read, so a slower or longer reply is judged on a partial frame.
                    DelayMS(100)
                    BytesToRead = .BytesToRead
                    If BytesToRead > 0 Then
                        ' If nothing arrived, this block is skipped and the caller gets "Checksum
                        ' fejlede".
                        Dim New_Modtaget(BytesToRead) As Byte
                        .Read(New_Modtaget, 0, BytesToRead)
                        ' The last two received bytes are the CRC, low byte then high byte. Each
                        ' is padded to two hex digits so that ReadArray is always 4 characters
                        ' long.
                        ChkSumModtaget = Hex(New_Modtaget(BytesToRead - 2))
                        If Len(ChkSumModtaget) = 1 Then ChkSumModtaget = "0" + ChkSumModtaget
                        S_CRC_Chk = Hex(New_Modtaget(BytesToRead - 1))
                        If Len(S_CRC_Chk) = 1 Then S_CRC_Chk = "0" + S_CRC_Chk
                        ReadArray = ChkSumModtaget + S_CRC_Chk
                        'Der beregnes en ny Chksum baseret på de modtagne data-
                        CalcChk = CRC(New_Modtaget, BytesToRead - 2)
                        ' The calculated CRC is split as high (first two characters) and low (next
                        ' two). It is then rebuilt as low + high, the same order as ReadArray, so
                        ' the two can be compared as strings.
                        ChkSumCalc = HexTekst(CalcChk)
                        S_CRC_Chk = Mid(ChkSumCalc, 1, 2)
                        ChkSumModtaget = Mid(ChkSumCalc, 3, 2)
                        ChkSumCalc = ChkSumModtaget + S_CRC_Chk
                        'Den beregnede Chksum sammenholdes med den modtagne chksum
                        If ReadArray = ChkSumCalc Then
                            SvarTekst = ""
                            ' The loop runs up to BytesToRead - 2, so it also takes in the first
                            ' of the two CRC bytes. Callers read data by fixed character positions
                            ' from the start of this text.
                            For L_hex = 0 To BytesToRead - 2
                                If Len(Hex(New_Modtaget(L_hex))) < 2 Then
                                    'Tilføjer nul foran
                                    SvarTekst = SvarTekst + "0" + Hex(New_Modtaget(L_hex))
                                Else
                                    SvarTekst = SvarTekst + Hex(New_Modtaget(L_hex))
                                End If
                            Next
                        Else
                            ' When the CRC does not match, the text returned depends on the
                            ' function code (characters 3-4) of the telegram that was sent, not on
                            ' the reply.
                            Select Case Mid(Telegram, 3, 2)
                                Case "10"
                                    'Slavesvar ved write
                                    SvarTekst = "Data register opdateret"
                                Case Else
                                    SvarTekst = "Checksum fejlede"
                            End Select
                        End If
                    End If
                End With
            End Using
        Catch ex As Exception

        End Try

        ' Any exception, such as a port that cannot be opened, is swallowed. The caller then gets
        ' whatever SvarTekst held, normally the failure text set at the start.
        Return (SvarTekst)
    End Function

    ''' <summary>
    ''' Busy-waits while pumping UI messages. Loop exit is tested with the Milliseconds component
    ''' (0-999) of the elapsed time, not the total elapsed time. Because DoEvents can run other
    ''' click handlers in the meantime, those handlers check Buzy first.
    ''' </summary>
    Private Sub DelayMS(ms As Integer)
        Dim startTime As DateTime = Now
        Do While ((Now - startTime).Milliseconds <= ms)
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Same pattern as DelayMS, using the Seconds component (0-59) of the elapsed time.
    ''' </summary>
    Private Sub DelayS(s As Integer)
        Dim startTime As DateTime = Now
        Do While ((Now - startTime).Seconds <= s)
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Modbus CRC-16: it starts at &amp;HFFFF, and each byte is XORed in, then shifted right eight
    ''' times, XORing with &amp;HA001 whenever the bit shifted out was 1. The value returned has the
    ''' high byte in bits 8-15. Only the first lbuf entries of buf are used.
    ''' </summary>
    Public Function CRC(ByVal buf As Byte(), ByVal lbuf As Integer) As Integer
        'Beregning af CRC som er det Modbus bruger til at checke om den modtagne data er
        'korrekte. Svar afleveres som integer
        CRC = &HFFFF
        Dim flag As Integer
        For i = 0 To lbuf - 1
            CRC = CRC Xor buf(i)
            For k = 0 To 7
                flag = CRC And &H1
                ' Clearing bit 0 before dividing by 2 makes the division exact, so it acts as a
                ' one-bit right shift. The mask keeps the result within 16 bits.
                CRC = (CRC And &HFFFE) / 2 And &H7FFF
                If flag > 0 Then CRC = CRC Xor &HA001
            Next
        Next
        Return (CRC)
    End Function

    '---------------------------------------------------------------------------------------------
    'CLICK EVENTS
    '---------------------------------------------------------------------------------------------
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Accepts 0-15 and 100-115. For example, 50 fails the middle test, while 100 and 15 pass.
        If Val(Reg_40003N.Text) < 0 Or Val(Reg_40003N.Text) > 115 Or _
            (Val(Reg_40003N.Text) > 15 And Val(Reg_40003N.Text) < 100) Then
            MsgBox("Possible choices: 0 - 15 and 100 - 115")
            Exit Sub
        End If
        ' Buzy stops a second write from starting while this one, and the reread, are still in
        ' progress.
        If Not (Buzy) Then
            Buzy = True
            ' Function 10 writes registers from address 0002 (register 40003): quantity 0001, byte
            ' count 02, then the value from HexTekst. In each handler, register 4000N is address
            ' N-1.
            Dim telegram As String = Adress + "1000020001" + "02" + HexTekst(Reg_40003N.Text)
            SendTelegram(telegram)
            ' Rereading after the write shows the device's actual value, whether or not the write
            ' succeeded. The reply of SendTelegram is ignored.
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40004 (address 0003) with a value from 0 to 3.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If Val(Reg_40004N.Text) < 0 Or Val(Reg_40004N.Text) > 3 Then
            MsgBox("Possible choices: 0 - 3")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000030001" + "02" + HexTekst(Reg_40004N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If

    End Sub

    ''' <summary>
    ''' Writes the device's baud setting to register 40006 (address 0005). Only the five exact texts
    ''' listed are accepted.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If Not (Reg_40006N.Text = "1152" Or Reg_40006N.Text = "576" Or Reg_40006N.Text = "384" Or _
           Reg_40006N.Text = "192" Or Reg_40006N.Text = "96") Then
            MsgBox("Possible choices: 1152 - 576 - 384 - 192 - 96 hbaud")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            ' The write goes out at the old rate, before Baud is changed.
            Dim telegram As String = Adress + "1000050001" + "02" + HexTekst(Reg_40006N.Text)
            SendTelegram(telegram)
            ' Baud is updated before the reread, so LaesReg_40001_401xx already talks at the new
            ' rate, for example "576" gives 57600.
            Baud = Reg_40006N.Text
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Changes the slave address in register 40007 (address 0006) in two steps, going through
    ''' address 247 (F7).
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        If Val(Reg_40007N.Text) < 1 Or Val(Reg_40007N.Text) > 247 Then
            MsgBox("Possible choices: 1 - 247")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            ' First step: the device at the current Adress is told to use address 247 (00F7).
            Dim telegram As String = Adress + "100006000102" & "00F7"
            SendTelegram(telegram)

            ' Second step: the telegram goes to F7 and writes the chosen address. Adress itself is
            ' not changed in this handler.
            Dim telegram1 As String = "F7" + "100006000102" + HexTekst(Reg_40007N.Text)
            SendTelegram(telegram1)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the parity code to register 40008 (address 0007). The allowed codes depend on the
    ''' firmware number read from characters 16-19 of the 40005 line.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        ' Firmware 7100 or lower allows 0-1, 7200 or lower allows 0-2, and anything above 7200
        ' allows 0-3. The first test that fails stops the handler.
        If Not (Val(Reg_40008N.Text) = 0 Or Val(Reg_40008N.Text) = 1) And Val(Mid(Reg_40005.Text, 16, 4)) <= 7100 Then
            MsgBox("Possible choices: 0 - 1 ")
            Exit Sub
        End If
        If Not (Val(Reg_40008N.Text) = 0 Or Val(Reg_40008N.Text) = 1 Or Val(Reg_40008N.Text) = 2) And Val(Mid(Reg_40005.Text, 16, 4)) <= 7200 Then
            MsgBox("Possible choices: 0 - 1 - 2")
            Exit Sub
        End If
        If Not (Val(Reg_40008N.Text) = 0 Or Val(Reg_40008N.Text) = 1 Or Val(Reg_40008N.Text) = 2 Or Val(Reg_40008N.Text) = 3) And Val(Mid(Reg_40005.Text, 16, 4)) > 7200 Then
            MsgBox("Possible choices: 0 - 1 - 2 - 3")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000070001" + "02" + HexTekst(Reg_40008N.Text)
            SendTelegram(telegram)
            ' After the write, Parity is set to the new code so that the reread uses the matching
            ' framing. For example, "2" becomes hex text whose Val is 2.
            Parity = Val(HexTekst(Reg_40008N.Text))

            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub
    ''' <summary>
    ''' Writes register 40009 (address 0008) with an unsigned value from 0 to 65535.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        If Val(Reg_40009N.Text) < 0 Or Val(Reg_40009N.Text) > 65535 Then
            MsgBox("Possible choices: 0 - 65535")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000080001" + "02" + HexTekst(Reg_40009N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40010 (address 0009), accepting 0-65535 but encoding it with HexTekstSigned.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        If Val(Reg_40010N.Text) < 0 Or Val(Reg_40010N.Text) > 65535 Then
            MsgBox("Possible choices: 0 - 65535")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000090001" + "02" + HexTekstSigned(Reg_40010N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40011 (address 000A). Values above 100 are refused before anything is sent.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        If Val(Reg_40011N.Text) > 100 Then
            MsgBox("Possible choices: 0 - 100")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "10000A0001" + "02" + HexTekst(Reg_40011N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40012 (address 000B). Values above 65535 are refused.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        If Val(Reg_40012N.Text) > 65535 Then
            MsgBox("Possible choices: 0 - 65535")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "10000B0001" + "02" + HexTekst(Reg_40012N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40013 (address 000C) through HexTekstSigned. Values above 65535 are refused.
    ''' </summary>
    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        If Val(Reg_40013N.Text) > 65535 Then
            MsgBox("Possible choices: 0 - 65535")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "10000C0001" + "02" + HexTekstSigned(Reg_40013N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40014 (address 000D). Values above 100 are refused.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        If Val(Reg_40014N.Text) > 100 Then
            MsgBox("Possible choices: 0 - 100")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "10000D0001" + "02" + HexTekst(Reg_40014N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40015 (address 000E). Values above 65535 are refused.
    ''' </summary>
    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        If Val(Reg_40015N.Text) > 65535 Then
            MsgBox("Possible choices: 0 - 65535")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "10000E0001" + "02" + HexTekst(Reg_40015N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40016 (address 000F) through HexTekstSigned. Values above 65535 are refused.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        If Val(Reg_40016N.Text) > 65535 Then
            MsgBox("Possible choices: 0 - 65535")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "10000F0001" + "02" + HexTekstSigned(Reg_40016N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40017 (address 0010) through HexTekstSigned. Values above 100 are refused.
    ''' </summary>
    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        If Val(Reg_40017N.Text) > 100 Then
            MsgBox("Possible choices: 0 - 100")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000100001" + "02" + HexTekstSigned(Reg_40017N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40018 (address 0011) with a value from 0 to 2. Buttons 19 and 20 then read
    ''' the displayed 40018 line.
    ''' </summary>
    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        If Val(Reg_40018N.Text) < 0 Or Val(Reg_40018N.Text) > 2 Then
            MsgBox("Possible choices: 0 - 1 - 2")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000110001" + "02" + HexTekstSigned(Reg_40018N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40019 (address 0012) with a value from 0 to 300.
    ''' </summary>
    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        If Val(Reg_40019N.Text) < 0 Or Val(Reg_40019N.Text) > 300 Then
            MsgBox("Possible choices: 0 - 300")
            Exit Sub
        End If
        ' Character 19 of the displayed 40018 line is read as its current setting. When it is "1",
        ' the write is refused.
        If Mid(Reg_40018.Text, 19, 1) = "1" Then
            MsgBox("Value not saved when Register 40018 is set to 1")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000120001" + "02" + HexTekstSigned(Reg_40019N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40020 (address 0013) with a value from 0 to 20, under the same 40018
    ''' condition as Button19.
    ''' </summary>
    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
        If Val(Reg_40020N.Text) < 0 Or Val(Reg_40020N.Text) > 20 Then
            MsgBox("Possible choices: 0 - 20")
            Exit Sub
        End If
        If Mid(Reg_40018.Text, 19, 1) = "1" Then
            MsgBox("Value not saved when Register 40018 is set to 1")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000130001" + "02" + HexTekstSigned(Reg_40020N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40021 (address 0014) with 0 or 1.
    ''' </summary>
    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        If Val(Reg_40021N.Text) < 0 Or Val(Reg_40021N.Text) > 1 Then
            MsgBox("Possible choices: 0 - 1")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000140001" + "02" + HexTekstSigned(Reg_40021N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40022 (address 0015) with a value from 0 to 1000.
    ''' </summary>
    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        If Val(Reg_40022N.Text) < 0 Or Val(Reg_40022N.Text) > 1000 Then
            MsgBox("Possible choices: 0 - 1000")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000150001" + "02" + HexTekstSigned(Reg_40022N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Writes register 40023 (address 0016), the only handler here whose range includes negative
    ''' numbers.
    ''' </summary>
    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles Button23.Click
        ' -500 to 500 is accepted, and the value is encoded with HexTekstSigned.
        If Val(Reg_40023N.Text) < -500 Or Val(Reg_40023N.Text) > 500 Then
            MsgBox("Possible choices: -500 - 500")
            Exit Sub
        End If
        If Not (Buzy) Then
            Buzy = True
            Dim telegram As String = Adress + "1000160001" + "02" + HexTekstSigned(Reg_40023N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End Sub

End Class
