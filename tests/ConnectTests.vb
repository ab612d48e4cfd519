''' <summary>
''' Connects Form1 through Connected, then checks three later Connect clicks: the first disconnects,
''' the second reconnects, and the third, aimed at a missing port, fails. After each click it
''' compares the bytes the board side reads and which group boxes and buttons are enabled.
''' </summary>
Public Class ConnectTests

    ''' <summary>
    ''' Pin modes use one letter per pin, pin 0 first: "a" is analog and "i" is digital input.
    ''' </summary>
    Const ConnectCommands As String = "(ZMDr)(ZFWr)(PPAw:aaaaxaxx)(PPBw:iiaxxxxx)(PPCw:iiixxxii)"

    <Fact>
    Public Sub ConnectAndDisconnectWriteTheirCommands()
        Using c As New Connected
            Assert.Equal(ConnectCommands, c.ConnectWrote)
            Assert.True(c.Find(Of GroupBox)("gbPin").Enabled)
            Assert.True(c.Find(Of GroupBox)("gbPeriod").Enabled)
            Assert.False(c.Find(Of ComboBox)("cboPort").Enabled)

            c.Click("cmdConnect")
            ' Disconnect writes RB40 (the LED row's off command), then TT0d to stop task 0, then
            ' the pin modes with every "a" changed to "i", so port A's aaaaxaxx becomes iiiixixx.
            Assert.Equal("(RB40)(TT0d)(PPAw:iiiixixx)(PPBw:iiixxxxx)(PPCw:iiixxxii)", c.Link.Read())
            Assert.Equal("Connect", c.Find(Of Button)("cmdConnect").Text)
            Assert.False(c.Find(Of GroupBox)("gbPin").Enabled)
            Assert.False(c.Find(Of GroupBox)("gbPeriod").Enabled)

            ' The port was closed: Connect opens it again.
            c.Click("cmdConnect")
            ' This works because BoardLink's link on the form's side outlives the close of the
            ' port.
            Assert.Equal(ConnectCommands, c.Link.Read())

            ' A port that is not there: Connect says why in a message and stays disconnected.
            c.Click("cmdConnect")
            ' Disconnects first and throws away its bytes, so the bad path is tried from the
            ' disconnected state.
            c.Link.Read()
            c.Find(Of ComboBox)("cboPort").Text = c.Link.AppPath & "-gone"
            Dim message As String = Nothing
            ' The tick runs while the failed click's message window is open, keeps that window's
            ' title and closes it, so PerformClick can return.
            Using closer As New Timer With {.Interval = 100, .Enabled = True}
                AddHandler closer.Tick, Sub()
                                            For Each shown As Form In Application.OpenForms
                                                If shown IsNot c.Form Then message = shown.Text : shown.Close() : Exit For
                                            Next
                                        End Sub
                c.Click("cmdConnect")
            End Using
            Assert.NotNull(message)
            Assert.Equal("Connect", c.Find(Of Button)("cmdConnect").Text)
            Assert.False(c.Find(Of GroupBox)("gbPin").Enabled)
        End Using
    End Sub

End Class
