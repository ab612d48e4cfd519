''' <summary>
''' A shown Form1 connected to a BoardLink through its own port box and Connect button, as a person
''' connects it. ConnectWrote holds what the Connect click wrote to the board.
''' </summary>
Public NotInheritable Class Connected
    Implements IDisposable

    Public ReadOnly Link As New BoardLink
    Public ReadOnly Form As New adcStream.Form1
    Public ReadOnly ConnectWrote As String

    Public Sub New()
        Form.Show()
        ' Timer2's first tick rebuilds the port list and selects its first port.
        BoardLink.Pump(700)
        Find(Of ComboBox)("cboPort").Text = Link.AppPath
        Click("cmdConnect")
        ConnectWrote = Link.Read()
    End Sub

    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Public Sub Click(ByVal name As String)
        Find(Of Button)(name).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Link.Dispose()
    End Sub
End Class
