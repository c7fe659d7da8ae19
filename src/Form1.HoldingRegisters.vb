' Reads holding registers 40001 to 40038 from the connected unit and shows each one in its label
' on the form. It first sends a request to address 00 to learn which unit answers. It stores that
' address in the shared Adress field and uses it in every later request. Each reply is hex text
' whose register data starts at character 7, with four hex characters per register. The firmware
' version from 40005 is kept in Ver and VerHex, and it decides whether 40003, 40004, 40037 and
' 40038 are read or shown as belonging to firmware 7200.
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each request string is the address, function code 03, a four-hex-digit start offset and a
    ''' four-hex-digit register count. Every reply is compared with "Checksum fejlede", and a block
    ''' is skipped when it matches, which leaves the earlier label texts in place.
    ''' </summary>
    Sub LaesReg_40001_401xx()
        Dim Telegram As String
        'Læs registrene 40001 til 40016
        Telegram = SendTelegram("000300000010")
        ' The first two hex characters of the reply are the address of the unit that answered. If
        ' this first read fails the check, Adress keeps the value it already held and the
        ' following requests use it.
        If Telegram <> "Checksum fejlede" Then Adress = Mid(Telegram, 1, 2)
        ' Offset 0000 and count 0010 hex ask for 16 registers, 40001 to 40016.
        Telegram = SendTelegram(Adress + "0300000010")
        If (Telegram <> "Checksum fejlede") Then
            ' Register n of a block starts at character 7 + 4*(n-1), after the two-character
            ' address, function code and byte count. The label shows the raw hex word and then its
            ' decimal value from Val("&H" & ...), so for example "001E" gives 30.
            Reg_40001.Text = "40001    " & Mid(Telegram, 7, 4) & Space(Val("&H" & Mid(Telegram, 7, 4))) & Val("&H" & Mid(Telegram, 7, 4)) & "  Reserved"
            Reg_40002.Text = "40002    " & Mid(Telegram, 11, 4) & Space(Val("&H" & Mid(Telegram, 11, 4))) & Val("&H" & Mid(Telegram, 11, 4)) & "  Reserved"
            Reg_40003.Text = "40003    " & Mid(Telegram, 15, 4) & Space(Val("&H" & Mid(Telegram, 15, 4))) & Val("&H" & Mid(Telegram, 15, 4)) & "  Device number"
            Reg_40004.Text = "40004    " & Mid(Telegram, 19, 4) & Space(Val("&H" & Mid(Telegram, 19, 4))) & Val("&H" & Mid(Telegram, 19, 4)) & "  Digital  type"
            Reg_40005.Text = "40005    " & Mid(Telegram, 23, 4) & Space(Val("&H" & Mid(Telegram, 23, 4))) & Val("&H" & Mid(Telegram, 23, 4)) & "  Firmware version"
            ' Ver is refreshed only when this first block passes its check. Otherwise the later
            ' version tests use whatever value Ver already held.
            Ver = Val("&H" & Mid(Telegram, 23, 4))
            VerHex = Mid(Telegram, 23, 4)
            ' Val turns the hex word into decimal, so the comparison is against decimal 7200,
            ' which is hex 1C20. For lower versions the device number and digital type labels are
            ' overwritten right after being filled.
            If (Ver < 7200) Then
                Reg_40003.Text = "40003            Used by firmware version 7200"
                Reg_40004.Text = "40004            Used by firmware version 7200"
            End If
            Reg_40006.Text = "40006    " & Mid(Telegram, 27, 4) & Space(Val("&H" & Mid(Telegram, 27, 4))) & Val("&H" & Mid(Telegram, 27, 4)) & "  Baud rate"
            Reg_40007.Text = "40007    " & Mid(Telegram, 31, 4) & Space(Val("&H" & Mid(Telegram, 31, 4))) & Val("&H" & Mid(Telegram, 31, 4)) & "  Modbus adress"
            Reg_40008.Text = "40008    " & Mid(Telegram, 35, 4) & Space(Val("&H" & Mid(Telegram, 35, 4))) & Val("&H" & Mid(Telegram, 35, 4)) & "  Parity"
            ' As an example, 40009 is the ninth word of the block, so it starts at 7 + 4*8 = 39.
            Reg_40009.Text = "40009    " & Mid(Telegram, 39, 4) & Space(Val("&H" & Mid(Telegram, 39, 4))) & Val("&H" & Mid(Telegram, 39, 4)) & "  Proportional gain KP temp."
            Reg_40010.Text = "40010    " & Mid(Telegram, 43, 4) & Space(Val("&H" & Mid(Telegram, 43, 4))) & Val("&H" & Mid(Telegram, 43, 4)) & "  Integral gain KI temp."
            Reg_40011.Text = "40011    " & Mid(Telegram, 47, 4) & Space(Val("&H" & Mid(Telegram, 47, 4))) & Val("&H" & Mid(Telegram, 47, 4)) & "  Integral windup window limit temp."
            Reg_40012.Text = "40012    " & Mid(Telegram, 51, 4) & Space(Val("&H" & Mid(Telegram, 51, 4))) & Val("&H" & Mid(Telegram, 51, 4)) & "  Proportional gain KP CO2"
            Reg_40013.Text = "40013    " & Mid(Telegram, 55, 4) & Space(Val("&H" & Mid(Telegram, 55, 4))) & Val("&H" & Mid(Telegram, 55, 4)) & "  Integral gain KI CO2"
            Reg_40014.Text = "40014    " & Mid(Telegram, 59, 4) & Space(Val("&H" & Mid(Telegram, 59, 4))) & Val("&H" & Mid(Telegram, 59, 4)) & "  Integral windup window limit CO2"
            Reg_40015.Text = "40015    " & Mid(Telegram, 63, 4) & Space(Val("&H" & Mid(Telegram, 63, 4))) & Val("&H" & Mid(Telegram, 63, 4)) & "  Proportional gain KP heat"
            Reg_40016.Text = "40016    " & Mid(Telegram, 67, 4) & Space(Val("&H" & Mid(Telegram, 67, 4))) & Val("&H" & Mid(Telegram, 67, 4)) & "  Integral gain KI heat"
        End If

        'Læs registrene 40017 til 40032
        Telegram = SendTelegram(Adress + "0300100010")
        ' Offset 0010 hex is 16, so this block of 16 registers begins at 40017. Character
        ' positions restart at 7 because each reply is parsed on its own.
        If (Telegram <> "Checksum fejlede") Then
            Reg_40017.Text = "40017    " & Mid(Telegram, 7, 4) & Space(Val("&H" & Mid(Telegram, 7, 4))) & Val("&H" & Mid(Telegram, 7, 4)) & "  Integral windup window limit heat"
            Reg_40018.Text = "40018    " & Mid(Telegram, 11, 4) & Space(Val("&H" & Mid(Telegram, 11, 4))) & Val("&H" & Mid(Telegram, 11, 4)) & "  Local set point"
            Reg_40019.Text = "40019    " & Mid(Telegram, 15, 4) & Space(Val("&H" & Mid(Telegram, 15, 4))) & Val("&H" & Mid(Telegram, 15, 4)) & "  Center position of temp. potentiometer"
            Reg_40020.Text = "40020    " & Mid(Telegram, 19, 4) & Space(Val("&H" & Mid(Telegram, 19, 4))) & Val("&H" & Mid(Telegram, 19, 4)) & "  Span of temp. potentiometer"
            Reg_40021.Text = "40021    " & Mid(Telegram, 23, 4) & Space(Val("&H" & Mid(Telegram, 23, 4))) & Val("&H" & Mid(Telegram, 23, 4)) & "  Downdraft function active"
            Reg_40022.Text = "40022    " & Mid(Telegram, 27, 4) & Space(Val("&H" & Mid(Telegram, 27, 4))) & Val("&H" & Mid(Telegram, 27, 4)) & "  Downdraft heat demand"
            Reg_40023.Text = "40023    " & Mid(Telegram, 31, 4) & Space(Val("&H" & Mid(Telegram, 31, 4))) & Val("&H" & Mid(Telegram, 31, 4)) & "  Downdraft low temperature."
            Reg_40024.Text = "40024    " & Mid(Telegram, 35, 4) & Space(Val("&H" & Mid(Telegram, 35, 4))) & Val("&H" & Mid(Telegram, 35, 4)) & "  Downdraft high temperature"
            Reg_40025.Text = "40025    " & Mid(Telegram, 39, 4) & Space(Val("&H" & Mid(Telegram, 39, 4))) & Val("&H" & Mid(Telegram, 39, 4)) & "  Deadzone function active"
            Reg_40026.Text = "40026    " & Mid(Telegram, 43, 4) & Space(Val("&H" & Mid(Telegram, 43, 4))) & Val("&H" & Mid(Telegram, 43, 4)) & "  Deadzone Occupied Cool temperature"
            Reg_40027.Text = "40027    " & Mid(Telegram, 47, 4) & Space(Val("&H" & Mid(Telegram, 47, 4))) & Val("&H" & Mid(Telegram, 47, 4)) & "  Deadzone Occupied Heat temperature"
            Reg_40028.Text = "40028    " & Mid(Telegram, 51, 4) & Space(Val("&H" & Mid(Telegram, 51, 4))) & Val("&H" & Mid(Telegram, 51, 4)) & "  Deadzone Standby Cool temperature"
            Reg_40029.Text = "40029    " & Mid(Telegram, 55, 4) & Space(Val("&H" & Mid(Telegram, 55, 4))) & Val("&H" & Mid(Telegram, 55, 4)) & "  Deadzone Standby Heat temperature"
            Reg_40030.Text = "40030    " & Mid(Telegram, 59, 4) & Space(Val("&H" & Mid(Telegram, 59, 4))) & Val("&H" & Mid(Telegram, 59, 4)) & "  Deadzone Unoccupied Cool temperature"
            Reg_40031.Text = "40031    " & Mid(Telegram, 63, 4) & Space(Val("&H" & Mid(Telegram, 63, 4))) & Val("&H" & Mid(Telegram, 63, 4)) & "  Deadzone Unoccupied Heat temperature"
            Reg_40032.Text = "40032    " & Mid(Telegram, 67, 4) & Space(Val("&H" & Mid(Telegram, 67, 4))) & Val("&H" & Mid(Telegram, 67, 4)) & "  VAV Output Control"
        End If

        'Læs registrene 40033 til 40038
        Telegram = SendTelegram(Adress + "0300200004")
        ' Start offset 0020 hex (32) with a count of 4 covers only 40033 to 40036.
        If (Telegram <> "Checksum fejlede") Then
            Reg_40033.Text = "40033    " & Mid(Telegram, 7, 4) & Space(Val("&H" & Mid(Telegram, 7, 4))) & Val("&H" & Mid(Telegram, 7, 4)) & "  Minimum VAV output"
            Reg_40034.Text = "40034    " & Mid(Telegram, 11, 4) & Space(Val("&H" & Mid(Telegram, 11, 4))) & Val("&H" & Mid(Telegram, 11, 4)) & "  Window functionality active"
            Reg_40035.Text = "40035    " & Mid(Telegram, 15, 4) & Space(Val("&H" & Mid(Telegram, 15, 4))) & Val("&H" & Mid(Telegram, 15, 4)) & "  Window functionality level"
            Reg_40036.Text = "40036    " & Mid(Telegram, 19, 4) & Space(Val("&H" & Mid(Telegram, 19, 4))) & Val("&H" & Mid(Telegram, 19, 4)) & "  Temperature offset"

            ' For newer firmware a second request asks for 6 registers from the same offset, so
            ' 40037 and 40038 come back as the fifth and sixth words. This test is nested under
            ' the 40033 block, so if that read fails, neither 40037 nor 40038 is touched.
            If (Ver >= 7200) Then
                'Læs registrene 40037 og 40038
                Telegram = SendTelegram(Adress + "0300200006")
                If (Telegram <> "Checksum fejlede") Then
                    ' The fifth word starts at 7 + 4*4 = 23 and the sixth at 27. The first four
                    ' words of this reply are read again but not shown again.
                    Reg_40037.Text = "40037    " & Mid(Telegram, 23, 4) & Space(Val("&H" & Mid(Telegram, 23, 4))) & Val("&H" & Mid(Telegram, 23, 4)) & "  Digital input - Pulling Delay"
                    Reg_40038.Text = "40038    " & Mid(Telegram, 27, 4) & Space(Val("&H" & Mid(Telegram, 27, 4))) & Val("&H" & Mid(Telegram, 27, 4)) & "  Digital input - Dead Zone - Time Delay"
                End If
            Else
                ' This branch also runs when Ver still holds an older value because the first
                ' block failed its check.
                Reg_40037.Text = "40037            Used by firmware version 7200"
                Reg_40038.Text = "40038            Used by firmware version 7200"

            End If
        End If
    End Sub

End Class
