Imports WindowsApplication1

Public Class StartUpTests
    <Fact>
    Public Sub FindsTheUnitAndShowsItsRegisters()
        WithProgram(
            Sub(Form)
                Assert.StartsWith("30001    00E6   230  Temperature", Box(Form, "Reg_30001").Text)
                Assert.Equal("23", Box(Form, "Temperature").Text)
                Assert.Equal("7200", Mid(Box(Form, "Reg_40005").Text, 16, 4))
                Assert.Equal("40003 40004 40006 40007 40008 40009 40010 40011 40012 40013 40014 40015 " &
                             "40016 40017 40018 40019 40020 40021 40022 40023 40024 40025 40026 40027 " &
                             "40028 40029 40030 40031 40032 40033 40034 40035 40036 40037 40038 40204 " &
                             "40205 40207 40208 40209", ShownInputs(Form))
            End Sub)
    End Sub
End Class
