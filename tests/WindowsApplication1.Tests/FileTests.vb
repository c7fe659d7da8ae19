' Save to file, Open file and Save to registers, against the unit stand-in.
Public Class FileTests
    ''' <summary>
    ''' A new name for each test-class instance, so each test gets its own file in the temp folder.
    ''' </summary>
    ReadOnly RegisterFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")

    <Fact>
    Public Sub SaveToFileWritesTheModeAndTheWordsOfTheModesRegisters()
        ' The saved file should start with the unit's mode, 4 for the default unit. Each mode 4
        ' input register in the unit file follows, in that file's order, with its word as four hex
        ' digits: -100 And FFFF = 65436 = FF9C.
        Dim Expected As New List(Of String) From {"4"}
        For Each Line In Split(DefaultUnit, vbLf)
            Dim Parts = Split(Line)
            ' Mode4Inputs is one string, so Contains finds the register as text within it; 40006
            ' to 40008 are kept out of the file.
            If Parts.Length = 2 AndAlso Mode4Inputs.Contains(Parts(0)) And Not {"40006", "40007", "40008"}.Contains(Parts(0)) Then
                Expected.Add(Parts(0) & " " & (CInt(Parts(1)) And &HFFFF).ToString("X4"))
            End If
        Next
        ' Checks the expectation itself: the default unit's 40023 must give FF9C, so a negative
        ' word is covered.
        Assert.Contains("40023 FF9C", Expected)
        WithProgram(Sub(Form) Click(Form, "SaveToFile", RegisterFile))
        Assert.Equal(Expected, File.ReadAllLines(RegisterFile))
        ' Mode 2 shows 40003's input box, but below firmware 7200 its display holds no word.
        File.Delete(RegisterFile)
        WithProgram(Sub(Form) Click(Form, "SaveToFile", RegisterFile), "30010 2", "40005 7100")
        Assert.Equal({"2", "40009 0064"}, File.ReadAllLines(RegisterFile).Take(2))
    End Sub

    <Fact>
    Public Sub OpenFileAndSaveToRegistersPutTheFilesWordsIntoTheUnit()
        ' The unit starts with other words in these registers, so the displays after the save show
        ' that the file's words were written.
        File.WriteAllLines(RegisterFile, {"4", "40009 0064", "40023 FF9C", "40207 0032"})
        WithProgram(
            Sub(Form)
                Click(Form, "OpenFile", RegisterFile)
                Assert.Empty(Click(Form, "SaveToRegisters"))
                Assert.StartsWith("40009    0064", Box(Form, "Reg_40009").Text)
                Assert.StartsWith("40023    FF9C", Box(Form, "Reg_40023").Text)
                Assert.StartsWith("40207    0032", Box(Form, "Reg_40207").Text)
                Assert.False(Box(Form, "Saving").Visible)
            End Sub, "40009 1234", "40023 5", "40207 -7")
    End Sub

    <Fact>
    Public Sub SaveToRegistersWritesNothingWithoutAFileOfTheUnitsMode()
        File.WriteAllLines(RegisterFile, {"2", "40009 04D2"})
        WithProgram(
            Sub(Form)
                Assert.Equal({"No file opened - please open a file first"}, Click(Form, "SaveToRegisters"))
                Click(Form, "OpenFile", RegisterFile)
                Assert.Equal({"The file is for mode 2 but the InClimate is in mode 4 - nothing saved"}, Click(Form, "SaveToRegisters"))
                ' Rereading shows 40009 still at the default 0064 rather than the file's 04D2, so
                ' nothing reached the unit.
                Click(Form, "RefreshData")
                Assert.StartsWith("40009    0064", Box(Form, "Reg_40009").Text)
            End Sub)
    End Sub
End Class
