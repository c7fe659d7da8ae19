' Reads the device's Modbus input registers 30001 onward and shows each raw hex word and its
' decimal value in the Reg_ labels, also filling Temperature, CO2, RH and Mode. Each read first
' sends a request to address 00 and takes the device address from the reply's first two hex
' characters, then repeats the request at that address. When Ver is 7200 or more, a second read of
' twelve registers supplies 30012.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub LaesReg_30001_30010()
        Dim Data As String
        ' Function 04, start 0000 and count 000B ask for eleven registers. The reply's first six
        ' hex characters hold address, function and byte count, so register n starts at character
        ' 7 + 4·(n−1).
        Data = SendTelegram("00040000000B")
        ' On a failed checksum, Adress keeps its earlier value.
        If Data <> "Checksum fejlede" Then Adress = Mid(Data, 1, 2)
        Data = SendTelegram(Adress & "040000000B")
        If Data <> "Checksum fejlede" Then
            Reg_30001.Text = "30001    " & Mid(Data, 7, 4) & Space(Val("&H" & Mid(Data, 7, 4))) & Val("&H" & Mid(Data, 7, 4)) & "  Temperature"
            ' The raw value is in tenths: 00E7 is 231 and is shown as 23.1.
            Temperature.Text = Val("&H" & Mid(Data, 7, 4)) / 10
            Reg_30002.Text = "30002    " & Mid(Data, 11, 4) & Space(Val("&H" & Mid(Data, 11, 4))) & Val("&H" & Mid(Data, 11, 4)) & "  CO2"
            CO2.Text = Val("&H" & Mid(Data, 11, 4))
            Reg_30003.Text = "30003    " & Mid(Data, 15, 4) & Space(Val("&H" & Mid(Data, 15, 4))) & Val("&H" & Mid(Data, 15, 4)) & "  Relative humidity"
            RH.Text = Val("&H" & Mid(Data, 15, 4)) / 10
            Reg_30004.Text = "30004    " & Mid(Data, 19, 4) & Space(Val("&H" & Mid(Data, 19, 4))) & Val("&H" & Mid(Data, 19, 4)) & "  Set point temperature"
            Reg_30005.Text = "30005    " & Mid(Data, 23, 4) & Space(Val("&H" & Mid(Data, 23, 4))) & Val("&H" & Mid(Data, 23, 4)) & "  Set point CO2"
            ' The word at characters 27 to 30 is skipped.
            Reg_30006.Text = "30006    N/A"
            Reg_30007.Text = "30007    " & Mid(Data, 31, 4) & Space(Val("&H" & Mid(Data, 31, 4))) & Val("&H" & Mid(Data, 31, 4)) & "  Output Out1 (VAV)"
            Reg_30008.Text = "30008    " & Mid(Data, 35, 4) & Space(Val("&H" & Mid(Data, 35, 4))) & Val("&H" & Mid(Data, 35, 4)) & "  Output Out2 (Heat source)"
            If Ver < 7200 Then
                Reg_30009.Text = "30009    " & Mid(Data, 39, 4) & Space(Val("&H" & Mid(Data, 39, 4))) & Val("&H" & Mid(Data, 39, 4)) & "  Output Out3 "
            Else
                Reg_30009.Text = "30009            Not used by firmware version 7200"
            End If
            Reg_30010.Text = "30010    " & Mid(Data, 43, 4) & Space(Val("&H" & Mid(Data, 43, 4))) & Val("&H" & Mid(Data, 43, 4)) & "  Mode"
            Mode = Val("&H" & Mid(Data, 43, 4))
            Reg_30011.Text = "30011    " & Mid(Data, 47, 4) & Space(Val("&H" & Mid(Data, 47, 4))) & Val("&H" & Mid(Data, 47, 4)) & "  Potentiometer value"
            If Ver >= 7200 Then
                Data = SendTelegram("00040000000B")
                If Data <> "Checksum fejlede" Then Adress = Mid(Data, 1, 2)
                ' Count 000C reads twelve registers, which puts 30012 at character 51.
                Data = SendTelegram(Adress & "040000000C")
                If Data <> "Checksum fejlede" Then
                    Reg_30012.Text = "30012    " & Mid(Data, 51, 4) & Space(Val("&H" & Mid(Data, 51, 4))) & Val("&H" & Mid(Data, 51, 4)) & "  Digital Input Value"
                End If
            Else
                Reg_30012.Text = "30012            Used by firmware version 7200"
            End If
        End If
    End Sub

End Class
