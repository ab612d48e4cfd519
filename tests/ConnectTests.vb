Public Class ConnectTests

    Const ConnectCommands As String = "(ZMDr)(ZFWr)(PPAw:aaaaxaxx)(PPBw:iiaxxxxx)(PPCw:iiixxxii)"

    <Fact>
    Public Sub ConnectAndDisconnectWriteTheirCommands()
        Using c As New Connected
            Assert.Equal(ConnectCommands, c.ConnectWrote)
            Assert.True(c.Find(Of GroupBox)("gbPin").Enabled)
            Assert.True(c.Find(Of GroupBox)("gbPeriod").Enabled)
            Assert.False(c.Find(Of ComboBox)("cboPort").Enabled)

            c.Click("cmdConnect")
            Assert.Equal("(RB40)(TT0d)(PPAw:iiiixixx)(PPBw:iiixxxxx)(PPCw:iiixxxii)", c.Link.Read())
            Assert.Equal("Connect", c.Find(Of Button)("cmdConnect").Text)
            Assert.False(c.Find(Of GroupBox)("gbPin").Enabled)
            Assert.False(c.Find(Of GroupBox)("gbPeriod").Enabled)

            ' The port was closed: Connect opens it again.
            c.Click("cmdConnect")
            Assert.Equal(ConnectCommands, c.Link.Read())
        End Using
    End Sub

End Class
