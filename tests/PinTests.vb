''' <summary>
''' Switches the pin rows on and off and checks the command each writes. It also checks which of
''' their buttons become enabled, including cmdPeriod_Run, which stays usable while any row is on.
''' Last, it clicks each mode and level button in turn and checks the text it shows after every
''' click.
''' </summary>
Public Class PinTests

    ''' <summary>Each analog row's button and the output pin it drives.</summary>
    ReadOnly Rows As String(,) = {{"A0", "C2"}, {"A1", "C7"}, {"A2", "B0"}, {"A3", "B1"}, {"A5", "C6"}, {"B2", "C1"}}

    <Fact>
    Public Sub AnalogRowsSwitchTheirOutputPin()
        Using c As New Connected
            For row As Integer = 0 To Rows.GetUpperBound(0)
                Dim pin As String = Rows(row, 1)
                c.Click("cmd" & Rows(row, 0))
                ' Switching a row on writes its output pin with "o", so row A0 writes (RC2o).
                Assert.Equal("(R" & pin & "o)", c.Link.Read())
                Assert.True(c.Find(Of Button)("cmd" & pin & "_larger").Enabled)
                Assert.True(c.Find(Of Button)("cmd" & pin & "_smaller").Enabled)
                Assert.True(c.Find(Of Button)("cmdPeriod_Run").Enabled)

                c.Click("cmd" & Rows(row, 0))
                ' Switching the row off writes the same pin with "i", and the pin's status box
                ' shows Off.
                Assert.Equal("(R" & pin & "i)", c.Link.Read())
                Assert.Equal("Off", c.Find(Of TextBox)("txt" & pin & "_StatusNow").Text)
                Assert.False(c.Find(Of Button)("cmd" & pin & "_larger").Enabled)
                Assert.False(c.Find(Of Button)("cmd" & pin & "_smaller").Enabled)
                ' Run is disabled here because the row just switched off was the only row on.
                Assert.False(c.Find(Of Button)("cmdPeriod_Run").Enabled)
            Next

            ' Run stays enabled while another row is still on.
            c.Click("cmdA0")
            ' C0 stays on after A0 goes off, so Run must stay enabled.
            c.Click("cmdC0")
            c.Click("cmdA0")
            Assert.True(c.Find(Of Button)("cmdPeriod_Run").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LedRowSwitchedOffSwitchesTheLedOff()
        Using c As New Connected
            c.Click("cmdC0")
            ' The LED row writes nothing when switched on; its level button is what becomes
            ' enabled.
            Assert.Equal("", c.Link.Read())
            Assert.True(c.Find(Of Button)("txtC0_trigger").Enabled)
            Assert.True(c.Find(Of Button)("cmdPeriod_Run").Enabled)

            c.Click("cmdC0")
            ' Switching it off writes RB40, pin 4 of port B at level 0, and the LED box reads Off.
            Assert.Equal("(RB40)", c.Link.Read())
            Assert.Equal("Off", c.Find(Of TextBox)("txtGreenLED").Text)
            Assert.False(c.Find(Of Button)("txtC0_trigger").Enabled)
            Assert.False(c.Find(Of Button)("cmdPeriod_Run").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ModeButtonsCycleOffLowHigh()
        Using c As New Connected
            For row As Integer = 0 To Rows.GetUpperBound(0)
                ' The row must be on first, because its mode buttons are disabled while it is off.
                c.Click("cmd" & Rows(row, 0))
                For Each side As String In {"_larger", "_smaller"}
                    Dim mode As Button = c.Find(Of Button)("cmd" & Rows(row, 1) & side)
                    ' The third click brings each button back to Off, so every side starts from
                    ' the same text.
                    For Each expected As String In {"Low", "High", "Off"}
                        mode.PerformClick()
                        Assert.Equal(expected, mode.Text)
                    Next
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LedLevelTogglesLowHigh()
        Using c As New Connected
            c.Click("cmdC0")
            Dim level As Button = c.Find(Of Button)("txtC0_trigger")
            ' Each click flips the level, so two clicks show High and then Low.
            For Each expected As String In {"High", "Low"}
                level.PerformClick()
                Assert.Equal(expected, level.Text)
            Next
        End Using
    End Sub

End Class
