''' <summary>
''' Checks that cboPort follows SerialPort.GetPortNames: it is filled in that order when the form
''' opens, sorted with its first port selected after a timer tick, and rebuilt when a port goes
''' away.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub PortListFollowsThePortsMonoFinds()
        ' socat makes /dev/ttyUSB97 as a link, and GetPortNames then lists it.
        Using added As New BoardLink("/dev/ttyUSB97"), form As New adcStream.Form1
            form.Show()
            Dim ports As ComboBox = CType(form.Controls.Find("cboPort", True)(0), ComboBox)
            Dim found() As String = SerialPort.GetPortNames()
            Assert.Contains("/dev/ttyUSB97", found)
            Assert.Equal(found, ports.Items.Cast(Of String)())

            BoardLink.Pump(700)
            ' The list after a tick is sorted in ordinal order, so the test sorts the same way.
            Array.Sort(found, StringComparer.Ordinal)
            Assert.Equal(0, ports.SelectedIndex)
            Assert.Equal(found(0), ports.Text)

            ' One port fewer: the list is rebuilt at the next tick.
            added.Dispose()
            BoardLink.Pump(700)
            Assert.Equal(SerialPort.GetPortNames().OrderBy(Function(p) p, StringComparer.Ordinal), ports.Items.Cast(Of String)())
        End Using
    End Sub

End Class
