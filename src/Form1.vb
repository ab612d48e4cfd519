' Drives a serial-connected I/O board from a Windows form: the user picks a port, connects, and
' chooses which analog inputs to sample and which output level each should drive above or below a
' threshold. Commands go out as text in parentheses. Replies come back framed by '<' and '>', are
' read on the port's thread, and are handed to the UI thread through BeginInvoke into dataUpdate,
' which collects one frame in rxBuf and routes it by its four-letter code. Periodic frames are
' split by ProcessRxData into analog readings, which ProcessADC acts on at once, and digital bytes
' kept in sgDig, which Timer1 redraws every fifth tick through ProcessDigital. Button captions
' serve as the state every handler reads, and the *_set and LED_set flags remember the last level
' sent, so an output command goes out only when it changes.
Imports System.Math
Imports System.IO.Ports


Public Class Form1

    ''' <summary>
    ''' Holds the character codes of the current frame, with the '&lt;' at index 0 and the reply
    ''' code at indexes 1 to 4; dataUpdate fills only indexes 0 to 99, so index 100 stays 0.
    ''' </summary>
    Dim rxBuf(100) As Short
    ''' <summary>
    ''' Next free slot in rxBuf; each '&lt;' resets it to 0, and it never passes 100, after which
    ''' further characters are dropped.
    ''' </summary>
    Dim buf_cnt As Short
    ''' <summary>
    ''' Set to 1 when '&gt;' is seen in the current chunk. It is cleared once that frame has been
    ''' analysed, and when a '&lt;' starts another frame.
    ''' </summary>
    Dim rx_set As Short
    ''' <summary>
    ''' Code of the character dataUpdate is examining; it is a field but is only used inside that
    ''' loop.
    ''' </summary>
    Dim c As Short
    ''' <summary>
    ''' Number of port names seen on the last scan; it starts at 0, so Timer2's first tick with any
    ''' port present rebuilds the list that Form1_Load filled.
    ''' </summary>
    Dim ComPortCount As Integer
    ''' <summary>
    ''' Eight-character binary strings of the digital bytes for channels A, B and C at indexes 0 to
    ''' 2, most significant bit first, so character 7 is bit 0; index 3 is never written.
    ''' </summary>
    Dim sgDig(3) As String
    ''' <summary>
    ''' Last level, 0 or 1, that ProcessADC sent to each output pin; a command goes out only when
    ''' the wanted level differs, and turning a row off puts its flag back to 0.
    ''' </summary>
    Dim C2_set, C7_set, B0_set, B1_set, C6_set, C1_set As Short
    ''' <summary>
    ''' Set to 1 when ProcessDigital sends "(RB41)"; cleared when it sends "(RB40)" or when cmdC0 is
    ''' turned off.
    ''' </summary>
    Dim LED_set As Short
    ''' <summary>
    ''' Counts Timer1 ticks while running; at 500 the "(TT0r)" request is sent again and the count
    ''' restarts.
    ''' </summary>
    Dim timer1_TT0r As Integer
    ''' <summary>
    ''' Counts Timer1 ticks so the digital display is redrawn on every fifth tick rather than on
    ''' each one.
    ''' </summary>
    Dim timer1_ProcessDigital As Integer

    ''' <summary>
    ''' Fills the port list once at start, unsorted; Timer2 can later replace it with a sorted list.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Find COM ports
        Me.cboPort.Items.AddRange(SerialPort.GetPortNames())
    End Sub

    ''' <summary>
    ''' Timer1 is enabled only while connected. Apart from handing on received bytes under Mono, it
    ''' does work only while periodic sampling runs, which the "Stop" caption shows.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Mono never raises DataReceived, so the bytes waiting in the port are handed to its
        ' handler here, in the order they came.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Me.SerialPort1.BytesToRead > 0 Then
            SerialPort1_DataReceived(Me.SerialPort1, Nothing)
        End If

        ' The caption doubles as the running flag: cmdPeriod_Run_Click switches it to "Stop" when
        ' sampling starts and back to "Run" when it ends.
        If Me.cmdPeriod_Run.Text = "Stop" Then
            timer1_TT0r = timer1_TT0r + 1
            ' Every 500th tick while running sends "(TT0r)" again, the same request
            ' cmdPeriod_Run_Click makes when sampling starts.
            If timer1_TT0r >= 500 Then
                timer1_TT0r = 0
                Me.SerialPort1.Write("(TT0r)")
            End If

            timer1_ProcessDigital = timer1_ProcessDigital + 1
            If timer1_ProcessDigital >= 5 Then
                timer1_ProcessDigital = 0
                ' Channel 0 reaches ProcessDigital too but has no branch there; only channels 1
                ' and 2 change the display.
                For dig_channel As Short = 0 To 2
                    ProcessDigital(dig_channel)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rescans only while disconnected; cmdConnect_Click turns this timer on at disconnect and off
    ''' at connect, so the list cannot change under an open port.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Find new COM ports
        If (Me.cmdConnect.Text = "Connect") Then
            ' Only a change in the number of ports triggers a rebuild, so a different set of names
            ' with the same count leaves the list as it was.
            If (ComPortCount <> SerialPort.GetPortNames.Length) Then
                ComPortCount = SerialPort.GetPortNames.Length
                'Clear ComboBox
                Me.cboPort.Items.Clear()
                'Serial
                Me.cboPort.Items.AddRange(SerialPort.GetPortNames())
                ' Setting Sorted after AddRange sorts the items already added, so index 0 below is
                ' the first name in sorted order.
                cboPort.Sorted = True
                ' The guard is needed because setting SelectedIndex to 0 on an empty list throws.
                If ComPortCount <> 0 Then
                    cboPort.SelectedIndex = 0
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Toggles the connection, deciding by IsOpen rather than by the caption; each side also sets
    ''' up the board's pins and swaps which of the two timers runs.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click

        If Me.SerialPort1.IsOpen Then

            ' These writes must come before Close, because writing to a closed port throws; they
            ' include the same "(RB40)" used elsewhere to switch the LED off, and "(TT0d)" to stop
            ' the periodic task.
            Me.SerialPort1.Write("(RB40)")
            Me.SerialPort1.Write("(TT0d)")
            SerialPort1.Write("(PPAw:iiiixixx)")
            SerialPort1.Write("(PPBw:iiixxxxx)")
            SerialPort1.Write("(PPCw:iiixxxii)")
            Me.SerialPort1.Close()

            Me.cboPort.Enabled = True
            Me.gbPin.Enabled = False
            Me.gbPeriod.Enabled = False
            ' Turning Timer1 off stops both the Mono polling and the periodic work; turning Timer2
            ' on resumes port scanning.
            Me.Timer1.Enabled = False
            Me.Timer2.Enabled = True


            Me.cmdConnect.Text = "Connect"
        Else

            ' PortName can only be set while the port is closed, so it has to come before Open. An
            ' empty or unknown name makes Open throw: the message is shown and nothing changes.
            Try
                Me.SerialPort1.PortName = Me.cboPort.Text
                Me.SerialPort1.ReadTimeout = 500
                Me.SerialPort1.Open()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try


            ' Reached only after Open succeeds, so the form never shows as connected for a port
            ' that failed to open.
            Me.cboPort.Enabled = False
            Me.gbPin.Enabled = True
            Me.gbPeriod.Enabled = True
            Me.Timer1.Enabled = True
            Me.Timer2.Enabled = False


            Me.cmdConnect.Text = "Disconnect"

            ' The replies to these two queries come back as ZMDr and ZFWr frames, which dataUpdate
            ' writes into lblModel and lblVersion.
            Me.SerialPort1.Write("(ZMDr)")
            Me.SerialPort1.Write("(ZFWr)")
            SerialPort1.Write("(PPAw:aaaaxaxx)")
            SerialPort1.Write("(PPBw:iiaxxxxx)")
            SerialPort1.Write("(PPCw:iiixxxii)")

        End If
    End Sub

    ''' <summary>
    ''' SerialPort raises this on a worker thread, so no control is touched here; the text is queued
    ''' to the UI thread instead. When Timer1 calls it under Mono, e is Nothing, and e is not used.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        ' Data Received From COM port
        Dim args(0) As Object

        ' ReadExisting returns everything buffered, so one call may carry part of a frame, a whole
        ' frame or several frames.
        args(0) = SerialPort1.ReadExisting
        ' BeginInvoke returns without waiting, and the queued calls run dataUpdate on the UI
        ' thread in the order they were queued, which keeps frame assembly in sequence; args
        ' passes the string as the delegate's single parameter.
        BeginInvoke(New StringSubPointer(AddressOf dataUpdate), args)

    End Sub

    ''' <summary>
    ''' Appends one chunk of received text to rxBuf. If that chunk held a '&gt;', it then routes the
    ''' buffered frame by the letters at indexes 1 to 4. It is reached only through BeginInvoke, so
    ''' it always runs on the UI thread alongside Timer1.
    ''' </summary>
    Public Sub dataUpdate(ByVal Buffer As String)

        Dim i As Short

        ' Mid is 1-based, so i runs from 1 to the length; an empty chunk skips the loop and, with
        ' rx_set still 0, the analysis below as well.
        For i = 1 To Len(Buffer)


            c = Asc(Mid(Buffer, i, 1))

            ' Drops NUL and codes 126 and above; other control characters pass and are stored like
            ' any other character.
            If (c > 0) And (c < 126) Then

                ' The '<' is itself stored at index 0 by the steps below, which is why the frame's
                ' letters start at index 1.
                If Chr(c) = "<" Then
                    ' STX Start Byte Defined Follow by count and data
                    ' <^n#>
                    buf_cnt = 0
                    rx_set = 0
                End If
                ' The '>' is stored as well, which lets ProcessRxData use it as the end marker of
                ' the records.
                If Chr(c) = ">" Then
                    ' ETX Stop Byte 
                    ' <^n#>
                    rx_set = 1
                End If

                ' Characters past the 100th are dropped. A longer frame loses its tail, but it is
                ' still analysed, because rx_set is set before this check.
                If buf_cnt < 100 Then
                    rxBuf(buf_cnt) = c
                    buf_cnt = buf_cnt + 1
                End If

            End If

        Next i

        ' Analysis runs at the end of the chunk that held '>', on whatever rxBuf holds at that
        ' point.
        If rx_set = 1 Then

            ' Cleared first, so each '>' leads to at most one analysis.
            rx_set = 0

            ' Analysis Rx Data
            If Chr(rxBuf(1)) = "T" And Chr(rxBuf(2)) = "T" And Chr(rxBuf(4)) = "r" Then

                ' Periodic Timing Rx Data
                If Me.cmdPeriod_Run.Text = "Stop" Then
                    ' Samples are ignored unless the run caption reads "Stop", so frames arriving
                    ' after Stop change nothing on screen or on the pins.
                    Call ProcessRxData()
                End If


            ElseIf Chr(rxBuf(1)) = "Z" And Chr(rxBuf(2)) = "M" And Chr(rxBuf(3)) = "D" And Chr(rxBuf(4)) = "r" Then

                ' The model text is the five characters at indexes 6 to 10, following the code and
                ' the single character at index 5.
                Me.lblModel.Text = Chr(rxBuf(6)) & Chr(rxBuf(7)) & Chr(rxBuf(8)) & Chr(rxBuf(9)) & Chr(rxBuf(10))

            ElseIf Chr(rxBuf(1)) = "Z" And Chr(rxBuf(2)) = "F" And Chr(rxBuf(3)) = "W" And Chr(rxBuf(4)) = "r" Then

                ' Only indexes 11 and 12 are used; for example, '1' and '3' there give "v1.3".
                Me.lblVersion.Text = "v" & Chr(rxBuf(11)) & "." & Chr(rxBuf(12))

            End If

        End If
    End Sub

    ''' <summary>
    ''' Walks the periodic frame in rxBuf as 6-character records, the first starting at index 5.
    ''' Each record has a type letter at offset 1 and four payload characters at offsets 2 to 5.
    ''' Upper-case letters carry digital bytes and lower-case letters carry analog readings.
    ''' </summary>
    Sub ProcessRxData()

        Dim i As Integer
        Dim channel As Integer
        Dim port As Integer
        Dim bValue As Integer
        Dim vRef As Double
        Dim sgDig_tmp As String
        Dim sgAdc_tmp As Double
        Dim sgHex_tmp As String


        i = 0
        ' Readings are scaled so that a raw 1023 maps to 5.0.
        vRef = 5.0
        ' A record at i reads up to rxBuf(10 + i), and rxBuf(100) is never written, so the last
        ' record that can be whole starts at i = 84.
        Do Until Chr(rxBuf(5 + i)) = ">" Or i >= 90
            ' Both are reset for each record, so an unlisted letter leaves both at -1; that record
            ' is skipped while i still advances.
            port = -1
            channel = -1


            ' Upper-case A, B and C select digital channels 0 to 2; lower-case a to e and i select
            ' analog ports 0 to 5, the same letters cmdPeriod_Run_Click sends in its "(ACMe:...)"
            ' list.
            Select Case Chr(rxBuf(6 + i))
                Case "A"
                    channel = 0
                Case "B"
                    channel = 1
                Case "C"
                    channel = 2
                Case "a"
                    port = 0
                Case "b"
                    port = 1
                Case "c"
                    port = 2
                Case "d"
                    port = 3
                Case "e"
                    port = 4
                Case "i"
                    port = 5
            End Select

            ' Digital Rx Data
            If channel <> -1 Then
                ' Only the last two payload characters are used, read as one hex byte.
                sgDig_tmp = "&H" & Chr(rxBuf(9 + i)) & Chr(rxBuf(10 + i))

                ' For example, "0A" gives 10, and Convert.ToString(10, 2) gives "1010" with no
                ' leading zeros.
                sgDig_tmp = Convert.ToString(CInt(sgDig_tmp), 2)  ' Convert to Binary
                ' The binary text is parsed as a decimal number and formatted to eight digits:
                ' "1010" becomes 1010 and then "00001010"; the largest byte, "11111111", still
                ' fits an Integer.
                sgDig_tmp = CInt(sgDig_tmp).ToString("00000000")  ' Add Leading Zero
                sgDig(channel) = sgDig_tmp

            End If

            ' Analog Rx Data
            If port <> -1 Then
                ' All four payload characters form the reading; for example, "03FF" is 1023 and
                ' "0200" is 512.
                sgHex_tmp = "&H" & Chr(rxBuf(7 + i)) & Chr(rxBuf(8 + i)) & Chr(rxBuf(9 + i)) & Chr(rxBuf(10 + i))
                bValue = CInt(sgHex_tmp)
                ' For example, 512 * 5.0 / 1023 is about 2.50244, and 1023 gives exactly 5.0.
                sgAdc_tmp = bValue * vRef / 1023.0

                ' Outputs are decided per record, as soon as each reading is decoded, rather than
                ' after the whole frame.
                Call ProcessADC(port, sgAdc_tmp)

            End If


            i = i + 6
            ' Step 6 Byte
            ' <^Vxn####p#>
        Loop


    End Sub

    ''' <summary>
    ''' Shows one analog reading in its port's box. It then compares the reading with that port's
    ''' trigger and drives the paired output pin by the larger or smaller action button: "Low" sends
    ''' the pin's 0 command, "High" its 1 command, and "Off" sends nothing. Ports 0 to 5 pair with
    ''' pins C2, C7, B0, B1, C6 and C1.
    ''' </summary>
    Sub ProcessADC(ByVal adc_channel As Integer, ByVal sgAdc_tmp As Double)

        ' This procedure process ADC value and compare with trigger level

        ' Analog Channel 0
        If adc_channel = 0 Then

            ' The comparison below re-reads this rounded text, so it works at three decimals:
            ' 2.50244 shows as "2.502" and counts as below a trigger of 2.5025.
            Me.txtA0_input.Text = sgAdc_tmp.ToString("0.000")

            ' A reading equal to the trigger counts as above; the trigger text has to parse as a
            ' number for CDbl.
            If CDbl(txtA0_input.Text) >= CDbl(txtA0_trigger.Text) Then
                ' Value above trigger
                Me.txtA0_status.Text = ">="
                Me.txtA0_status.BackColor = Color.Lime

                ' The flag makes this act on changes only: "(RC20)" goes out only if the pin was
                ' last set high, and because the flags start at 0, a "Low" action sends nothing
                ' until a "High" has been sent.
                If (Me.cmdC2_larger.Text = "Low") And (C2_set = 1) Then
                    C2_set = 0
                    Me.SerialPort1.Write("(RC20)")
                ElseIf (Me.cmdC2_larger.Text = "High") And (C2_set = 0) Then
                    C2_set = 1
                    Me.SerialPort1.Write("(RC21)")
                End If

            Else

                ' Value below trigger
                Me.txtA0_status.Text = "<"
                Me.txtA0_status.BackColor = Color.Red

                If (Me.cmdC2_smaller.Text = "Low") And (C2_set = 1) Then
                    C2_set = 0
                    Me.SerialPort1.Write("(RC20)")
                ElseIf (Me.cmdC2_smaller.Text = "High") And (C2_set = 0) Then
                    C2_set = 1
                    Me.SerialPort1.Write("(RC21)")
                End If

            End If

        End If


        'Analog Channel 1
        If adc_channel = 1 Then

            ' Port 1 repeats the port 0 steps with the A1 boxes and output C7.
            Me.txtA1_input.Text = sgAdc_tmp.ToString("0.000")

            If CDbl(txtA1_input.Text) >= CDbl(txtA1_trigger.Text) Then
                ' Value above trigger
                Me.txtA1_status.Text = ">="
                Me.txtA1_status.BackColor = Color.Lime

                If (Me.cmdC7_larger.Text = "Low") And (C7_set = 1) Then
                    C7_set = 0
                    Me.SerialPort1.Write("(RC70)")
                ElseIf (Me.cmdC7_larger.Text = "High") And (C7_set = 0) Then
                    C7_set = 1
                    Me.SerialPort1.Write("(RC71)")
                End If

            Else
                ' Value below trigger
                Me.txtA1_status.Text = "<"
                Me.txtA1_status.BackColor = Color.Red

                If (Me.cmdC7_smaller.Text = "Low") And (C7_set = 1) Then
                    C7_set = 0
                    Me.SerialPort1.Write("(RC70)")
                ElseIf (Me.cmdC7_smaller.Text = "High") And (C7_set = 0) Then
                    C7_set = 1
                    Me.SerialPort1.Write("(RC71)")
                End If

            End If

        End If

        ' Analog Channel 2
        If adc_channel = 2 Then

            ' Port 2 repeats the same steps with the A2 boxes and output B0.
            Me.txtA2_input.Text = sgAdc_tmp.ToString("0.000")

            If CDbl(txtA2_input.Text) >= CDbl(txtA2_trigger.Text) Then
                ' Value above trigger
                Me.txtA2_status.Text = ">="
                Me.txtA2_status.BackColor = Color.Lime

                If (Me.cmdB0_larger.Text = "Low") And (B0_set = 1) Then
                    B0_set = 0
                    Me.SerialPort1.Write("(RB00)")
                ElseIf (Me.cmdB0_larger.Text = "High") And (B0_set = 0) Then
                    B0_set = 1
                    Me.SerialPort1.Write("(RB01)")
                End If

            Else
                ' Value below trigger
                Me.txtA2_status.Text = "<"
                Me.txtA2_status.BackColor = Color.Red

                If (Me.cmdB0_smaller.Text = "Low") And (B0_set = 1) Then
                    B0_set = 0
                    Me.SerialPort1.Write("(RB00)")
                ElseIf (Me.cmdB0_smaller.Text = "High") And (B0_set = 0) Then
                    B0_set = 1
                    Me.SerialPort1.Write("(RB01)")
                End If

            End If

        End If

        ' Analog Channel 3
        If adc_channel = 3 Then

            ' Port 3 repeats the same steps with the A3 boxes and output B1.
            Me.txtA3_input.Text = sgAdc_tmp.ToString("0.000")

            If CDbl(txtA3_input.Text) >= CDbl(txtA3_trigger.Text) Then
                ' Value above trigger
                Me.txtA3_status.Text = ">="
                Me.txtA3_status.BackColor = Color.Lime

                If (Me.cmdB1_larger.Text = "Low") And (B1_set = 1) Then
                    B1_set = 0
                    Me.SerialPort1.Write("(RB10)")
                ElseIf (Me.cmdB1_larger.Text = "High") And (B1_set = 0) Then
                    B1_set = 1
                    Me.SerialPort1.Write("(RB11)")
                End If

            Else
                ' Value below trigger
                Me.txtA3_status.Text = "<"
                Me.txtA3_status.BackColor = Color.Red

                If (Me.cmdB1_smaller.Text = "Low") And (B1_set = 1) Then
                    B1_set = 0
                    Me.SerialPort1.Write("(RB10)")
                ElseIf (Me.cmdB1_smaller.Text = "High") And (B1_set = 0) Then
                    B1_set = 1
                    Me.SerialPort1.Write("(RB11)")
                End If

            End If

        End If

        ' Analog Channel 4
        If adc_channel = 4 Then

            ' Port 4 is the "e" reading; it is shown in the A5 boxes and drives C6.
            Me.txtA5_input.Text = sgAdc_tmp.ToString("0.000")

            If CDbl(txtA5_input.Text) >= CDbl(txtA5_trigger.Text) Then
                ' Value above trigger
                Me.txtA5_status.Text = ">="
                Me.txtA5_status.BackColor = Color.Lime

                If (Me.cmdC6_larger.Text = "Low") And (C6_set = 1) Then
                    C6_set = 0
                    Me.SerialPort1.Write("(RC60)")
                ElseIf (Me.cmdC6_larger.Text = "High") And (C6_set = 0) Then
                    C6_set = 1
                    Me.SerialPort1.Write("(RC61)")
                End If

            Else
                ' Value below trigger
                Me.txtA5_status.Text = "<"
                Me.txtA5_status.BackColor = Color.Red

                If (Me.cmdC6_smaller.Text = "Low") And (C6_set = 1) Then
                    C6_set = 0
                    Me.SerialPort1.Write("(RC60)")
                ElseIf (Me.cmdC6_smaller.Text = "High") And (C6_set = 0) Then
                    C6_set = 1
                    Me.SerialPort1.Write("(RC61)")
                End If

            End If

        End If

        ' Analog Channel 5
        If adc_channel = 5 Then

            ' Port 5 is the "i" reading; it is shown in the B2 boxes and drives C1.
            Me.txtB2_input.Text = sgAdc_tmp.ToString("0.000")

            If CDbl(txtB2_input.Text) >= CDbl(txtB2_trigger.Text) Then
                ' Value above trigger
                Me.txtB2_status.Text = ">="
                Me.txtB2_status.BackColor = Color.Lime

                If (Me.cmdC1_larger.Text = "Low") And (C1_set = 1) Then
                    C1_set = 0
                    Me.SerialPort1.Write("(RC10)")
                ElseIf (Me.cmdC1_larger.Text = "High") And (C1_set = 0) Then
                    C1_set = 1
                    Me.SerialPort1.Write("(RC11)")
                End If

            Else
                ' Value below trigger
                Me.txtB2_status.Text = "<"
                Me.txtB2_status.BackColor = Color.Red

                If (Me.cmdC1_smaller.Text = "Low") And (C1_set = 1) Then
                    C1_set = 0
                    Me.SerialPort1.Write("(RC10)")
                ElseIf (Me.cmdC1_smaller.Text = "High") And (C1_set = 0) Then
                    C1_set = 1
                    Me.SerialPort1.Write("(RC11)")
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Redraws pin levels from the latest sgDig strings, which ProcessRxData rewrites as frames
    ''' arrive. It also switches the LED command when input C0 matches its trigger. Character 7 is
    ''' bit 0, so in "00000101" bits 0 and 2 read High.
    ''' </summary>
    Sub ProcessDigital(ByVal dig_channel As Integer)

        Dim strDig_tmp As String
        Dim sCnv() As Char


        ' Check if string is empty
        If sgDig(1) = "" Then Exit Sub

        ' Digital Channel 1
        If dig_channel = 1 Then
            ' Channel B: bit 0 shows on B0 and bit 1 on B1, with High drawn red and Low green.
            strDig_tmp = sgDig(1)
            sCnv = strDig_tmp.ToCharArray

            If sCnv(7) = "0" Then
                Me.txtB0_StatusNow.Text = "Low"
                Me.txtB0_StatusNow.BackColor = Color.Lime
            Else
                Me.txtB0_StatusNow.Text = "High"
                Me.txtB0_StatusNow.BackColor = Color.Red
            End If

            If sCnv(6) = "0" Then
                Me.txtB1_StatusNow.Text = "Low"
                Me.txtB1_StatusNow.BackColor = Color.Lime
            Else
                Me.txtB1_StatusNow.Text = "High"
                Me.txtB1_StatusNow.BackColor = Color.Red
            End If
        End If

        ' Digital Channel 2 
        If dig_channel = 2 Then
            ' Channel C: bit 0 is input C0, and bits 1, 2, 6 and 7 show as C1, C2, C6 and C7.
            strDig_tmp = sgDig(2)
            sCnv = strDig_tmp.ToCharArray

            If sCnv(7) = "0" Then
                Me.txtC0_input.Text = "Low"
                Me.txtC0_input.BackColor = Color.Lime
            Else
                Me.txtC0_input.Text = "High"
                Me.txtC0_input.BackColor = Color.Red
            End If

            ' LED_set limits "(RB41)" to one send per match. For example, with trigger "High", bit
            ' 0 set and cmdC0 "On", the LED is switched on once and stays on until the input stops
            ' matching.
            If txtC0_input.Text = txtC0_trigger.Text And cmdC0.Text = "On" And LED_set = 0 Then
                LED_set = 1
                Me.txtC0_status.Text = "="
                Me.txtC0_status.BackColor = Color.Lime

                Me.txtGreenLED.Text = "On"
                Me.txtGreenLED.BackColor = Color.Lime
                Me.SerialPort1.Write("(RB41)")

            ElseIf (txtC0_input.Text <> txtC0_trigger.Text And LED_set = 1) Then
                ' This branch does not check cmdC0, because turning cmdC0 off already clears
                ' LED_set and sends "(RB40)" itself.
                LED_set = 0
                Me.txtC0_status.Text = "<>"
                Me.txtC0_status.BackColor = Color.Red

                Me.txtGreenLED.Text = "Off"
                Me.txtGreenLED.BackColor = Color.LightGray
                Me.SerialPort1.Write("(RB40)")
            End If


            ' These status boxes are set to "Off" when a row is turned off; the next redraw here
            ' replaces that with the live level.
            If sCnv(6) = "0" Then
                Me.txtC1_StatusNow.Text = "Low"
                Me.txtC1_StatusNow.BackColor = Color.Lime
            Else
                Me.txtC1_StatusNow.Text = "High"
                Me.txtC1_StatusNow.BackColor = Color.Red
            End If

            If sCnv(5) = "0" Then
                Me.txtC2_StatusNow.Text = "Low"
                Me.txtC2_StatusNow.BackColor = Color.Lime
            Else
                Me.txtC2_StatusNow.Text = "High"
                Me.txtC2_StatusNow.BackColor = Color.Red
            End If

            If sCnv(1) = "0" Then
                Me.txtC6_StatusNow.Text = "Low"
                Me.txtC6_StatusNow.BackColor = Color.Lime
            Else
                Me.txtC6_StatusNow.Text = "High"
                Me.txtC6_StatusNow.BackColor = Color.Red
            End If

            If sCnv(0) = "0" Then
                Me.txtC7_StatusNow.Text = "Low"
                Me.txtC7_StatusNow.BackColor = Color.Lime
            Else
                Me.txtC7_StatusNow.Text = "High"
                Me.txtC7_StatusNow.BackColor = Color.Red
            End If


        End If

    End Sub

    ''' <summary>
    ''' Starts or stops periodic sampling on the board by flipping the caption that Timer1,
    ''' dataUpdate and cmdPin_Status read, then locks or unlocks the controls to match.
    ''' </summary>
    Private Sub cmdPeriod_Run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPeriod_Run.Click
        Dim port As String
        Dim txtCnt As String

        If Me.cmdPeriod_Run.Text = "Run" Then

            ' The period box is locked while running, because its value has already gone out in
            ' the TT0t command.
            Me.txtPeriod_mSec.Enabled = False

            Me.cmdPeriod_Run.Text = "Stop"


            ' Builds the analog letter list in fixed order from the rows not set to Off; with A0
            ' and A3 on it is "ad", sent as "(ACMe:ad)". cmdC0 adds no letter.
            port = ""
            If Me.cmdA0.Text <> "Off" Then
                port = "a"
            End If

            If Me.cmdA1.Text <> "Off" Then
                port = port & "b"
            End If

            If Me.cmdA2.Text <> "Off" Then
                port = port & "c"
            End If

            If Me.cmdA3.Text <> "Off" Then
                port = port & "d"
            End If

            If Me.cmdA5.Text <> "Off" Then
                port = port & "e"
            End If

            If Me.cmdB2.Text <> "Off" Then
                port = port & "i"
            End If

            ' With no analog row on, no ACMe command is sent, but digital sampling and the timer
            ' task still start.
            If port <> "" Then
                Me.SerialPort1.Write("(ACMe:" & port & ")")
            End If

            Me.SerialPort1.Write("(PCMe)")


            ' Format time
            txtCnt = Format(CInt(Me.txtPeriod_mSec.Text), "000") & "m"

            ' Period Task
            Me.SerialPort1.Write("(TT0t:" & txtCnt & ")")
            ' Sent after the TT0t command that carries the period: 50 in the box gives
            ' "(TT0t:050m)", and 1500 gives "(TT0t:1500m)", because the "000" format only pads.
            Me.SerialPort1.Write("(TT0r)")


        Else
            ' Stop unlocks the period box and sends the three disable commands; once the caption
            ' reads "Run", dataUpdate ignores any TT frames still arriving.
            Me.txtPeriod_mSec.Enabled = True

            Me.cmdPeriod_Run.Text = "Run"

            ' Disable Analog Sampling
            Me.SerialPort1.Write("(ACMd)")

            ' Disable Port A Sampling
            Me.SerialPort1.Write("(PCMd)")

            ' Disable Periodic Command
            Me.SerialPort1.Write("(TT0d)")

        End If

        ' Disable GUI Non-Related Part
        Call cmdPin_Status()

    End Sub

    ''' <summary>
    ''' Locks the row buttons and trigger boxes while running, because the analog letter list
    ''' reaches the board only at Run; stopping unlocks them again.
    ''' </summary>
    Private Sub cmdPin_Status()

        If Me.cmdPeriod_Run.Text = "Stop" Then
            Me.cmdA0.Enabled = False
            Me.cmdA1.Enabled = False
            Me.cmdA2.Enabled = False
            Me.cmdA3.Enabled = False
            Me.cmdA5.Enabled = False
            Me.cmdB2.Enabled = False

            Me.cmdC0.Enabled = False

            Me.txtA0_trigger.Enabled = False
            Me.txtA1_trigger.Enabled = False
            Me.txtA2_trigger.Enabled = False
            Me.txtA3_trigger.Enabled = False
            Me.txtA5_trigger.Enabled = False
            Me.txtB2_trigger.Enabled = False

        Else
            Me.cmdA0.Enabled = True
            Me.cmdA1.Enabled = True
            Me.cmdA2.Enabled = True
            Me.cmdA3.Enabled = True
            Me.cmdA5.Enabled = True
            Me.cmdB2.Enabled = True

            Me.cmdC0.Enabled = True

            Me.txtA0_trigger.Enabled = True
            Me.txtA1_trigger.Enabled = True
            Me.txtA2_trigger.Enabled = True
            Me.txtA3_trigger.Enabled = True
            Me.txtA5_trigger.Enabled = True
            Me.txtB2_trigger.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Shared by all row buttons, told apart by control name. port becomes 1 when the clicked
    ''' button turns on or any row is still on; Run is enabled only then.
    ''' </summary>
    Private Sub cmdA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdA0.Click, cmdA1.Click, cmdA2.Click, cmdA3.Click, cmdA5.Click, cmdB2.Click, cmdC0.Click
        Dim btn As Button
        Dim port As Short
        Dim btn_name As String

        port = 0
        btn = CType(sender, Button)
        btn_name = btn.Name

        If btn_name = Me.cmdA0.Name Then

            ' Turning A0 on enables its two action buttons and sends "(RC2o)" for pin C2. Turning
            ' it off sends "(RC2i)" and clears C2_set, so a later "High" decision sends again.
            If Me.cmdA0.Text = "Off" Then

                port = 1
                Me.cmdA0.Text = "On"
                Me.cmdA0.BackColor = Color.Lime

                Me.cmdC2_larger.Enabled = True
                Me.cmdC2_smaller.Enabled = True

                Me.SerialPort1.Write("(RC2o)")
            Else
                Me.cmdA0.Text = "Off"
                Me.cmdA0.BackColor = Color.LightGray

                ' reset indicator
                C2_set = 0

                Me.txtC2_StatusNow.Text = "Off"
                Me.txtC2_StatusNow.BackColor = Color.LightGray
                Me.cmdC2_larger.Enabled = False
                Me.cmdC2_smaller.Enabled = False

                Me.SerialPort1.Write("(RC2i)")
            End If

        ElseIf btn_name = Me.cmdA1.Name Then

            ' Rows A1, A2, A3, A5 and B2 repeat the A0 steps for pins C7, B0, B1, C6 and C1.
            If Me.cmdA1.Text = "Off" Then

                port = 1
                Me.cmdA1.Text = "On"
                Me.cmdA1.BackColor = Color.Lime

                Me.cmdC7_larger.Enabled = True
                Me.cmdC7_smaller.Enabled = True

                Me.SerialPort1.Write("(RC7o)")
            Else
                Me.cmdA1.Text = "Off"
                Me.cmdA1.BackColor = Color.LightGray

                ' reset indicator
                C7_set = 0

                Me.txtC7_StatusNow.Text = "Off"
                Me.txtC7_StatusNow.BackColor = Color.LightGray
                Me.cmdC7_larger.Enabled = False
                Me.cmdC7_smaller.Enabled = False

                Me.SerialPort1.Write("(RC7i)")
            End If

        ElseIf btn_name = Me.cmdA2.Name Then

            If Me.cmdA2.Text = "Off" Then

                port = 1
                Me.cmdA2.Text = "On"
                Me.cmdA2.BackColor = Color.Lime

                Me.cmdB0_larger.Enabled = True
                Me.cmdB0_smaller.Enabled = True

                Me.SerialPort1.Write("(RB0o)")
            Else
                Me.cmdA2.Text = "Off"
                Me.cmdA2.BackColor = Color.LightGray

                ' reset indicator
                B0_set = 0

                Me.txtB0_StatusNow.Text = "Off"
                Me.txtB0_StatusNow.BackColor = Color.LightGray
                Me.cmdB0_larger.Enabled = False
                Me.cmdB0_smaller.Enabled = False

                Me.SerialPort1.Write("(RB0i)")
            End If

        ElseIf btn_name = Me.cmdA3.Name Then

            If Me.cmdA3.Text = "Off" Then

                port = 1
                Me.cmdA3.Text = "On"
                Me.cmdA3.BackColor = Color.Lime

                Me.cmdB1_larger.Enabled = True
                Me.cmdB1_smaller.Enabled = True

                Me.SerialPort1.Write("(RB1o)")
            Else
                Me.cmdA3.Text = "Off"
                Me.cmdA3.BackColor = Color.LightGray

                ' reset indicator
                B1_set = 0

                Me.txtB1_StatusNow.Text = "Off"
                Me.txtB1_StatusNow.BackColor = Color.LightGray
                Me.cmdB1_larger.Enabled = False
                Me.cmdB1_smaller.Enabled = False

                Me.SerialPort1.Write("(RB1i)")
            End If

        ElseIf btn_name = Me.cmdA5.Name Then

            If Me.cmdA5.Text = "Off" Then

                port = 1
                Me.cmdA5.Text = "On"
                Me.cmdA5.BackColor = Color.Lime

                Me.cmdC6_larger.Enabled = True
                Me.cmdC6_smaller.Enabled = True

                Me.SerialPort1.Write("(RC6o)")
            Else
                Me.cmdA5.Text = "Off"
                Me.cmdA5.BackColor = Color.LightGray

                ' reset indicator
                C6_set = 0

                Me.txtC6_StatusNow.Text = "Off"
                Me.txtC6_StatusNow.BackColor = Color.LightGray
                Me.cmdC6_larger.Enabled = False
                Me.cmdC6_smaller.Enabled = False

                Me.SerialPort1.Write("(RC6i)")
            End If

        ElseIf btn_name = Me.cmdB2.Name Then

            If Me.cmdB2.Text = "Off" Then

                port = 1
                Me.cmdB2.Text = "On"
                Me.cmdB2.BackColor = Color.Lime

                Me.cmdC1_larger.Enabled = True
                Me.cmdC1_smaller.Enabled = True

                Me.SerialPort1.Write("(RC1o)")
            Else
                Me.cmdB2.Text = "Off"
                Me.cmdB2.BackColor = Color.LightGray

                ' reset indicator
                C1_set = 0

                Me.txtC1_StatusNow.Text = "Off"
                Me.txtC1_StatusNow.BackColor = Color.LightGray
                Me.cmdC1_larger.Enabled = False
                Me.cmdC1_smaller.Enabled = False

                Me.SerialPort1.Write("(RC1i)")
            End If

        ElseIf btn_name = Me.cmdC0.Name Then

            ' Turning cmdC0 on sends no pin command; it only unlocks the trigger box that
            ' ProcessDigital compares.
            If Me.cmdC0.Text = "Off" Then

                port = 1
                Me.cmdC0.Text = "On"
                Me.cmdC0.BackColor = Color.Lime

                Me.txtC0_trigger.Enabled = True

            Else
                Me.cmdC0.Text = "Off"
                Me.cmdC0.BackColor = Color.LightGray

                ' Turning it off clears LED_set and sends "(RB40)", so the LED is off and the next
                ' match can switch it on again.
                Me.txtC0_trigger.Enabled = False

                ' reset indicator
                LED_set = 0

                Me.txtGreenLED.Text = "Off"
                Me.txtGreenLED.BackColor = Color.LightGray
                Me.SerialPort1.Write("(RB40)")

            End If


        End If


        For Each row As Button In {Me.cmdA0, Me.cmdA1, Me.cmdA2, Me.cmdA3, Me.cmdA5, Me.cmdB2, Me.cmdC0}
            If row.Text = "On" Then port = 1
        Next

        ' Skip if not analog input.
        ' Enable periodic timing mode.
        If port = 1 Then
            Me.cmdPeriod_Run.Enabled = True
        Else
            Me.cmdPeriod_Run.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Cycles the clicked action button from Off to Low to High and back to Off. ProcessADC reads
    ''' this caption as what to send when a reading is at or above its trigger. Any other caption is
    ''' left as it is.
    ''' </summary>
    Private Sub cmdLarger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdC2_larger.Click, cmdC6_larger.Click, cmdC7_larger.Click, cmdB1_larger.Click, cmdB0_larger.Click, cmdC1_larger.Click
        Dim btn As Button
        Dim btn_name As String

        btn = CType(sender, Button)
        btn_name = btn.Name

        If btn_name = Me.cmdC2_larger.Name Then
            If Me.cmdC2_larger.Text = "Off" Then
                Me.cmdC2_larger.Text = "Low"
                Me.cmdC2_larger.BackColor = Color.Lime
            ElseIf Me.cmdC2_larger.Text = "Low" Then
                Me.cmdC2_larger.Text = "High"
                Me.cmdC2_larger.BackColor = Color.Red
            ElseIf Me.cmdC2_larger.Text = "High" Then
                Me.cmdC2_larger.Text = "Off"
                Me.cmdC2_larger.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdC7_larger.Name Then
            If Me.cmdC7_larger.Text = "Off" Then
                Me.cmdC7_larger.Text = "Low"
                Me.cmdC7_larger.BackColor = Color.Lime
            ElseIf Me.cmdC7_larger.Text = "Low" Then
                Me.cmdC7_larger.Text = "High"
                Me.cmdC7_larger.BackColor = Color.Red
            ElseIf Me.cmdC7_larger.Text = "High" Then
                Me.cmdC7_larger.Text = "Off"
                Me.cmdC7_larger.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdB0_larger.Name Then
            If Me.cmdB0_larger.Text = "Off" Then
                Me.cmdB0_larger.Text = "Low"
                Me.cmdB0_larger.BackColor = Color.Lime
            ElseIf Me.cmdB0_larger.Text = "Low" Then
                Me.cmdB0_larger.Text = "High"
                Me.cmdB0_larger.BackColor = Color.Red
            ElseIf Me.cmdB0_larger.Text = "High" Then
                Me.cmdB0_larger.Text = "Off"
                Me.cmdB0_larger.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdB1_larger.Name Then
            If Me.cmdB1_larger.Text = "Off" Then
                Me.cmdB1_larger.Text = "Low"
                Me.cmdB1_larger.BackColor = Color.Lime
            ElseIf Me.cmdB1_larger.Text = "Low" Then
                Me.cmdB1_larger.Text = "High"
                Me.cmdB1_larger.BackColor = Color.Red
            ElseIf Me.cmdB1_larger.Text = "High" Then
                Me.cmdB1_larger.Text = "Off"
                Me.cmdB1_larger.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdC6_larger.Name Then
            If Me.cmdC6_larger.Text = "Off" Then
                Me.cmdC6_larger.Text = "Low"
                Me.cmdC6_larger.BackColor = Color.Lime
            ElseIf Me.cmdC6_larger.Text = "Low" Then
                Me.cmdC6_larger.Text = "High"
                Me.cmdC6_larger.BackColor = Color.Red
            ElseIf Me.cmdC6_larger.Text = "High" Then
                Me.cmdC6_larger.Text = "Off"
                Me.cmdC6_larger.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdC1_larger.Name Then
            If Me.cmdC1_larger.Text = "Off" Then
                Me.cmdC1_larger.Text = "Low"
                Me.cmdC1_larger.BackColor = Color.Lime
            ElseIf Me.cmdC1_larger.Text = "Low" Then
                Me.cmdC1_larger.Text = "High"
                Me.cmdC1_larger.BackColor = Color.Red
            ElseIf Me.cmdC1_larger.Text = "High" Then
                Me.cmdC1_larger.Text = "Off"
                Me.cmdC1_larger.BackColor = Color.LightGray
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for the actions ProcessADC uses when a reading is below its trigger.
    ''' </summary>
    Private Sub cmdSmaller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdC2_smaller.Click, cmdC7_smaller.Click, cmdB0_smaller.Click, cmdB1_smaller.Click, cmdC6_smaller.Click, cmdC1_smaller.Click
        Dim btn As Button
        Dim btn_name As String

        btn = CType(sender, Button)
        btn_name = btn.Name

        If btn_name = Me.cmdC2_smaller.Name Then
            If Me.cmdC2_smaller.Text = "Off" Then
                Me.cmdC2_smaller.Text = "Low"
                Me.cmdC2_smaller.BackColor = Color.Lime
            ElseIf Me.cmdC2_smaller.Text = "Low" Then
                Me.cmdC2_smaller.Text = "High"
                Me.cmdC2_smaller.BackColor = Color.Red
            ElseIf Me.cmdC2_smaller.Text = "High" Then
                Me.cmdC2_smaller.Text = "Off"
                Me.cmdC2_smaller.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdC7_smaller.Name Then
            If Me.cmdC7_smaller.Text = "Off" Then
                Me.cmdC7_smaller.Text = "Low"
                Me.cmdC7_smaller.BackColor = Color.Lime
            ElseIf Me.cmdC7_smaller.Text = "Low" Then
                Me.cmdC7_smaller.Text = "High"
                Me.cmdC7_smaller.BackColor = Color.Red
            ElseIf Me.cmdC7_smaller.Text = "High" Then
                Me.cmdC7_smaller.Text = "Off"
                Me.cmdC7_smaller.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdB0_smaller.Name Then
            If Me.cmdB0_smaller.Text = "Off" Then
                Me.cmdB0_smaller.Text = "Low"
                Me.cmdB0_smaller.BackColor = Color.Lime
            ElseIf Me.cmdB0_smaller.Text = "Low" Then
                Me.cmdB0_smaller.Text = "High"
                Me.cmdB0_smaller.BackColor = Color.Red
            ElseIf Me.cmdB0_smaller.Text = "High" Then
                Me.cmdB0_smaller.Text = "Off"
                Me.cmdB0_smaller.BackColor = Color.LightGray
            End If


        ElseIf btn_name = Me.cmdB1_smaller.Name Then
            If Me.cmdB1_smaller.Text = "Off" Then
                Me.cmdB1_smaller.Text = "Low"
                Me.cmdB1_smaller.BackColor = Color.Lime
            ElseIf Me.cmdB1_smaller.Text = "Low" Then
                Me.cmdB1_smaller.Text = "High"
                Me.cmdB1_smaller.BackColor = Color.Red
            ElseIf Me.cmdB1_smaller.Text = "High" Then
                Me.cmdB1_smaller.Text = "Off"
                Me.cmdB1_smaller.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdC6_smaller.Name Then
            If Me.cmdC6_smaller.Text = "Off" Then
                Me.cmdC6_smaller.Text = "Low"
                Me.cmdC6_smaller.BackColor = Color.Lime
            ElseIf Me.cmdC6_smaller.Text = "Low" Then
                Me.cmdC6_smaller.Text = "High"
                Me.cmdC6_smaller.BackColor = Color.Red
            ElseIf Me.cmdC6_smaller.Text = "High" Then
                Me.cmdC6_smaller.Text = "Off"
                Me.cmdC6_smaller.BackColor = Color.LightGray
            End If

        ElseIf btn_name = Me.cmdC1_smaller.Name Then
            If Me.cmdC1_smaller.Text = "Off" Then
                Me.cmdC1_smaller.Text = "Low"
                Me.cmdC1_smaller.BackColor = Color.Lime
            ElseIf Me.cmdC1_smaller.Text = "Low" Then
                Me.cmdC1_smaller.Text = "High"
                Me.cmdC1_smaller.BackColor = Color.Red
            ElseIf Me.cmdC1_smaller.Text = "High" Then
                Me.cmdC1_smaller.Text = "Off"
                Me.cmdC1_smaller.BackColor = Color.LightGray
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles the C0 trigger between Low and High, and any text other than "Low" becomes "Low";
    ''' ProcessDigital compares this text directly with txtC0_input.
    ''' </summary>
    Private Sub txtC0_trigger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtC0_trigger.Click
        If Me.txtC0_trigger.Text = "Low" Then
            Me.txtC0_trigger.Text = "High"
            Me.txtC0_trigger.BackColor = Color.Red
        Else
            Me.txtC0_trigger.Text = "Low"
            Me.txtC0_trigger.BackColor = Color.Lime
        End If

    End Sub

    ' Declare delegate for cross-thread operation
    Delegate Sub StringSubPointer(ByVal Buffer As String)


End Class
