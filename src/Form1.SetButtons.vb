' Each click handler takes the value typed into one register's entry box and checks it against
' that register's allowed range. If it passes, the handler writes it to the device as a telegram
' made of Adress, a fixed hex header for that register and HexTekstSigned of the value. After
' SendTelegram, the handler reads back the block the register belongs to (LaesReg_40001_401xx for
' the 400xx registers, Laesreg_40201_402xx for the 402xx ones) and then calls Nulstil to hide the
' set buttons and empty the entry boxes. The shared Buzy flag lets only one send sequence run at a
' time, and a click while it is True is dropped without a message. Some handlers also read the
' 19th character of another register's displayed text, either to warn that the value will not be
' used or to refuse the write.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

''' <summary>
''' The range checks use Val, which reads only the leading number. Empty or non-numeric text gives
''' 0, and "120abc" gives 120, so both pass here. In the header, the four digits after the leading
''' 10 follow the register number minus 40001: 0017 hex is 23, and 40001 + 23 = 40024. Every handler
''' in this class keeps that pattern.
''' </summary>
Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
    'Bandsplit Upper
    If Val(Reg_40024N.Text) < -500 Or Val(Reg_40024N.Text) > 500 Then
        ' Out-of-range input only shows the allowed span. Nothing is sent, and the entry box keeps
        ' its text so it can be corrected.
        MsgBox("Possible choices: -500 - 500")
    Else
        ' If a send sequence is already running, the click is ignored with no message and the
        ' typed value stays in the box.
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' The telegram is Adress, then the register's header, then whatever HexTekstSigned
            ' returns for the raw box text.
            telegram = Adress & "100017000102" & HexTekstSigned(Reg_40024N.Text)
            SendTelegram(telegram)
            ' Reads back the block containing 40024 right after the write, before the entry boxes
            ' are cleared.
            LaesReg_40001_401xx()
            ' Nulstil runs only after the write and the read-back, so the typed value survives
            ' until the exchange has been attempted.
            Nulstil()
            Wait = False
            ' Buzy is released last, so a new click cannot start until the send, read and reset
            ' steps have all finished.
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' Only the numeric value is tested, so "0.5" passes the 0 to 1 check because Val gives 0.5.
''' </summary>
Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
    'Use Bandsplit
    If Val(Reg_40025N.Text) < 0 Or Val(Reg_40025N.Text) > 1 Then
        MsgBox("Possible choices: 0 - 1")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 0018 hex is 24, and 40001 + 24 = 40025.
            telegram = Adress & "100018000102" & HexTekstSigned(Reg_40025N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' The range 0 to 200 includes 0, so an empty box passes the check and is sent.
''' </summary>
Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
    'Bandsplit min level
    If Val(Reg_40026N.Text) < 0 Or Val(Reg_40026N.Text) > 200 Then
        MsgBox("Possible choices: 0 - 200")
    Else
        ' The 19th character of Reg_40025's displayed text is taken as that register's current
        ' setting. A 0 there only triggers a warning, and the value is still sent below.
        If Mid(Reg_40025.Text, 19, 1) = "0" Then
            MsgBox("Value will be accepted but only used if Register 40025 is set to 1")
        End If
        ' The Buzy check comes after the warning, so the warning can appear even when the click is
        ' then dropped because a send is running.
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "100019000102" & HexTekstSigned(Reg_40026N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' Allowed range is -200 to 0, so any positive entry such as 5 is rejected.
''' </summary>
Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
    'Bandsplit low band gain
    If Val(Reg_40027N.Text) < -200 Or Val(Reg_40027N.Text) > 0 Then
        MsgBox("Possible choices: -200 - 0")
    Else
        If Mid(Reg_40025.Text, 19, 1) = "0" Then
            MsgBox("Value will be accepted but only used if Register 40025 is set to 1")
        End If
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 001A hex is 26, which matches 40027.
            telegram = Adress & "10001A000102" & HexTekstSigned(Reg_40027N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
    'Bandsplit high band gain
    If Val(Reg_40028N.Text) < 0 Or Val(Reg_40028N.Text) > 200 Then
        MsgBox("Possible choices: 0 - 200")
    Else
        ' Same warning-only dependency on register 40025 as the other bandsplit settings.
        If Mid(Reg_40025.Text, 19, 1) = "0" Then
            MsgBox("Value will be accepted but only used if Register 40025 is set to 1")
        End If
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 001B hex is 27, which matches 40028.
            telegram = Adress & "10001B000102" & HexTekstSigned(Reg_40028N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' The upper limit is 0 and the lower is -500, so an empty box (Val gives 0) is accepted and sent.
''' </summary>
Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
    'Bandsplit low band level
    If Val(Reg_40029N.Text) < -500 Or Val(Reg_40029N.Text) > 0 Then
        MsgBox("Possible choices:-500 - 0")
    Else
        If Mid(Reg_40025.Text, 19, 1) = "0" Then
            MsgBox("Value will be accepted but only used if Register 40025 is set to 1")
        End If
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 001C hex is 28, which matches 40029.
            telegram = Adress & "10001C000102" & HexTekstSigned(Reg_40029N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
    'Bandsplit high band level
    If Val(Reg_40030N.Text) < 0 Or Val(Reg_40030N.Text) > 200 Then
        MsgBox("Possible choices: 0 - 200")
    Else
        ' Warns but still sends when the 40025 setting shown is 0.
        If Mid(Reg_40025.Text, 19, 1) = "0" Then
            MsgBox("Value will be accepted but only used if Register 40025 is set to 1")
        End If
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 001D hex is 29, which matches 40030.
            telegram = Adress & "10001D000102" & HexTekstSigned(Reg_40030N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
    'Bandsplit width
    If Val(Reg_40031N.Text) < -200 Or Val(Reg_40031N.Text) > 0 Then
        MsgBox("Possible choices: -200 - 0")
    Else
        If Mid(Reg_40025.Text, 19, 1) = "0" Then
            MsgBox("Value will be accepted but only used if Register 40025 is set to 1")
        End If
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 001E hex is 30, which matches 40031.
            telegram = Adress & "10001E000102" & HexTekstSigned(Reg_40031N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' Accepts 0, 1 or 2 by value, and no other register is consulted here.
''' </summary>
Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
    'Dynamic EQ
    If Val(Reg_40032N.Text) < 0 Or Val(Reg_40032N.Text) > 2 Then
        MsgBox("Possible choices: 0 - 2")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "10001F000102" & HexTekstSigned(Reg_40032N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
    ' The check is a range test, so every value from 0 through 99 passes.
    If Val(Reg_40033N.Text) < 0 Or Val(Reg_40033N.Text) > 99 Then
        MsgBox("Possible choices: 0 or 99")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 0020 hex is 32, so this header writes 40033.
            telegram = Adress & "100020000102" & HexTekstSigned(Reg_40033N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' The 40034 value written here is what Button35_Click later inspects through the 19th character of
''' Reg_40034's text.
''' </summary>
Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
    'Mute 30 dB
    If Val(Reg_40034N.Text) < 0 Or Val(Reg_40034N.Text) > 1 Then
        MsgBox("Possible choices: 0 - 1")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "100021000102" & HexTekstSigned(Reg_40034N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' Both limits are negative, so an empty or non-numeric box, which Val reads as 0, is rejected
''' here, unlike in most other handlers.
''' </summary>
Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
    'Unmute level
    If Val(Reg_40035N.Text) < -200 Or Val(Reg_40035N.Text) > -5 Then
        MsgBox("Possible choices: -200 to - 5")
    Else
        ' A 0 shown for 40034 only produces a warning; the write still goes ahead.
        If Mid(Reg_40034.Text, 19, 1) = "0" Then
            MsgBox("Value will be accepted but only used if Register 40034 is set to 1")
        End If
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "100022000102" & HexTekstSigned(Reg_40035N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' The range is symmetric around 0, from -100 to +100.
''' </summary>
Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
    'Tilt
    If Val(Reg_40036N.Text) < -100 Or Val(Reg_40036N.Text) > 100 Then
        MsgBox("Possible choices: -100 - +100")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "100023000102" & HexTekstSigned(Reg_40036N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' The lower limit is 10, so an empty box (Val gives 0) is refused.
''' </summary>
Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
    'Knee point
    If Val(Reg_40037N.Text) < 10 Or Val(Reg_40037N.Text) > 1200 Then
        MsgBox("Possible choices: 10 - 1200")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "100024000102" & HexTekstSigned(Reg_40037N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            ' Nulstil clears Reg_40037N only when Ver is 7200 or more, so with a lower Ver the
            ' typed value remains after this write.
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' Allowed range is 10 to 600; 5 is refused and 600 is accepted.
''' </summary>
Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
    'Knee band width
    If Val(Reg_40038N.Text) < 10 Or Val(Reg_40038N.Text) > 600 Then
        MsgBox("Possible choices: 10 - 600")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "100025000102" & HexTekstSigned(Reg_40038N.Text)
            SendTelegram(telegram)
            LaesReg_40001_401xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

''' <summary>
''' This handler sends the same telegram twice, each time followed by a read of the 40201 block,
''' before resetting. The other handlers send once.
''' </summary>
Private Sub Button201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button201.Click
    'Set attack time
    If Val(Reg_40201N.Text) < 0 Or Val(Reg_40201N.Text) > 1000 Then
        MsgBox("Possible choices: 0 - 1000")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 00C8 hex is 200, and 40001 + 200 = 40201, so the 402xx registers continue the same
            ' offset scheme.
            telegram = Adress & "1000C8000102" & HexTekstSigned(Reg_40201N.Text)
            SendTelegram(telegram)
            ' After each write, the 40201 block is read rather than the 40001 block, because the
            ' written register lies in that block.
            Laesreg_40201_402xx()
            SendTelegram(telegram)
            Laesreg_40201_402xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button202.Click
    'release time
    If Val(Reg_40202N.Text) < 0 Or Val(Reg_40202N.Text) > 1000 Then
        MsgBox("Possible choices: 0 - 1000")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 00C9 hex is 201, which matches 40202.
            telegram = Adress & "1000C9000102" & HexTekstSigned(Reg_40202N.Text)
            SendTelegram(telegram)
            Laesreg_40201_402xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button203.Click
    'Hold time
    If Val(Reg_40203N.Text) < 0 Or Val(Reg_40203N.Text) > 1000 Then
        MsgBox("Possible choices: 0 - 1000")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 00CA hex is 202, which matches 40203.
            telegram = Adress & "1000CA000102" & HexTekstSigned(Reg_40203N.Text)
            SendTelegram(telegram)
            Laesreg_40201_402xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button204.Click
    'Low band High pass in Hz
    If Val(Reg_40204N.Text) < 50 Or Val(Reg_40204N.Text) > 300 Then
        MsgBox("Possible choices: 50 - 300")
    Else
        ' Here the Mid check blocks the write. Unless the 19th character of Reg_40018's text is
        ' exactly 1, only the message appears and nothing is sent, so a 2 there also blocks.
        If Mid(Reg_40018.Text, 19, 1) <> "1" Then
            MsgBox("Value will only be saved if Register 40018 is set to 1")
        Else
            ' Buzy is checked only inside the accepted branch, so a refused dependency never
            ' touches the flag.
            If Buzy = False Then


                Buzy = True ' kun en sending ad gangen
                Dim telegram As String
                telegram = Adress & "1000CB000102" & HexTekstSigned(Reg_40204N.Text)
                SendTelegram(telegram)
                Laesreg_40201_402xx()
                Nulstil()
                Wait = False
                Buzy = False
            End If
        End If
    End If
End Sub

Private Sub Button205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button205.Click
    'Low band low pass freq in Hz
    If Val(Reg_40205N.Text) < 600 Or Val(Reg_40205N.Text) > 1200 Then
        MsgBox("Possible choices: 600- 1200")
    Else
        ' The write is blocked only when that character is 0, so 1, 2 or any other character lets
        ' it proceed. Compare Button204, which requires exactly 1.
        If Mid(Reg_40018.Text, 19, 1) = "0" Then
            MsgBox("Value will only be saved if Register 40018 is set to 1 or 2")
        Else
            If Buzy = False Then


                Buzy = True ' kun en sending ad gangen
                Dim telegram As String
                ' Val of the text is passed rather than the text itself, so "700abc" passes the
                ' range check and HexTekstSigned receives 700.
                telegram = Adress & "1000CC000102" & HexTekstSigned(Val(Reg_40205N.Text))
                SendTelegram(telegram)
                Laesreg_40201_402xx()
                Nulstil()
                Wait = False
                Buzy = False
            End If
        End If
    End If
End Sub

Private Sub Button206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button206.Click
    'Low band low pass freq in Hz
    If Val(Reg_40206N.Text) < 0 Or Val(Reg_40206N.Text) > 1000 Then
        MsgBox("Possible choices: 0 - 1000")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "1000CD000102" & HexTekstSigned(Reg_40206N.Text)
            SendTelegram(telegram)
            Laesreg_40201_402xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button207.Click
    'High band low cut
    If Val(Reg_40207N.Text) < -500 Or Val(Reg_40207N.Text) > 500 Then
        MsgBox("Possible choices: -500 - +500")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "1000CE000102" & HexTekstSigned(Reg_40207N.Text)
            SendTelegram(telegram)
            Laesreg_40201_402xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button208_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button208.Click
    'Control level for DynEQ, values 0 - 2
    If Val(Reg_40208N.Text) < 0 Or Val(Reg_40208N.Text) > 2 Then
        MsgBox("Possible choices: 0 - 2")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            telegram = Adress & "1000CF000102" & HexTekstSigned(Reg_40208N.Text)
            SendTelegram(telegram)
            Laesreg_40201_402xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub

Private Sub Button209_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button209.Click
    'Dynamic EQ level, values 0 or 1
    If Not (Reg_40209N.Text = "0" Or Reg_40209N.Text = "1") Then
        MsgBox("Possible choices: 0 - 1")
    Else
        If Buzy = False Then


            Buzy = True ' kun en sending ad gangen
            Dim telegram As String
            ' 00D0 hex is 208, which matches 40209.
            telegram = Adress & "1000D0000102" & HexTekstSigned(Reg_40209N.Text)
            SendTelegram(telegram)
            Laesreg_40201_402xx()
            Nulstil()
            Wait = False
            Buzy = False
        End If
    End If
End Sub
''' <summary>
''' Hides the set buttons and empties the value entry boxes, so every completed write in this class
''' leaves the form with no pending input.
''' </summary>
Public Sub Nulstil()
    ' Button5 is not among the buttons hidden here, so its visibility is left as it is.
    Button3.Visible = False
    Button4.Visible = False
    Button6.Visible = False
    Button7.Visible = False
    Button8.Visible = False
    Button9.Visible = False
    Button10.Visible = False
    Button11.Visible = False
    Button12.Visible = False
    Button13.Visible = False
    Button14.Visible = False
    Button15.Visible = False
    Button16.Visible = False
    Button17.Visible = False
    Button18.Visible = False
    Button19.Visible = False
    Button20.Visible = False
    Button21.Visible = False
    Button22.Visible = False
    Button23.Visible = False
    Button24.Visible = False
    Button25.Visible = False
    Button26.Visible = False
    Button27.Visible = False
    Button28.Visible = False
    Button29.Visible = False
    Button30.Visible = False
    Button31.Visible = False
    Button32.Visible = False
    Button33.Visible = False
    Button34.Visible = False
    Button35.Visible = False
    Button35.Visible = False
    Button36.Visible = False
    Button37.Visible = False
    Button38.Visible = False

    ' The 402xx set buttons are hidden too, so a write in either block hides both groups.
    Button201.Visible = False
    Button202.Visible = False
    Button203.Visible = False
    Button204.Visible = False
    Button205.Visible = False
    Button206.Visible = False
    Button207.Visible = False
    Button208.Visible = False
    Button209.Visible = False

    ' The 40003 and 40004 boxes are cleared only when Ver is 7200 or more; with a lower Ver their
    ' text is left untouched.
    If Ver >= 7200 Then
        Reg_40003N.Text = ""
        Reg_40004N.Text = ""
    End If
    ' No entry box for 40001, 40002 or 40005 is cleared here.
    Reg_40006N.Text = ""
    Reg_40007N.Text = ""
    Reg_40008N.Text = ""
    Reg_40009N.Text = ""
    Reg_40010N.Text = ""
    Reg_40011N.Text = ""
    Reg_40012N.Text = ""
    Reg_40013N.Text = ""
    Reg_40014N.Text = ""
    Reg_40015N.Text = ""
    Reg_40016N.Text = ""
    Reg_40017N.Text = ""
    Reg_40018N.Text = ""
    Reg_40019N.Text = ""
    Reg_40020N.Text = ""
    Reg_40021N.Text = ""
    Reg_40022N.Text = ""
    Reg_40023N.Text = ""
    Reg_40024N.Text = ""
    Reg_40025N.Text = ""
    Reg_40026N.Text = ""
    Reg_40027N.Text = ""
    Reg_40028N.Text = ""
    Reg_40029N.Text = ""
    Reg_40030N.Text = ""
    Reg_40031N.Text = ""
    Reg_40032N.Text = ""
    Reg_40033N.Text = ""
    Reg_40034N.Text = ""
    Reg_40035N.Text = ""
    Reg_40036N.Text = ""
    ' Like 40003 and 40004, the 40037 and 40038 boxes are cleared only when Ver is at least 7200,
    ' for example not when Ver is 7100.
    If Ver >= 7200 Then
        Reg_40037N.Text = ""
        Reg_40038N.Text = ""
    End If
    ' The 402xx entry boxes are always cleared, whatever the value of Ver.
    Reg_40201N.Text = ""
    Reg_40202N.Text = ""
    Reg_40203N.Text = ""
    Reg_40204N.Text = ""
    Reg_40205N.Text = ""
    Reg_40206N.Text = ""
    Reg_40207N.Text = ""
    Reg_40208N.Text = ""
    Reg_40209N.Text = ""

End Sub

End Class
