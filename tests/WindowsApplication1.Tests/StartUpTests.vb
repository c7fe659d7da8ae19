''' <summary>
''' At start the form has found the default unit, shown its registers and laid out mode 4's input
''' boxes.
''' </summary>
Public Class StartUpTests
    <Fact>
    Public Sub FindsTheUnitAndShowsItsRegisters()
        WithProgram(
            Sub(Form)
                Assert.StartsWith("30001    00E6   230  Temperature", Box(Form, "Reg_30001").Text)
                ' 230 in 30001 shows here as 23.
                Assert.Equal("23", Box(Form, "Temperature").Text)
                Assert.Equal("7200", Mid(Box(Form, "Reg_40005").Text, 16, 4))
                Assert.Equal(Mode4Inputs, ShownInputs(Form))
            End Sub)
    End Sub
End Class
