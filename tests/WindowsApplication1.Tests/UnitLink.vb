Imports System.IO
Imports System.Reflection
Imports WindowsApplication1

' Helpers for the tests that run the program against the unit stand-in; the test command runs
' them through stubs/with-unit.sh, which names the stand-in's unit file in UNIT_FILE.
Module UnitLink
    ReadOnly UnitFile As String = Environment.GetEnvironmentVariable("UNIT_FILE")
    ReadOnly DefaultUnit As String = File.ReadAllText(UnitFile)

    ' Puts the unit into the state of stubs/unit.txt with these "register value" lines on top.
    Sub SetUnit(ParamArray Lines As String())
        File.WriteAllText(UnitFile, DefaultUnit & vbLf & Join(Lines, vbLf) & vbLf)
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
