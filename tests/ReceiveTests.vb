Public Class ReceiveTests

    <Fact>
    Public Sub RepliesShowTheModelAndVersion()
        Using c As New Connected
            c.Link.Send("<ZMDr:TEST1>")
            c.Link.Read()
            Assert.Equal("TEST1", c.Find(Of Label)("lblModel").Text)

            c.Link.Send("<ZFWr:TEST123>")
            c.Link.Read()
            Assert.Equal("v2.3", c.Find(Of Label)("lblVersion").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnalogReadingsDriveTheirOutputPinsByMode()
        Using c As New Connected
            c.Click("cmdA0")
            c.Find(Of TextBox)("txtA0_trigger").Text = "2.000"
            c.Click("cmdC2_larger")
            c.Click("cmdC2_larger")
            c.Click("cmdC2_smaller")
            ' A5's trigger equals the reading sent to it, which counts as above.
            c.Click("cmdA5")
            c.Find(Of TextBox)("txtA5_trigger").Text = "2.502"
            c.Click("cmdC6_larger")
            c.Click("cmdC6_larger")
            c.Click("cmdPeriod_Run")
            c.Link.Read()

            c.Link.Send("<TT0r:a0200:e0200>")
            Assert.Equal("(RC21)(RC61)", c.Link.Read())
            Assert.Equal("2.502", c.Find(Of TextBox)("txtA0_input").Text)
            Assert.Equal(">=", c.Find(Of TextBox)("txtA0_status").Text)
            Assert.Equal(">=", c.Find(Of TextBox)("txtA5_status").Text)

            ' The pin is driven once only while the level stays.
            c.Link.Send("<TT0r:a0200:e0200>")
            Assert.Equal("", c.Link.Read())

            ' A frame begun after a whole one waits for its end, and is not read with the old bytes.
            c.Link.Send("<TT0r:a0200:e0200><TT0r:a01")
            Assert.Equal("", c.Link.Read())
            c.Link.Send("FF:e0200>")
            Assert.Equal("", c.Link.Read())
            Assert.Equal("2.498", c.Find(Of TextBox)("txtA0_input").Text)

            ' A frame longer than 100 characters: the records that fit are read. (Under Mono an
            ' exception in a BeginInvoke call is lost, so the frame is handed on directly.)
            c.Form.dataUpdate("<TT0r" & String.Concat(Enumerable.Repeat(":a0100", 17)) & ">")
            Assert.Equal("(RC20)", c.Link.Read())
            c.Link.Send("<TT0r:a0200:e0200>")
            Assert.Equal("(RC21)", c.Link.Read())

            c.Link.Send("<TT0r:a0100:e0200>")
            Assert.Equal("(RC20)", c.Link.Read())
            Assert.Equal("1.251", c.Find(Of TextBox)("txtA0_input").Text)
            Assert.Equal("<", c.Find(Of TextBox)("txtA0_status").Text)

            c.Click("cmdPeriod_Run")
            c.Link.Read()
            c.Link.Send("<TT0r:a0200:e0200>")
            Assert.Equal("", c.Link.Read())
            Assert.Equal("1.251", c.Find(Of TextBox)("txtA0_input").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DigitalReadingsShowThePinsAndSwitchTheLed()
        Using c As New Connected
            c.Click("cmdC0")
            c.Click("txtC0_trigger")
            c.Click("cmdPeriod_Run")
            c.Link.Read()

            ' B: B1 high. C: C0, C2, C6 and C7 high.
            c.Link.Send("<TT0r:A0000:B0002:C00C5>")
            Assert.Equal("(RB41)", c.Link.Read())
            Assert.Equal("On", c.Find(Of TextBox)("txtGreenLED").Text)
            Assert.Equal("High", c.Find(Of TextBox)("txtC0_input").Text)
            Dim expected As New Dictionary(Of String, String) From {
                {"B0", "Low"}, {"B1", "High"}, {"C1", "Low"}, {"C2", "High"}, {"C6", "High"}, {"C7", "High"}}
            For Each pin As KeyValuePair(Of String, String) In expected
                Assert.Equal(pin.Value, c.Find(Of TextBox)("txt" & pin.Key & "_StatusNow").Text)
            Next

            c.Link.Send("<TT0r:A0000:B0002:C00C5>")
            Assert.Equal("", c.Link.Read())

            c.Link.Send("<TT0r:A0000:B0002:C00C4>")
            Assert.Equal("(RB40)", c.Link.Read())
            Assert.Equal("Off", c.Find(Of TextBox)("txtGreenLED").Text)
            Assert.Equal("Low", c.Find(Of TextBox)("txtC0_input").Text)
        End Using
    End Sub

End Class
