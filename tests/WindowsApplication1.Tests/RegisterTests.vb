' The register jobs of Form1 against the unit stand-in.
Public Class RegisterTests
    <Fact>
    Public Sub FindUnitSearchesAgainAndRereadsTheRegisters()
        WithProgram(
            Sub(Form)
                SetUnit("40007 5", "30001 240")
                ' The search reports the link it found, with address 5 from the unit's 40007, then
                ' rereads, so 30001 shows 240 as 00F0.
                Assert.Equal({"Baud(hbaud)=96     Parity= 0     Comport= 0      Adress(Hex/Decimal)=05/5"}, Click(Form, "FindUnit"))
                Assert.Equal("00F0", Word(Form, 30001))
                RemoveUnit()
                Assert.StartsWith("InClimate not found", Click(Form, "FindUnit").First())
                Assert.Equal("00F0", Word(Form, 30001))
                Assert.Equal("1C20", Word(Form, 40005))
            End Sub)
    End Sub

    <Fact>
    Public Sub RefreshDataShowsNewValuesAndAppliesTheMode()
        WithProgram(
            Sub(Form)
                SetUnit("30001 240", "30010 0")
                Click(Form, "RefreshData")
                Assert.Equal("00F0", Word(Form, 30001))
                ' 30010 holds the mode, and mode 0 shows only these five input boxes.
                Assert.Equal("40003 40006 40007 40008 40036", ShownInputs(Form))
                RemoveUnit()
                Click(Form, "RefreshData")
                Assert.Equal("00F0", Word(Form, 30001))
                Assert.Equal("1C20", Word(Form, 40005))
            End Sub)
    End Sub

    <Fact>
    Public Sub TimerRereadsTheInputRegistersUnlessAFieldIsBeingEdited()
        WithProgram(
            Sub(Form)
                ' An input box in focus counts as being edited, so during these 8 seconds 30001
                ' stays at 00E6 from the start rather than 240.
                Enter(Form, 40009)
                SetUnit("30001 240", "30010 0")
                Pump(8)
                Assert.Equal("00E6", Word(Form, 30001))
                ' After the refresh no field counts as edited, so the timer shows 250 as 00FA and
                ' applies mode 5's input boxes.
                Click(Form, "RefreshData")
                SetUnit("30001 250", "30010 5")
                Pump(8)
                Assert.Equal("00FA", Word(Form, 30001))
                Assert.Equal("40003 40004 40006 40007 40008 40036 40037 40038 40201 40202 40203", ShownInputs(Form))
            End Sub)
    End Sub

    <Fact>
    Public Sub UserGuideShowsTheGuide()
        WithProgram(Sub(Form) Assert.StartsWith("1) Place the InClimate", Click(Form, "UserGuide").Single()))
    End Sub

    <Fact>
    Public Sub EnteringAFieldShowsItsSetButtonAlone()
        WithProgram(
            Sub(Form)
                ' Entering an input box shows its own Set button alone; 40036 also warns on entry,
                ' while 40009 shows no message.
                Assert.Empty(Enter(Form, 40009))
                Assert.Equal("Button9", ShownSetButtons(Form))
                Assert.StartsWith("Do only program reg 40036", Enter(Form, 40036).Single())
                Assert.Equal("Button36", ShownSetButtons(Form))
            End Sub)
    End Sub

    <Fact>
    Public Sub SetButtonWritesA400xxRegister()
        WithProgram(
            Sub(Form)
                ' The display holds the register, four spaces, the hex word, then the decimal
                ' right-aligned in six places: 1234 = 04D2. After the set, the input box is empty
                ' and no Set button shows.
                Assert.Empty(SetRegister(Form, 40009, "1234"))
                Assert.Equal("40009    04D2  1234", Left(Box(Form, "Reg_40009").Text, 19))
                Assert.Equal("", Box(Form, "Reg_40009N").Text)
                Assert.Equal("", ShownSetButtons(Form))
                ' A negative value is written as a 16-bit two's complement, 65536 - 100 = 65436 =
                ' FF9C, and it replaces the unit's starting 5.
                SetRegister(Form, 40023, "-100")
                Assert.Equal("FF9C", Word(Form, 40023))
            End Sub, "40023 5")
    End Sub

    <Fact>
    Public Sub SetButtonsChangeTheLinksSettings()
        WithProgram(
            Sub(Form)
                ' Setting 40006 also changes the Baud field that the form's telegrams use, and
                ' setting 40008 changes its Parity field.
                SetRegister(Form, 40006, "192")
                Assert.Equal("00C0", Word(Form, 40006))
                Assert.Equal("192", Field(Form, "Baud"))
                SetRegister(Form, 40007, "9")
                Assert.Equal("0009", Word(Form, 40007))
                ' The refresh still reads 30001 after the unit's address became 9.
                Click(Form, "RefreshData")
                Assert.Equal("00E6", Word(Form, 30001))
                SetRegister(Form, 40008, "2")
                Assert.Equal("0002", Word(Form, 40008))
                Assert.Equal(2, Field(Form, "Parity"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SetButtonWritesA402xxRegister()
        WithProgram(
            Sub(Form)
                SetRegister(Form, 40207, "150")
                Assert.Equal("40207    0096   150", Left(Box(Form, "Reg_40207").Text, 19))
            End Sub)
    End Sub

    <Theory>
    <InlineData(0, "40003 40006 40007 40008 40036")>
    <InlineData(1, "40003 40006 40007 40008 40036")>
    <InlineData(2, "40003 40006 40007 40008 40009 40010 40011 40012 40013 40014 40015 40016 40017 40025 40026 40027 40032 40033 40034 40035 40036")>
    <InlineData(3, "40003 40006 40007 40008 40009 40010 40011 40012 40013 40014 40015 40016 40017 40025 40026 40027 40032 40033 40034 40035 40036")>
    <InlineData(4, Mode4Inputs)>
    <InlineData(5, "40003 40004 40006 40007 40008 40036 40037 40038 40201 40202 40203")>
    Public Sub ModeShowsItsInputBoxes(Mode As Integer, Shown As String)
        ' Each case starts the unit with 30010 set to the mode; modes 0 and 1 show the same boxes,
        ' and so do 2 and 3.
        WithProgram(Sub(Form) Assert.Equal(Shown, ShownInputs(Form)), "30010 " & Mode)
    End Sub

    <Fact>
    Public Sub FirmwareDecidesWhichRegistersAreRead()
        ' These registers are read only by firmware 7200; with 40005 at 7100, their displays end
        ' with this note.
        Dim Firmware7200 As String() = {"30012", "40003", "40004", "40037", "40038"}
        WithProgram(
            Sub(Form)
                For Each Register In Firmware7200
                    Assert.EndsWith("Used by firmware version 7200", Box(Form, "Reg_" & Register).Text)
                Next
                Assert.Equal("0000", Word(Form, 30009))
                Assert.Equal("0000", Word(Form, 40203))
                ' This brings back the default unit, whose 40005 reads 7200. After the refresh
                ' these registers show a hex word, and 30009 and 40203 carry the notes instead.
                SetUnit()
                Click(Form, "RefreshData")
                For Each Register In Firmware7200
                    Assert.Matches("^\d{5}    [0-9A-F]{4} ", Box(Form, "Reg_" & Register).Text)
                Next
                Assert.EndsWith("Not used by firmware version 7200", Box(Form, "Reg_30009").Text)
                Assert.EndsWith("Used by firmware version < 7200", Box(Form, "Reg_40203").Text)
            End Sub, "40005 7100")
    End Sub

    <Fact>
    Public Sub RangeChecksRefuseAndSendNothing()
        WithProgram(
            Sub(Form)
                ' Each out-of-range value is refused with a message listing its choices.
                Assert.Equal({"Possible choices: 0 - 100"}, SetRegister(Form, 40011, "101"))
                Assert.Equal({"Possible choices: 0 - 15 and 100 - 115"}, SetRegister(Form, 40003, "50"))
                Assert.Equal({"Possible choices: 1152 - 576 - 384 - 192 - 96 hbaud"}, SetRegister(Form, 40006, "100"))
                Assert.Equal({"Possible choices: 0 - 1 - 2"}, SetRegister(Form, 40008, "3"))
                Assert.Equal({"Possible choices: 0 - 1"}, SetRegister(Form, 40209, "01"))
                ' Rereading shows each register still at its starting word, 96 hbaud as 0060 among
                ' them, so no refused value was sent.
                Click(Form, "RefreshData")
                Assert.Equal({"0032", "0001", "0060", "0000", "0000"}, {40011, 40003, 40006, 40008, 40209}.Select(Function(r) Word(Form, r)))
            End Sub)
    End Sub

    <Fact>
    Public Sub RegistersThatDependOnOthers()
        Const Only1 = "Value not saved when Register 40018 is set to 1"
        WithProgram(
            Sub(Form)
                ' 40204 and 40205 are refused while 40018 is not 1, but 40026 and 40035 are
                ' written with a warning, -20 as FFEC.
                Assert.Equal({"Value will only be saved if Register 40018 is set to 1"}, SetRegister(Form, 40204, "150"))
                Assert.Equal({"Value will only be saved if Register 40018 is set to 1 or 2"}, SetRegister(Form, 40205, "700"))
                Assert.Equal({"Value will be accepted but only used if Register 40025 is set to 1"}, SetRegister(Form, 40026, "150"))
                Assert.Equal("0096", Word(Form, 40026))
                Assert.Equal({"Value will be accepted but only used if Register 40034 is set to 1"}, SetRegister(Form, 40035, "-20"))
                Assert.Equal("FFEC", Word(Form, 40035))
                ' Once 40018 is 1, 40019 and 40020 are refused instead, and 40204 goes through
                ' without a message.
                SetRegister(Form, 40018, "1")
                Assert.Equal({Only1}, SetRegister(Form, 40019, "200"))
                Assert.Equal({Only1}, SetRegister(Form, 40020, "5"))
                Assert.Empty(SetRegister(Form, 40204, "150"))
                Assert.Equal("0096", Word(Form, 40204))
                Click(Form, "RefreshData")
                ' These registers still hold the unit's own words, so none of the refused values
                ' reached it.
                Assert.Equal({"0096", "000A", "0320"}, {40019, 40020, 40205}.Select(Function(r) Word(Form, r)))
            End Sub)
    End Sub
End Class
