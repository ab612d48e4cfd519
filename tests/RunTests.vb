''' <summary>
''' Checks Run and Stop. It checks the commands Run writes for the rows that are on, the controls it
''' locks while running, the commands Stop writes to undo it, and that TT0r is sent again while
''' running.
''' </summary>
Public Class RunTests

    ''' <summary>
    ''' These are each row's switch and each analog trigger box, which must be locked during a run
    ''' and unlocked after Stop.
    ''' </summary>
    ReadOnly Locked As String() = {"cmdA0", "cmdA1", "cmdA2", "cmdA3", "cmdA5", "cmdB2", "cmdC0",
        "txtA0_trigger", "txtA1_trigger", "txtA2_trigger", "txtA3_trigger", "txtA5_trigger", "txtB2_trigger"}

    <Fact>
    Public Sub RunSamplesTheRowsOnAndStopEndsIt()
        Using c As New Connected
            c.Click("cmdA0")
            c.Click("cmdA5")
            c.Link.Read()

            c.Click("cmdPeriod_Run")
            ' Rows A0 and A5 give the analog letters "a" and "e"; the period box's 100 is written
            ' as TT0t:100m.
            Assert.Equal("(ACMe:ae)(PCMe)(TT0t:100m)(TT0r)", c.Link.Read())
            Assert.Equal("Stop", c.Find(Of Button)("cmdPeriod_Run").Text)
            Assert.All(Locked, Sub(name) Assert.False(c.Find(Of Control)(name).Enabled, name))
            Assert.False(c.Find(Of TextBox)("txtPeriod_mSec").Enabled)

            c.Click("cmdPeriod_Run")
            Assert.Equal("(ACMd)(PCMd)(TT0d)", c.Link.Read())
            Assert.Equal("Run", c.Find(Of Button)("cmdPeriod_Run").Text)
            Assert.All(Locked, Sub(name) Assert.True(c.Find(Of Control)(name).Enabled, name))
            Assert.True(c.Find(Of TextBox)("txtPeriod_mSec").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RunWithOnlyTheLedRowSendsNoAnalogCommand()
        Using c As New Connected
            c.Click("cmdC0")
            c.Find(Of TextBox)("txtPeriod_mSec").Text = "50"
            c.Click("cmdPeriod_Run")
            ' With no analog row there is no ACMe, and a 50 ms period is padded to three digits:
            ' 050.
            Assert.Equal("(PCMe)(TT0t:050m)(TT0r)", c.Link.Read())
        End Using
    End Sub

    <Fact>
    Public Sub RunningRepeatsTheRunCommandAboutEveryFiveSeconds()
        Using c As New Connected
            c.Click("cmdA0")
            c.Click("cmdPeriod_Run")
            c.Link.Read()
            ' Nothing else arrives in the first 4 seconds; the repeat comes in the next 5 seconds.
            Assert.Equal("", c.Link.Read(4000))
            ' Timer1 counts 500 ticks of 10 ms; under Mono a tick takes a little longer.
            Assert.Equal("(TT0r)", c.Link.Read(5000))
        End Using
    End Sub

End Class
