' Helpers for the tests that run the program against the unit stand-in; the test command runs
' them through stubs/with-unit.sh, which names the stand-in's unit file in UNIT_FILE.
Module UnitLink
    ReadOnly UnitFile As String = Environment.GetEnvironmentVariable("UNIT_FILE")
    Public ReadOnly DefaultUnit As String = File.ReadAllText(UnitFile)
    Public Const Mode4Inputs As String = "40003 40004 40006 40007 40008 40009 40010 40011 40012 40013 " &
        "40014 40015 40016 40017 40018 40019 40020 40021 40022 40023 40024 40025 40026 40027 40028 " &
        "40029 40030 40031 40032 40033 40034 40035 40036 40037 40038 40204 40205 40207 40208 40209"

    ' Puts the unit into the state of stubs/unit.txt with these "register value" lines on top.
    Sub SetUnit(ParamArray Lines As String())
        File.WriteAllText(UnitFile, DefaultUnit & vbLf & Join(Lines, vbLf) & vbLf)
    End Sub

    ' Takes the unit off the socket: the stand-in keeps silent while its unit file is empty.
    Sub RemoveUnit()
        File.WriteAllText(UnitFile, "")
    End Sub

    ' Runs Test on a thread of its own, with Form1 shown as the program's start shows it after the
    ' unit was put into the state Unit; the form and its refresh timer end with the thread.
    Sub WithProgram(Test As Action(Of Form1), ParamArray Unit As String())
        SetUnit(Unit)
        Dim Failure As Exception = Nothing
        Dim UiThread As New Threading.Thread(
            Sub()
                Try
                    Using Form As New Form1()
                        Form.Show()
                        Test(Form)
                    End Using
                Catch ex As Exception
                    Failure = ex
                End Try
            End Sub)
        UiThread.SetApartmentState(Threading.ApartmentState.STA)
        UiThread.Start()
        UiThread.Join()
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ' Runs Action while answering what it opens as a user would: each message box is read and
    ' closed, and a file dialog is given FileName and its Save or Open button clicked.
    Function Answering(Action As Action, Optional FileName As String = Nothing) As List(Of String)
        Dim Messages As New List(Of String)
        Using Answerer As New Timer With {.Interval = 100}
            AddHandler Answerer.Tick,
                Sub()
                    For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If Open.GetType().Name = "MessageBoxForm" Then
                            Messages.Add(Open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Open))
                            Open.Close()
                        ElseIf Open.GetType().Name = "DialogForm" Then
                            Dim Boxes = Inside(Open).OfType(Of ComboBox).OrderBy(Function(c) c.Top).ToList()
                            Boxes(Boxes.Count - 2).Text = FileName
                            Inside(Open).OfType(Of Button).First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
                        End If
                    Next
                End Sub
            Answerer.Start()
            Action()
        End Using
        Return Messages
    End Function

    Function Inside(Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Inside(c)))
    End Function

    Function Click(Form As Form1, Name As String, Optional FileName As String = Nothing) As List(Of String)
        Return Answering(Sub() CType(Box(Form, Name), Button).PerformClick(), FileName)
    End Function

    ' The four hex digits that register Register's display box shows.
    Function Word(Form As Form1, Register As Integer) As String
        Return Mid(Box(Form, "Reg_" & Register).Text, 10, 4)
    End Function

    ' Enters register Register's input box as a user does; returns the messages that shows.
    Function Enter(Form As Form1, Register As Integer) As List(Of String)
        Return Answering(Sub() Form.ActiveControl = Box(Form, "Reg_" & Register & "N"))
    End Function

    ' Enters register Register's input box, types Value and clicks its Set button; returns the
    ' messages that the click shows.
    Function SetRegister(Form As Form1, Register As Integer, Value As String) As List(Of String)
        Enter(Form, Register)
        Box(Form, "Reg_" & Register & "N").Text = Value
        Return Click(Form, "Button" & (Register - 40000))
    End Function

    Function ShownSetButtons(Form As Form1) As String
        Return String.Join(" ", Form.Controls.OfType(Of Button).Where(Function(b) b.Visible And b.Name Like "Button#*").Select(Function(b) b.Name).ToArray())
    End Function

    ' Lets the program's own message loop run for Seconds.
    Sub Pump(Seconds As Double)
        Dim Until As Date = Now.AddSeconds(Seconds)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' A private field of the form, such as the Baud or Parity that its telegrams use.
    Function Field(Form As Form1, Name As String) As Object
        Return GetType(Form1).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form)
    End Function

    Function Box(Form As Form1, Name As String) As Control
        Return Form.Controls(Name)
    End Function

    ' The registers whose input box (Reg_4xxxxN) is shown, in ascending order.
    Function ShownInputs(Form As Form1) As String
        Dim Shown As New List(Of String)
        For Each Input As Control In Form.Controls
            If Input.Name Like "Reg_4####N" AndAlso Input.Visible Then Shown.Add(Mid(Input.Name, 5, 5))
        Next
        Shown.Sort()
        Return Join(Shown.ToArray(), " ")
    End Function
End Module
