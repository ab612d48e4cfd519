' Stand-in for the I/O board, a device these machines lack. It speaks the board's protocol as
' Form1 uses it on its standard input and output (run it under socat, which gives it a
' pseudo-terminal): it answers the model and version requests with its own, keeps each pin's
' direction and driven level, and while timed task 0 runs sends a sample frame every period. Its
' input levels come from a text file, re-read at every sample, with lines such as "A0 2.5" (volts
' on an analog pin) and "C0 1" (a digital input level); a pin not named reads 0.
Module Board

    Const Model As String = "STUB1"
    Const Version As String = "10"
    Const PortLetters As String = "ABC"

    ''' <summary>The pin that each analog sample letter reads.</summary>
    ReadOnly AnalogPins As New Dictionary(Of Char, String) From {
        {"a"c, "A0"}, {"b"c, "A1"}, {"c"c, "A2"}, {"d"c, "A3"}, {"e"c, "A5"}, {"i"c, "B2"}}

    ReadOnly IsOutput(2, 7) As Boolean
    ReadOnly DrivenLevel(2, 7) As Integer
    Dim analogLetters As String = ""
    Dim portsInFrame As Boolean
    Dim periodMs As Integer = 100
    Dim running As Boolean
    Dim nextSample As DateTime
    Dim inputsPath As String
    Dim output As Stream

    Sub Main(ByVal args() As String)
        inputsPath = If(args.Length > 0, args(0), "inputs.txt")
        output = Console.OpenStandardOutput()
        Dim commands As New BlockingCollection(Of String)
        Dim reader As New Thread(Sub() ReadCommands(commands)) With {.IsBackground = True}
        reader.Start()

        Dim command As String = Nothing
        Do Until commands.IsCompleted
            ' One command at a time, with a pause after it, so that no two replies arrive together.
            If commands.TryTake(command, 5) Then
                Answer(command)
                Thread.Sleep(30)
            End If
            If running AndAlso DateTime.Now >= nextSample Then
                nextSample = nextSample.AddMilliseconds(periodMs)
                Send(SampleFrame())
            End If
        Loop
    End Sub

    ''' <summary>Queues the text between each "(" and ")" on the input until it ends.</summary>
    Sub ReadCommands(ByVal commands As BlockingCollection(Of String))
        Dim input As Stream = Console.OpenStandardInput()
        Dim command As New StringBuilder
        Dim b As Integer = input.ReadByte()
        Do Until b = -1
            If b = AscW("(") Then
                command.Clear()
            ElseIf b = AscW(")") Then
                commands.Add(command.ToString())
            Else
                command.Append(ChrW(b))
            End If
            b = input.ReadByte()
        Loop
        commands.CompleteAdding()
    End Sub

    Sub Answer(ByVal command As String)
        If command = "ZMDr" Then
            Send("<ZMDr:" & Model & ">")
        ElseIf command = "ZFWr" Then
            Send("<ZFWr:" & Model & Version & ">")
        ElseIf command Like "PP[ABC]w:*" Then
            ' One letter per pin, pin 0 first: "a" analog and "i" digital are inputs, "x" stays.
            Dim port As Integer = PortLetters.IndexOf(command(2))
            For pin As Integer = 0 To Math.Min(7, command.Length - 6)
                If command(5 + pin) <> "x"c Then IsOutput(port, pin) = False
            Next
        ElseIf command Like "R[ABC][0-7][oi01]" Then
            Dim port As Integer = PortLetters.IndexOf(command(1))
            Dim pin As Integer = AscW(command(2)) - AscW("0")
            Select Case command(3)
                Case "o"c : IsOutput(port, pin) = True
                Case "i"c : IsOutput(port, pin) = False
                Case Else : DrivenLevel(port, pin) = AscW(command(3)) - AscW("0")
            End Select
        ElseIf command Like "ACMe:*" Then
            analogLetters = command.Substring(5)
        ElseIf command = "ACMd" Then
            analogLetters = ""
        ElseIf command = "PCMe" OrElse command = "PCMd" Then
            portsInFrame = command = "PCMe"
        ElseIf command Like "TT0t:*m" Then
            periodMs = Math.Max(1, CInt(Val(command.Substring(5))))
        ElseIf command = "TT0r" Then
            running = True
            nextSample = DateTime.Now.AddMilliseconds(periodMs)
        ElseIf command = "TT0d" Then
            running = False
        End If
    End Sub

    ''' <summary>"&lt;TT0r", a record per enabled analog channel, then the ports if enabled, "&gt;".</summary>
    Function SampleFrame() As String
        Dim inputs As Dictionary(Of String, Double) = ReadInputs()
        Dim frame As New StringBuilder("<TT0r")
        For Each letter As Char In analogLetters
            If AnalogPins.ContainsKey(letter) Then
                Dim counts As Integer = CInt(Math.Round(InputOf(inputs, AnalogPins(letter)) * 1023 / 5))
                frame.Append(":" & letter & Math.Max(0, Math.Min(1023, counts)).ToString("X4"))
            End If
        Next
        If portsInFrame Then
            For port As Integer = 0 To 2
                Dim value As Integer = 0
                For pin As Integer = 0 To 7
                    Dim level As Integer = If(IsOutput(port, pin), DrivenLevel(port, pin),
                        If(InputOf(inputs, PortLetters(port) & pin) <> 0, 1, 0))
                    value = value Or (level << pin)
                Next
                frame.Append(":" & PortLetters(port) & value.ToString("X4"))
            Next
        End If
        Return frame.Append(">").ToString()
    End Function

    ''' <summary>The inputs file's values by pin name; lines that are not "pin number" are skipped.</summary>
    Function ReadInputs() As Dictionary(Of String, Double)
        Dim inputs As New Dictionary(Of String, Double)
        If Not File.Exists(inputsPath) Then Return inputs
        For Each line As String In File.ReadAllLines(inputsPath)
            Dim parts() As String = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            Dim value As Double
            If parts.Length = 2 AndAlso Double.TryParse(parts(1), NumberStyles.Float, CultureInfo.InvariantCulture, value) Then
                inputs(parts(0).ToUpperInvariant()) = value
            End If
        Next
        Return inputs
    End Function

    Function InputOf(ByVal inputs As Dictionary(Of String, Double), ByVal pin As String) As Double
        Dim value As Double
        inputs.TryGetValue(pin, value)
        Return value
    End Function

    Sub Send(ByVal text As String)
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(text)
        output.Write(bytes, 0, bytes.Length)
        output.Flush()
    End Sub

End Module
