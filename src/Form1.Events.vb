' Drives a form that finds a unit on a serial port, reads its register blocks, shows the fields
' that the unit's Mode allows, and saves register words to a text file or writes them back from
' one. At load, FindKommunikationsData tries each framing and baud pair through FindPort, the
' three read routines fill the form, StilMode sets which fields are visible, and a 7-second timer
' repeats the 30001 read and StilMode. Two shared flags steer this. Wait is set when the user
' enters a register field and stops the timer refresh until Find unit or Refresh data clears it.
' Buzy keeps the timer, those buttons and the file write from overlapping.
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets which register fields are visible for the current Mode. Each listed case calls Nulstil
    ''' first and then sets every field explicitly, so the result does not depend on what the
    ''' previous mode showed. Modes 0 and 1 give the same set, and so do modes 2 and 3. Mode is
    ''' matched against the strings "0" to "7".
    ''' </summary>
    Public Sub StilMode()
        Select Case Mode

            ' This is the smallest set: 40003, 40006 to 40008 and 40036 are visible and everything
            ' else is hidden. 40003 is shown here whatever Ver is, but its Enter handler does
            ' nothing below 7200.
            Case "0"
                Nulstil()
                Reg_40003N.Visible = True
                Reg_40004N.Visible = False
                Reg_40006N.Visible = True
                Reg_40007N.Visible = True
                Reg_40008N.Visible = True

                Reg_40009N.Visible = False
                Reg_40010N.Visible = False
                Reg_40011N.Visible = False
                Reg_40012N.Visible = False
                Reg_40013N.Visible = False
                Reg_40014N.Visible = False
                Reg_40015N.Visible = False
                Reg_40016N.Visible = False
                Reg_40017N.Visible = False
                Reg_40018N.Visible = False
                Reg_40019N.Visible = False
                Reg_40020N.Visible = False
                Reg_40021N.Visible = False
                Reg_40022N.Visible = False
                Reg_40023N.Visible = False
                Reg_40024N.Visible = False
                Reg_40025N.Visible = False
                Reg_40026N.Visible = False
                Reg_40027N.Visible = False
                Reg_40028N.Visible = False
                Reg_40029N.Visible = False
                Reg_40030N.Visible = False
                Reg_40031N.Visible = False
                Reg_40032N.Visible = False
                Reg_40033N.Visible = False
                Reg_40034N.Visible = False
                Reg_40035N.Visible = False
                Reg_40036N.Visible = True
                Reg_40037N.Visible = False
                Reg_40038N.Visible = False

                Reg_40201N.Visible = False
                Reg_40202N.Visible = False
                Reg_40203N.Visible = False
                Reg_40204N.Visible = False
                Reg_40205N.Visible = False
                Reg_40206N.Visible = False
                Reg_40207N.Visible = False
                Reg_40208N.Visible = False
                Reg_40209N.Visible = False

            ' Mode 1 sets exactly the same fields as mode 0.
            Case "1"
                Nulstil()
                Reg_40003N.Visible = True
                Reg_40004N.Visible = False
                Reg_40006N.Visible = True
                Reg_40007N.Visible = True
                Reg_40008N.Visible = True

                Reg_40009N.Visible = False
                Reg_40010N.Visible = False
                Reg_40011N.Visible = False
                Reg_40012N.Visible = False
                Reg_40013N.Visible = False
                Reg_40014N.Visible = False
                Reg_40015N.Visible = False
                Reg_40016N.Visible = False
                Reg_40017N.Visible = False
                Reg_40018N.Visible = False
                Reg_40019N.Visible = False
                Reg_40020N.Visible = False
                Reg_40021N.Visible = False
                Reg_40022N.Visible = False
                Reg_40023N.Visible = False
                Reg_40024N.Visible = False
                Reg_40025N.Visible = False
                Reg_40026N.Visible = False
                Reg_40027N.Visible = False
                Reg_40028N.Visible = False
                Reg_40029N.Visible = False
                Reg_40030N.Visible = False
                Reg_40031N.Visible = False
                Reg_40032N.Visible = False
                Reg_40033N.Visible = False
                Reg_40034N.Visible = False
                Reg_40035N.Visible = False
                Reg_40036N.Visible = True
                Reg_40037N.Visible = False
                Reg_40038N.Visible = False

                Reg_40201N.Visible = False
                Reg_40202N.Visible = False
                Reg_40203N.Visible = False
                Reg_40204N.Visible = False
                Reg_40205N.Visible = False
                Reg_40206N.Visible = False
                Reg_40207N.Visible = False
                Reg_40208N.Visible = False
                Reg_40209N.Visible = False


            ' Modes 2 and 3 add 40009 to 40017, 40025 to 40027 and 40032 to 40035 to the mode 0
            ' set. The 402xx block stays hidden.
            Case "2"
                Nulstil()
                Reg_40003N.Visible = True
                Reg_40004N.Visible = False
                Reg_40006N.Visible = True
                Reg_40007N.Visible = True
                Reg_40008N.Visible = True
                Reg_40009N.Visible = True
                Reg_40010N.Visible = True
                Reg_40011N.Visible = True
                Reg_40012N.Visible = True
                Reg_40013N.Visible = True
                Reg_40014N.Visible = True
                Reg_40015N.Visible = True
                Reg_40016N.Visible = True
                Reg_40017N.Visible = True
                Reg_40018N.Visible = False
                Reg_40019N.Visible = False
                Reg_40020N.Visible = False
                Reg_40021N.Visible = False
                Reg_40022N.Visible = False
                Reg_40023N.Visible = False
                Reg_40024N.Visible = False
                Reg_40025N.Visible = True
                Reg_40026N.Visible = True
                Reg_40027N.Visible = True
                Reg_40028N.Visible = False
                Reg_40029N.Visible = False
                Reg_40030N.Visible = False
                Reg_40031N.Visible = False
                Reg_40032N.Visible = True
                Reg_40033N.Visible = True
                Reg_40034N.Visible = True
                Reg_40035N.Visible = True
                Reg_40036N.Visible = True
                Reg_40037N.Visible = False
                Reg_40038N.Visible = False

                Reg_40201N.Visible = False
                Reg_40202N.Visible = False
                Reg_40203N.Visible = False
                Reg_40204N.Visible = False
                Reg_40205N.Visible = False
                Reg_40206N.Visible = False
                Reg_40204N.Visible = False
                Reg_40205N.Visible = False
                Reg_40206N.Visible = False
                Reg_40207N.Visible = False
                Reg_40208N.Visible = False
                Reg_40209N.Visible = False
            ' Mode 3 is identical to mode 2.
            Case "3"
                Nulstil()
                Reg_40003N.Visible = True
                Reg_40004N.Visible = False
                Reg_40006N.Visible = True
                Reg_40007N.Visible = True
                Reg_40008N.Visible = True
                Reg_40009N.Visible = True
                Reg_40010N.Visible = True
                Reg_40011N.Visible = True
                Reg_40012N.Visible = True
                Reg_40013N.Visible = True
                Reg_40014N.Visible = True
                Reg_40015N.Visible = True
                Reg_40016N.Visible = True
                Reg_40017N.Visible = True
                Reg_40018N.Visible = False
                Reg_40019N.Visible = False
                Reg_40020N.Visible = False
                Reg_40021N.Visible = False
                Reg_40022N.Visible = False
                Reg_40023N.Visible = False
                Reg_40024N.Visible = False
                Reg_40025N.Visible = True
                Reg_40026N.Visible = True
                Reg_40027N.Visible = True
                Reg_40028N.Visible = False
                Reg_40029N.Visible = False
                Reg_40030N.Visible = False
                Reg_40031N.Visible = False
                Reg_40032N.Visible = True
                Reg_40033N.Visible = True
                Reg_40034N.Visible = True
                Reg_40035N.Visible = True
                Reg_40036N.Visible = True
                Reg_40037N.Visible = False
                Reg_40038N.Visible = False

                Reg_40201N.Visible = False
                Reg_40202N.Visible = False
                Reg_40203N.Visible = False
                Reg_40204N.Visible = False
                Reg_40205N.Visible = False
                Reg_40206N.Visible = False
                Reg_40207N.Visible = False
                Reg_40208N.Visible = False
                Reg_40209N.Visible = False


            ' Mode 4 shows every field from 40006 to 40036 and, of the 402xx block, 40204, 40205
            ' and 40207 to 40209. 40003, 40004, 40037 and 40038 depend on Ver. With Ver 7200 or
            ' more all four appear; with 7100, for example, all four are hidden.
            Case "4"
                Nulstil()
                If Ver >= 7200 Then
                    Reg_40003N.Visible = True
                    Reg_40004N.Visible = True
                Else
                    Reg_40003N.Visible = False
                    Reg_40004N.Visible = False
                End If
                Reg_40006N.Visible = True
                Reg_40007N.Visible = True
                Reg_40008N.Visible = True
                Reg_40009N.Visible = True
                Reg_40010N.Visible = True
                Reg_40011N.Visible = True
                Reg_40012N.Visible = True
                Reg_40013N.Visible = True
                Reg_40014N.Visible = True
                Reg_40015N.Visible = True
                Reg_40016N.Visible = True
                Reg_40017N.Visible = True
                Reg_40018N.Visible = True
                Reg_40019N.Visible = True
                Reg_40020N.Visible = True
                Reg_40021N.Visible = True
                Reg_40022N.Visible = True
                Reg_40023N.Visible = True
                Reg_40024N.Visible = True
                Reg_40025N.Visible = True
                Reg_40026N.Visible = True
                Reg_40027N.Visible = True
                Reg_40028N.Visible = True
                Reg_40029N.Visible = True
                Reg_40030N.Visible = True
                Reg_40031N.Visible = True
                Reg_40032N.Visible = True
                Reg_40033N.Visible = True
                Reg_40034N.Visible = True
                Reg_40035N.Visible = True
                Reg_40036N.Visible = True
                If Ver >= 7200 Then

                    Reg_40037N.Visible = True
                    Reg_40038N.Visible = True
                Else
                    Reg_40037N.Visible = False
                    Reg_40038N.Visible = False
                End If
                Reg_40201N.Visible = False
                Reg_40202N.Visible = False
                Reg_40203N.Visible = False
                Reg_40204N.Visible = True
                Reg_40205N.Visible = True
                Reg_40206N.Visible = False
                Reg_40207N.Visible = True
                Reg_40208N.Visible = True
                Reg_40209N.Visible = True

            ' Mode 5 is the mode 0 set plus 40201 to 40203, with the four Ver-dependent registers
            ' handled as in mode 4. It is the only mode that shows 40201 to 40203.
            Case "5"
                Nulstil()
                If Ver >= 7200 Then
                    Reg_40003N.Visible = True
                    Reg_40004N.Visible = True
                Else
                    Reg_40003N.Visible = False
                    Reg_40004N.Visible = False
                End If
                Reg_40006N.Visible = True
                Reg_40007N.Visible = True
                Reg_40008N.Visible = True

                Reg_40009N.Visible = False
                Reg_40010N.Visible = False
                Reg_40011N.Visible = False
                Reg_40012N.Visible = False
                Reg_40013N.Visible = False
                Reg_40014N.Visible = False
                Reg_40015N.Visible = False
                Reg_40016N.Visible = False
                Reg_40017N.Visible = False
                Reg_40018N.Visible = False
                Reg_40019N.Visible = False
                Reg_40020N.Visible = False
                Reg_40021N.Visible = False
                Reg_40022N.Visible = False
                Reg_40023N.Visible = False
                Reg_40024N.Visible = False
                Reg_40025N.Visible = False
                Reg_40026N.Visible = False
                Reg_40027N.Visible = False
                Reg_40028N.Visible = False
                Reg_40029N.Visible = False
                Reg_40030N.Visible = False
                Reg_40031N.Visible = False
                Reg_40032N.Visible = False
                Reg_40033N.Visible = False
                Reg_40034N.Visible = False
                Reg_40035N.Visible = False
                Reg_40036N.Visible = True
                If Ver >= 7200 Then
                    Reg_40037N.Visible = True
                    Reg_40038N.Visible = True
                Else
                    Reg_40037N.Visible = False
                    Reg_40038N.Visible = False
                End If
                Reg_40201N.Visible = True
                Reg_40202N.Visible = True
                Reg_40203N.Visible = True
                Reg_40204N.Visible = False
                Reg_40205N.Visible = False
                Reg_40206N.Visible = False
                Reg_40204N.Visible = False
                Reg_40205N.Visible = False
                Reg_40206N.Visible = False
                Reg_40207N.Visible = False
                Reg_40208N.Visible = False
                Reg_40209N.Visible = False

            Case "6"
            Case "7"
            ' Any Mode outside "0" to "7" lands here. Nulstil is not called and no field's
            ' visibility changes; only the message box appears.
            Case Else
                MsgBox("Testing case failed")
        End Select

    End Sub

    ''' <summary>
    ''' Entering a register field prepares an edit. Wait is set so that the timer tick skips its
    ''' refresh while the user edits, Nulstil runs, and then that register's Set button is shown,
    ''' overriding whatever Nulstil set for it. For 40003 all of this happens only when Ver is 7200
    ''' or more; below that, entering the field changes nothing.
    ''' </summary>
    Private Sub Reg_40003N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40003N.Enter
        If Ver >= 7200 Then
            Wait = True
            Nulstil()
            Button3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' This has the same Ver gate as 40003. StilMode also hides 40004 in modes 0 to 3.
    ''' </summary>
    Private Sub Reg_40004N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40004N.Enter
        If Ver >= 7200 Then
            Wait = True
            Nulstil()

            Button4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' This field and the ones up to 40035 have no Ver check. Wait stays True after the handler
    ''' returns. Of the handlers here, only Find unit and Refresh data set it back to False, so the
    ''' periodic refresh stays paused until one of those is clicked.
    ''' </summary>
    Private Sub Reg_40006N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40006N.Enter
        Wait = True
        Nulstil()

        Button6.Visible = True
    End Sub

    Private Sub Reg_40007N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40007N.Enter
        Wait = True
        Nulstil()

        Button7.Visible = True
    End Sub

    Private Sub Reg_40008N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40008N.Enter
        Wait = True
        Nulstil()

        Button8.Visible = True
    End Sub

    Private Sub Reg_40009N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40009N.Enter
        Wait = True
        Nulstil()

        Button9.Visible = True
    End Sub

    Private Sub Reg_40010N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40010N.Enter
        Wait = True
        Nulstil()

        Button10.Visible = True
    End Sub

    Private Sub Reg_40011N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40011N.Enter
        Wait = True
        Nulstil()

        Button11.Visible = True
    End Sub

    Private Sub Reg_40012N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40012N.Enter
        Wait = True
        Nulstil()

        Button12.Visible = True
    End Sub

    Private Sub Reg_40013N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40013N.Enter
        Wait = True
        Nulstil()

        Button13.Visible = True
    End Sub

    Private Sub Reg_40014N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40014N.Enter
        Wait = True
        Nulstil()

        Button14.Visible = True
    End Sub

    Private Sub Reg_40015N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40015N.Enter
        Wait = True
        Nulstil()

        Button15.Visible = True
    End Sub

    Private Sub Reg_40016N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40016N.Enter
        Wait = True
        Nulstil()

        Button16.Visible = True
    End Sub

    Private Sub Reg_40017N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40017N.Enter
        Wait = True
        Nulstil()

        Button17.Visible = True
    End Sub

    Private Sub Reg_40018N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40018N.Enter
        Wait = True
        Nulstil()

        Button18.Visible = True
    End Sub

    Private Sub Reg_40019N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40019N.Enter
        Wait = True
        Nulstil()

        Button19.Visible = True
    End Sub

    Private Sub Reg_40020N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40020N.Enter
        Wait = True
        Nulstil()

        Button20.Visible = True
    End Sub

    Private Sub Reg_40021N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40021N.Enter
        Wait = True
        Nulstil()

        Button21.Visible = True
    End Sub

    Private Sub Reg_40022N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40022N.Enter
        Wait = True
        Nulstil()

        Button22.Visible = True
    End Sub

    Private Sub Reg_40023N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40023N.Enter
        Wait = True
        Nulstil()

        Button23.Visible = True
    End Sub

    Private Sub Reg_40024N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40024N.Enter
        Wait = True
        Nulstil()

        Button24.Visible = True
    End Sub

    Private Sub Reg_40025N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40025N.Enter
        Wait = True
        Nulstil()

        Button25.Visible = True
    End Sub

    Private Sub Reg_40026N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40026N.Enter
        Wait = True
        Nulstil()

        Button26.Visible = True
    End Sub

    Private Sub Reg_40027N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40027N.Enter
        Wait = True
        Nulstil()

        Button27.Visible = True
    End Sub

    Private Sub Reg_40028N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40028N.Enter
        Wait = True
        Nulstil()

        Button28.Visible = True
    End Sub

    Private Sub Reg_40029N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40029N.Enter
        Wait = True
        Nulstil()

        Button29.Visible = True
    End Sub

    Private Sub Reg_40030N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40030N.Enter
        Wait = True
        Nulstil()

        Button30.Visible = True
    End Sub

    Private Sub Reg_40031N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40031N.Enter
        Wait = True
        Nulstil()

        Button31.Visible = True
    End Sub

    Private Sub Reg_40032N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40032N.Enter
        Wait = True
        Nulstil()

        Button32.Visible = True
    End Sub

    Private Sub Reg_40033N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40033N.Enter
        Wait = True
        Nulstil()

        Button33.Visible = True
    End Sub

    Private Sub Reg_40034N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40034N.Enter
        Wait = True
        Nulstil()

        Button34.Visible = True
    End Sub

    Private Sub Reg_40035N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40035N.Enter
        Wait = True
        Nulstil()

        Button35.Visible = True
    End Sub

    Private Sub Reg_40036N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40036N.Enter
        ' The warning appears every time the field is entered, before Wait is set and the Set
        ' button is shown. The user must close it before the handler continues.
        MsgBox("Do only program reg 40036 based on comparison measurements done when fully stabilized in normal operation")
        Wait = True
        Nulstil()

        Button36.Visible = True
    End Sub

    ''' <summary>
    ''' This is gated on Ver like 40003. StilMode makes this field visible only in modes 4 and 5
    ''' with Ver 7200 or more.
    ''' </summary>
    Private Sub Reg_40037N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40037N.Enter
        If Ver >= 7200 Then
            Wait = True
            Nulstil()

            Button37.Visible = True
        End If
    End Sub

    Private Sub Reg_40038N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40038N.Enter
        If Ver >= 7200 Then
            Wait = True
            Nulstil()

            Button38.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The 402xx fields have no Ver check. Which of them the user can reach is decided by StilMode:
    ''' 40201 to 40203 only in mode 5, and 40204, 40205 and 40207 to 40209 only in mode 4.
    ''' </summary>
    Private Sub Reg_40201N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40201N.Enter
        Wait = True
        Nulstil()

        Button201.Visible = True
    End Sub

    Private Sub Reg_40202N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40202N.Enter
        Wait = True
        Nulstil()

        Button202.Visible = True
    End Sub

    Private Sub Reg_40203N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40203N.Enter
        Wait = True
        Nulstil()

        Button203.Visible = True
    End Sub

    Private Sub Reg_40204N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40204N.Enter
        Wait = True
        Nulstil()

        Button204.Visible = True
    End Sub

    Private Sub Reg_40205N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40205N.Enter
        Wait = True
        Nulstil()

        Button205.Visible = True
    End Sub

    Private Sub Reg_40206N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40206N.Enter
        Wait = True
        Nulstil()

        Button206.Visible = True
    End Sub

    Private Sub Reg_40207N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40207N.Enter
        Wait = True
        Nulstil()

        Button207.Visible = True
    End Sub

    Private Sub Reg_40208N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40208N.Enter
        Wait = True
        Nulstil()

        Button208.Visible = True
    End Sub

    Private Sub Reg_40209N_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reg_40209N.Enter
        Wait = True
        Nulstil()

        Button209.Visible = True
    End Sub


    ''' <summary>
    ''' Probes each serial port name, in the order GetPortNames returns them, using the current
    ''' Parity and Baud. It returns the index of the first port whose reply is exactly 23 bytes, or
    ''' -1 if none answers. On success it also sets Adress from the first reply byte. Each port is
    ''' opened and closed again inside Using, so callers get only an index into the name list, not
    ''' an open port.
    ''' </summary>
    Private Function FindPort() As Integer
        Dim PortList() As String
        Dim n As Integer
        Dim NumberPorts As Integer
        Dim Index As Integer
        Dim k As Integer

        PortList = IO.Ports.SerialPort.GetPortNames()
        NumberPorts = PortList.Length
        ' This is reset before the scan, so a failing call reports -1 even when an earlier call
        ' had found a port.
        ActiveComPort = -1


        For n = 0 To NumberPorts - 1

            ' Any exception while opening, configuring, writing or reading a port is caught and
            ' ignored. A busy or missing port therefore just moves the scan on to the next name.
            Try

                Using Comport As System.IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort(PortList(n))

                    Comport.DataBits = 8
                    ' Parity selects the framing. 0 is even parity with one stop bit, 1 is odd
                    ' with one, 2 is none with two and 3 is none with one. Any other value leaves
                    ' parity and stop bits as the port was opened.
                    If Parity = 0 Then
                        Comport.StopBits = IO.Ports.StopBits.One
                        Comport.Parity = IO.Ports.Parity.Even
                    End If

                    If Parity = 1 Then
                        Comport.StopBits = IO.Ports.StopBits.One
                        Comport.Parity = IO.Ports.Parity.Odd
                    End If
                    If Parity = 2 Then
                        Comport.StopBits = IO.Ports.StopBits.Two
                        Comport.Parity = IO.Ports.Parity.None
                    End If
                    If Parity = 3 Then
                        Comport.StopBits = IO.Ports.StopBits.One
                        Comport.Parity = IO.Ports.Parity.None
                    End If

                    ' Baud holds the rate in hundreds: "96" gives 9600 and "1152" gives 115200.
                    Comport.BaudRate = Val(Baud) * 100

                    ' With this 20 ms pause and the 100 ms after the write, each port probe takes
                    ' at least 120 ms on top of opening the port.
                    DelayMS(20)
                    Dim OutData(0 To 7) As Byte
                    Index = 0
                    ''''REG 0003 UD='4'     PT='1'-239   Slave Adress----------------------
                    'Decode String fra Hex til Byte's
                    ' The text is 16 characters, so k runs 1, 3, ..., 15 and each pair of hex
                    ' characters becomes one byte in OutData(0) to OutData(7). Index ends at 8,
                    ' which is the byte count written below.
                    For k = 1 To Len("00040000000931DD") Step 2
                        OutData(Index) = Val("&H" + Mid("00040000000931DD", k, 2))
                        Index = Index + 1
                    Next

                    Comport.Write(OutData, 0, Index)                    ' Send data til Inclimate
                    ' After 100 ms the reply is judged by how many bytes have arrived. Nothing
                    ' waits longer, so a slower answer counts as no answer.
                    DelayMS(100)

                    ' Only a reply of exactly 23 bytes accepts the port. Fewer bytes, more bytes
                    ' or none reject it, and the scan goes on.
                    If Comport.BytesToRead = 23 Then

                        ActiveComPort = n
                        ' Setting the loop variable to its last value ends the For loop after this
                        ' pass, so the first answering port wins. The Using block still closes the
                        ' port before the loop exits.
                        n = NumberPorts - 1
                        Dim inData(0 To Comport.BytesToRead) As Byte
                        Comport.Read(inData, 0, Comport.BytesToRead)

                        ' Adress keeps characters 3 and 4 of HexTekst of the first reply byte.
                        ' SaveToRegisters later puts it at the front of every telegram it sends.
                        Adress = Mid(HexTekst(inData(0)), 3, 2)

                    End If
                End Using

            Catch ex As Exception

            End Try
        Next

        Return ActiveComPort

    End Function

    ''' <summary>
    ''' Searches for the unit by trying four framings, each with five baud rates, and calls FindPort
    ''' for every pair. It stops at the first pair that gets an answer, leaving Baud, Parity,
    ''' ActiveComPort and Adress set for the rest of the form. In the worst case that is 20 full
    ''' port scans.
    ''' </summary>
    Sub FindKommunikationsData()
        Dim fs As Integer
        ' The framings are tried in the order Parity 0, 1, 3, 2. For example, a unit on 19200 baud
        ' with odd parity fails all five rates with Parity 0, then answers with fs = 1 on the
        ' second rate, so the search ends with Parity 1 and Baud "192".
        For fs = 0 To 3
            If fs = 0 Then Parity = 0
            If fs = 1 Then Parity = 1
            If fs = 2 Then Parity = 3
            If fs = 3 Then Parity = 2


            Baud = "96"
            If FindPort() > -1 Then
                Exit Sub
            End If

            Baud = "192"
            If FindPort() > -1 Then Exit Sub

            Baud = "384"
            If FindPort() > -1 Then Exit Sub

            Baud = "576"
            If FindPort() > -1 Then Exit Sub

            Baud = "1152"
            If FindPort() > -1 Then Exit Sub

        Next

        ' This is reached only when all 20 pairs failed. Baud and Parity are then left at the last
        ' pair tried, "1152" and 2.
        If ActiveComPort = -1 Then
            MsgBox("InClimate not found - please check USB connection and presence of Inclimate")
        End If

    End Sub

    ''' <summary>
    ''' Re-enables every register field after a timer refresh. 40003, 40004, 40037 and 40038 are
    ''' touched only when Ver is 7200 or more; below that their Enabled state is left as it was.
    ''' </summary>
    Private Sub EnableChanges()
        If Ver >= 7200 Then
            Reg_40003N.Enabled = True
            Reg_40004N.Enabled = True
        End If
        Reg_40006N.Enabled = True
        Reg_40007N.Enabled = True
        Reg_40007N.Enabled = True
        Reg_40008N.Enabled = True
        Reg_40009N.Enabled = True
        Reg_40010N.Enabled = True
        Reg_40011N.Enabled = True
        Reg_40012N.Enabled = True
        Reg_40013N.Enabled = True
        Reg_40014N.Enabled = True
        Reg_40015N.Enabled = True
        Reg_40016N.Enabled = True
        Reg_40017N.Enabled = True
        Reg_40018N.Enabled = True
        Reg_40019N.Enabled = True
        Reg_40020N.Enabled = True
        Reg_40021N.Enabled = True
        Reg_40022N.Enabled = True
        Reg_40023N.Enabled = True
        Reg_40024N.Enabled = True
        Reg_40025N.Enabled = True
        Reg_40026N.Enabled = True
        Reg_40027N.Enabled = True
        Reg_40028N.Enabled = True
        Reg_40029N.Enabled = True
        Reg_40030N.Enabled = True
        Reg_40031N.Enabled = True
        Reg_40032N.Enabled = True
        Reg_40033N.Enabled = True
        Reg_40034N.Enabled = True
        Reg_40035N.Enabled = True
        Reg_40036N.Enabled = True
        If Ver >= 7200 Then
            Reg_40037N.Enabled = True
            Reg_40038N.Enabled = True
        End If
        Reg_40201N.Enabled = True
        Reg_40202N.Enabled = True
        Reg_40203N.Enabled = True
        Reg_40204N.Enabled = True
        Reg_40205N.Enabled = True
        Reg_40206N.Enabled = True
        Reg_40207N.Enabled = True
        Reg_40208N.Enabled = True
        Reg_40209N.Enabled = True
    End Sub

    ''' <summary>
    ''' This is the counterpart of EnableChanges and locks the fields while the timer reads the
    ''' unit. It applies the same Ver condition to the four gated registers.
    ''' </summary>
    Sub DisableChanges()
        If Ver >= 7200 Then
            Reg_40003N.Enabled = False
            Reg_40004N.Enabled = False
        End If
        Reg_40006N.Enabled = False
        Reg_40007N.Enabled = False
        Reg_40008N.Enabled = False
        Reg_40008N.Enabled = False
        Reg_40009N.Enabled = False
        Reg_40010N.Enabled = False
        Reg_40011N.Enabled = False
        Reg_40012N.Enabled = False
        Reg_40013N.Enabled = False
        Reg_40014N.Enabled = False
        Reg_40015N.Enabled = False
        Reg_40016N.Enabled = False
        Reg_40017N.Enabled = False
        Reg_40018N.Enabled = False
        Reg_40019N.Enabled = False
        Reg_40020N.Enabled = False
        Reg_40021N.Enabled = False
        Reg_40022N.Enabled = False
        Reg_40023N.Enabled = False
        Reg_40024N.Enabled = False
        Reg_40025N.Enabled = False
        Reg_40026N.Enabled = False
        Reg_40027N.Enabled = False
        Reg_40028N.Enabled = False
        Reg_40029N.Enabled = False
        Reg_40030N.Enabled = False
        Reg_40031N.Enabled = False
        Reg_40032N.Enabled = False
        Reg_40033N.Enabled = False
        Reg_40034N.Enabled = False
        Reg_40035N.Enabled = False
        Reg_40036N.Enabled = False
        If Ver >= 7200 Then
            Reg_40037N.Enabled = False
            Reg_40038N.Enabled = False
        End If
        Reg_40201N.Enabled = False
        Reg_40202N.Enabled = False
        Reg_40203N.Enabled = False
        Reg_40204N.Enabled = False
        Reg_40205N.Enabled = False
        Reg_40206N.Enabled = False
        Reg_40207N.Enabled = False
        Reg_40208N.Enabled = False
        Reg_40209N.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs on each 7-second tick on the form's thread. It does nothing while an edit is pending
    ''' (Wait) or while another sequence holds Buzy. Otherwise it locks the fields, reads the 30001
    ''' block, reapplies the mode visibility and unlocks the fields. The 40001 and 40201 blocks are
    ''' not reread on ticks.
    ''' </summary>
    Private Sub TimerEventHandler(ByVal obj As Object, ByVal e As EventArgs)
        If Not Wait And Not Buzy Then
            ' Buzy is raised before the sequence and cleared after it. While it is set, Find unit,
            ' Refresh data and the register write skip their work.
            Buzy = True
            DisableChanges()
            LaesReg_30001_30010()
            StilMode()
            EnableChanges()
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' The search runs first and sets Baud, Parity, ActiveComPort and Adress. The three reads
    ''' follow, with StilMode after them, and the refresh timer is started last, so no tick can run
    ''' before the form has been filled.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Nulstil()
        Saving.Visible = False
        Progress.Visible = False
        ' 10 marks that no settings file has been opened. SaveToRegisters refuses to write while
        ' Mode_file is 10.
        Mode_file = 10

        FindKommunikationsData()
        DelayMS(100)

        ' Both flags start cleared, so the first timer tick is allowed to refresh.
        Buzy = False
        Wait = False
        LaesReg_40001_401xx()
        LaesReg_30001_30010()
        Laesreg_40201_402xx()

        StilMode()

        ' This is a Windows Forms timer ticking every 7000 ms. Ticks are delivered through the
        ' form's message loop, so the handler is attached before the first tick can run.
        Dim RefreshTimer As New System.Windows.Forms.Timer()
        RefreshTimer.Interval = 7000
        RefreshTimer.Enabled = True
        AddHandler RefreshTimer.Tick, AddressOf TimerEventHandler

    End Sub

    ''' <summary>
    ''' Re-runs the unit search, for example after another unit has been placed on the socket. A
    ''' pending edit is cancelled first: Wait is cleared and Nulstil is called, which lets the timer
    ''' refresh again. If Buzy is already set, the search is skipped without a message.
    ''' </summary>
    Private Sub FindUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindUnit.Click
        If Wait Then
            Wait = False
            Nulstil()
        End If

        If Not Buzy Then

            Buzy = True
            FindKommunikationsData()
            DelayMS(100)
            ' Shows what the search found. Adress appears both as hex and as its decimal value,
            ' for example "0A" and 10, and Comport shows -1 when nothing was found. StilMode is
            ' not called here, so the field visibility is updated on the next timer tick.
            MsgBox("Baud(hbaud)=" + Baud + "     Parity=" + Str(Parity) + "     Comport=" + Str(ActiveComPort) + "      Adress(Hex/Decimal)=" + Adress + "/" + CStr(Val("&H" + Adress)))
            LaesReg_40001_401xx()
            LaesReg_30001_30010()
            Laesreg_40201_402xx()
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' This uses the same cancel-and-guard pattern as Find unit but does not search. It rereads all
    ''' three blocks with the current link settings and applies StilMode at once.
    ''' </summary>
    Private Sub RefreshData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshData.Click
        If Wait Then
            Wait = False
            Nulstil()
        End If

        If Not Buzy Then
            Buzy = True
            LaesReg_40001_401xx()
            LaesReg_30001_30010()
            Laesreg_40201_402xx()
            StilMode()
            Buzy = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the usage steps in a single message box; nothing else happens.
    ''' </summary>
    Private Sub UserGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserGuide.Click
        Dim txt As String

        txt = "1) Place the InClimate you want to view/change on the programming socket" + vbCr + vbCr
        txt = txt + "2) Connect the programming socket to one of your computers USB ports" + vbCr + vbCr
        txt = txt + "3) Press the <Find unit> button in this screen to fetch communication data" + vbCr + vbCr
        txt = txt + "4) All registers are now shown and you can change 'Mode' relevant registers" + vbCr + "    Write the wanted value besides the register and press the button" + vbCr + vbCr
        txt = txt + "5) Each time you change InClimate you need to press the <Find unit> button" + vbCr + vbCr
        txt = txt + "6) In mode 5 the three outputs can be set independently. These settings resets " + vbCr + "    while unplugging InClimate" + vbCr + vbCr
        txt = txt + "Important:" + vbCr + "Programmingtool readings may not be used for temperature verification." + vbCr + "Correct temperature will only be reached when fully stabilized in normal operation." + vbCr + "When powered up normal stabilisation time is aprox. 30 to 45 minuttes." + vbCr + "Do only program Reg 40036 based on measurements from normal operation." + vbCr

        MsgBox(txt)
    End Sub

    ''' <summary>
    ''' Writes the unit's Mode, then "register word" for every register that the mode lets the user
    ''' change and whose display shows a word. 40006 to 40008 are the link's own settings and stay out.
    ''' </summary>
    Private Sub SaveToFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToFile.Click
        Dim Dialog As New SaveFileDialog
        If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' The first line is the Mode alone, which OpenFile reads back into Mode_file. Each later
        ' line is the five-digit register number, a space and four characters, for example "40009
        ' 0012", which is the layout OpenFile cuts apart with Mid.
        Dim txt As String = CStr(Mode) + vbCrLf
        For n = 1 To 250
            ' The entry field "Reg_400nnN" decides whether the register is offered in this mode,
            ' while the value is read from the control with the same name minus the N. Me.Controls
            ' returns Nothing for names that are not direct children of the form, so numbers
            ' without an entry field are skipped.
            Dim Input As Control = Me.Controls("Reg_" + CStr(40000 + n) + "N")
            ' Characters 10 to 13 of the display hold the word; "Used by firmware version" leaves them blank.
            If Input IsNot Nothing AndAlso Input.Visible AndAlso (n < 6 Or n > 8) Then
                Dim Word As String = Mid(Me.Controls("Reg_" + CStr(40000 + n)).Text, 10, 4)
                If Len(Trim(Word)) = 4 Then txt = txt + CStr(40000 + n) + " " + Word + vbCrLf
            End If
        Next
        ' WriteAllText replaces any existing file with that name.
        System.IO.File.WriteAllText(Dialog.FileName, txt)
    End Sub

    ''' <summary>
    ''' Loads a file written by SaveToFile into the Register array without touching the unit.
    ''' SaveToRegisters does the writing later.
    ''' </summary>
    Private Sub OpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFile.Click
        Dim Dialog As New OpenFileDialog
        If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Lines() As String = System.IO.File.ReadAllLines(Dialog.FileName)
        ' ReDim without Preserve empties all 251 slots. Registers from a previously opened file
        ' therefore do not carry over, and only lines in this file leave a slot non-Nothing.
        ReDim Register(250)
        ' Val of the first line, for example "4" giving 4, becomes the file's mode for the check
        ' in SaveToRegisters.
        Mode_file = Val(Lines(0))
        For n = 1 To UBound(Lines)
            ' Lines shorter than 10 characters, such as blank trailing lines, are ignored. For
            ' "40009 0012" the slot is 40009 - 40000 = 9 and the stored word is "0012". A later
            ' line for the same register overwrites the earlier one.
            If Len(Lines(n)) >= 10 Then Register(Val(Mid(Lines(n), 1, 5)) - 40000) = Mid(Lines(n), 7, 4)
        Next
    End Sub

    ''' <summary>
    ''' Writes every word of the opened file into the unit, with the telegram that the Set buttons
    ''' send, when the file's mode is the unit's mode; then reads both holding blocks back.
    ''' </summary>
    Private Sub SaveToRegisters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToRegisters.Click
        ' Both checks exit before Buzy is touched, so a refusal never blocks the timer.
        If Mode_file = 10 Then
            MsgBox("No file opened - please open a file first")
            Exit Sub
        End If
        ' The file's first line is compared with the unit's current Mode, so words saved in one
        ' mode are never sent to a unit in another mode.
        If Mode_file <> Mode Then
            MsgBox("The file is for mode " + CStr(Mode_file) + " but the InClimate is in mode " + CStr(Mode) + " - nothing saved")
            Exit Sub
        End If
        ' Wait is not checked here. When Buzy is set, the click is silently ignored.
        If Not Buzy Then
            Buzy = True
            Saving.Visible = True
            Progress.Visible = True
            For n = 1 To 250
                ' Slots left as Nothing by OpenFile are skipped. Only registers listed in the file
                ' are sent, in ascending register order.
                If Register(n) IsNot Nothing Then
                    Progress.Text = CStr(40000 + n)
                    ' The register is addressed by n - 1, so 40036 gives HexTekst(35), followed by
                    ' the fixed text and the four-character word from the file.
                    SendTelegram(Adress + "10" + HexTekst(n - 1) + "000102" + Register(n))
                End If
            Next
            ' Only the two holding blocks are read back, so the form shows what the unit now
            ' holds. The 30001 block and StilMode are left to the next timer tick.
            LaesReg_40001_401xx()
            Laesreg_40201_402xx()
            Saving.Visible = False
            Progress.Visible = False
            Buzy = False
        End If
    End Sub

End Class
