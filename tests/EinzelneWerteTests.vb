''' <summary>
''' Drives the Einzelne Werte part of the shown main form and checks it against values read or
''' written directly through PLC64. Choose fills in area, width, hex flag, address and value;
''' ReadShown and WriteShown then press the read or write button under Gui.ErrorBoxes and assert
''' that no error box came up, while Plc reads the stored value straight back. Choose never touches
''' the DB number or bit number boxes, so a test sets them first and they stay in effect for later
''' calls on the same form.
''' </summary>
Public Class EinzelneWerteTests
    ''' <summary>Chooses area, width, Nummer and Hex in Einzelne Werte and puts value into the value box.</summary>
    Private Shared Sub Choose(form As SPSimPC_Bsp.SPSimPC_Bsp, area As RadioButton, width As RadioButton, nummer As Integer, value As String, hex As Boolean)
        ' The area is clicked before the width because the area choice enables or disables width
        ' buttons and the hex box, as AreaAndWidthEnableTheBoxesThatApply checks.
        area.PerformClick()
        width.PerformClick()
        form.CheckHex.Checked = hex
        form.AdresseSing.Text = nummer.ToString()
        form.ValueSing.Text = value
    End Sub

    ''' <summary>
    ''' An empty value is passed so that whatever ValueSing shows afterwards comes from the read
    ''' button, not from an earlier call.
    ''' </summary>
    Private Shared Function ReadShown(form As SPSimPC_Bsp.SPSimPC_Bsp, area As RadioButton, width As RadioButton, nummer As Integer, Optional hex As Boolean = False) As String
        Choose(form, area, width, nummer, "", hex)
        Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.ReadSing.PerformClick))
        Return form.ValueSing.Text
    End Function

    Private Shared Sub WriteShown(form As SPSimPC_Bsp.SPSimPC_Bsp, area As RadioButton, width As RadioButton, nummer As Integer, value As String, Optional hex As Boolean = False)
        Choose(form, area, width, nummer, value, hex)
        Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.WriteSing.PerformClick))
    End Sub

    Private Shared Function Plc(typ As Integer, nr As Integer, dbNr As Integer, size As Integer) As Integer
        Dim value As Integer
        ' A zero return counts as failure here, so the test fails instead of returning an unset
        ' value.
        Assert.NotEqual(0, PLC64.ReadVal(typ, nr, dbNr, size, value))
        Return value
    End Function

    <Fact>
    Public Sub LesenShowsByteWordInHexDoubleWordFloatAndBit()
        PLC64.WriteVal(77, 20, 0, 8, 200)
        PLC64.WriteVal(65, 22, 0, 16, &HBEEF)
        PLC64.WriteVal(69, 30, 0, 32, -123456)
        ' The float goes in as its raw 32-bit pattern, so the form has to reinterpret that integer
        ' as a float rather than convert it.
        PLC64.WriteVal(66, 4, 3, 32, BitConverter.ToInt32(BitConverter.GetBytes(18.5F), 0))
        PLC64.WriteVal(77, 40, 0, 8, &H20)
        Using form = Gui.Shown()
            Assert.Equal("200", ReadShown(form, form.TypSingM, form.Byteweise, 20))
            Assert.Equal("BEEF", ReadShown(form, form.TypSingA, form.Wortweise, 22, hex:=True))
            Assert.Equal("-123456", ReadShown(form, form.TypSingE, form.Doppelwort, 30))
            form.DBNrSing.Text = "3"
            Assert.Equal(18.5F.ToString(), ReadShown(form, form.TypSingB, form.Gleitpunkt, 4))
            form.Bitnummer.Text = "5"
            ' Byte 40 holds &H20, which has only bit 5 set, so bit 5 reads "1" and bit 4 reads
            ' "0".
            Assert.Equal("1", ReadShown(form, form.TypSingM, form.Bitweise, 40))
            form.Bitnummer.Text = "4"
            Assert.Equal("0", ReadShown(form, form.TypSingM, form.Bitweise, 40))
        End Using
    End Sub

    <Fact>
    Public Sub SchreibenStoresByteWordInHexDoubleWordFloatAndBit()
        Using form = Gui.Shown()
            WriteShown(form, form.TypSingM, form.Byteweise, 50, "300")
            ' 300 does not fit in a byte; the assertion expects its low eight bits, 300 - 256 =
            ' 44.
            Assert.Equal(44, Plc(77, 50, 0, 8))
            WriteShown(form, form.TypSingA, form.Wortweise, 52, "CAFE", hex:=True)
            Assert.Equal(&HCAFE, Plc(65, 52, 0, 16))
            WriteShown(form, form.TypSingE, form.Doppelwort, 60, "-7654321")
            Assert.Equal(-7654321, Plc(69, 60, 0, 32))
            form.DBNrSing.Text = "9"
            WriteShown(form, form.TypSingB, form.Gleitpunkt, 12, 18.5F.ToString())
            ' The stored integer is turned back into its IEEE bytes so it can be compared as a
            ' float.
            Assert.Equal(18.5F, BitConverter.ToSingle(BitConverter.GetBytes(Plc(66, 12, 9, 32)), 0))
            form.Bitnummer.Text = "3"
            WriteShown(form, form.TypSingM, form.Bitweise, 70, "1")
            Assert.Equal(&H8, Plc(77, 70, 0, 8))
        End Using
    End Sub

    <Fact>
    Public Sub TimerTakesMillisecondsAndCounterKeepsTheBitsAboveItsCount()
        ' Presets the counter word's high bits to &HF800 so the test can see that a write leaves
        ' them alone.
        PLC64.WriteVal(90, 6, 0, 16, &HF800)
        Using form = Gui.Shown()
            WriteShown(form, form.TypSingT, form.Byteweise, 5, "100000")
            ' The stored word for 100000 ms is pinned at &H2064, and reading it back shows the
            ' milliseconds with a leading space and an " ms" suffix.
            Assert.Equal(&H2064, Plc(84, 5, 0, 8))
            Assert.Equal(" 100000 ms", ReadShown(form, form.TypSingT, form.Byteweise, 5))

            WriteShown(form, form.TypSingZ, form.Byteweise, 6, "1500")
            ' 1500 is &H5DC; only its low ten bits, &H1DC = 476, are stored, and the preset &HF800
            ' survives, so the read shows 476.
            Assert.Equal(&HF800 Or 476, Plc(90, 6, 0, 8))
            Assert.Equal(" 476 dez", ReadShown(form, form.TypSingZ, form.Byteweise, 6))
        End Using
    End Sub

    <Fact>
    Public Sub AreaAndWidthEnableTheBoxesThatApply()
        Using form = Gui.Shown()
            form.TypSingB.PerformClick()
            Assert.True(form.DBNrSing.Enabled)
            form.TypSingT.PerformClick()
            Assert.False(form.DBNrSing.Enabled)
            Assert.False(form.Byteweise.Enabled)
            Assert.False(form.Gleitpunkt.Enabled)
            Assert.False(form.CheckHex.Enabled)
            form.TypSingE.PerformClick()
            Assert.False(form.DBNrSing.Enabled)
            Assert.True(form.Byteweise.Enabled)
            Assert.True(form.CheckHex.Enabled)
            Assert.False(form.Bitnummer.Enabled)

            form.Bitweise.PerformClick()
            Assert.True(form.Bitnummer.Enabled)
            Assert.False(form.CheckHex.Enabled)
            form.TypSingZ.PerformClick()
            Assert.False(form.Bitnummer.Enabled)
            form.TypSingA.PerformClick()
            Assert.True(form.Bitnummer.Enabled)
            form.Wortweise.PerformClick()
            Assert.False(form.Bitnummer.Enabled)
            Assert.True(form.CheckHex.Enabled)

            form.MultiB.PerformClick()
            Assert.True(form.DBNrMulti.Enabled)
            form.MultiE.PerformClick()
            Assert.False(form.DBNrMulti.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SenselessCombinationBringsUpTheErrorBox()
        Using form = Gui.Shown()
            form.TypSingB.PerformClick()
            form.DBNrSing.Text = "0"
            ' With the area that enables the DB box, DB number 0 yields exactly one error box.
            Assert.Equal(1, Gui.ErrorBoxes(AddressOf form.ReadSing.PerformClick))
            form.TypSingM.PerformClick()
            form.Bitweise.PerformClick()
            ' A bit number of 9 is refused for a byte-wide Merker write with one error box.
            form.Bitnummer.Text = "9"
            form.ValueSing.Text = "1"
            Assert.Equal(1, Gui.ErrorBoxes(AddressOf form.WriteSing.PerformClick))

            ' After the boxes close, the form is still enabled and reads normally.
            Assert.True(form.Enabled)
            PLC64.WriteVal(77, 80, 0, 8, 77)
            Assert.Equal("77", ReadShown(form, form.TypSingM, form.Byteweise, 80))
        End Using
    End Sub
End Class
