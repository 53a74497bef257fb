' Fills the editor's dropdowns with value ranges and defaults on load, opens and closes the serial
' link, and sends the patch when the update button is clicked. The load handler also builds the
' system-exclusive header string held in the header field from the manufacturer, model and unit
' fields. Connect and Disconnect share serialPort, and a failed send closes it. The filter
' envelope combo boxes repaint pnlNCFadsr on every text change and on validation. Its Paint
' handler clamps each value and then draws four line segments. The peak and minimum boxes are kept
' so that their sum stays at or below 3250.
Partial Public Class GateMan_I_Patch_Editor
    Inherits System.Windows.Forms.Form

    ' **! FORM LOAD EVENT HERE !**

    Private Sub GateMan_I_Patch_Editor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appends the Version field to the title that the designer set.
        Me.Text = Me.Text & " ver. " & Version


        Dim count As Integer

        'set up PWM source dropdowns
        For count = 0 To 127
            ' Each of the four PWM lists gets 128 string items, 0 through 127.
            cbbPWMConfig0.Items.Add(count.ToString)
            cbbPWMConfig1.Items.Add(count.ToString)
            cbbPWMConfig2.Items.Add(count.ToString)
            cbbPWMConfig3.Items.Add(count.ToString)

        Next count

        ' Ports are listed once, from the names the system reports at load.
        For count = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cbbCOMPorts.Items.Add(My.Computer.Ports.SerialPortNames(count))

        Next count
        ' Selects the first port only when one exists; Connect reads cbbCOMPorts.Text, which stays
        ' empty otherwise.
        If cbbCOMPorts.Items.Count > 0 Then cbbCOMPorts.SelectedIndex = 0
        'assign every fader with default valule
        lblLev0.Text = 0
        lblLev1.Text = 0
        lblLev2.Text = 0
        lblLev3.Text = 0
        'set coarse tune text boxes
        txtCrsTune0.Text = 0
        txtCrsTune1.Text = 0
        txtCrsTune2.Text = 0
        txtCrsTune3.Text = 0
        'fill noise BW comb boxes
        For count = 0 To 31

            ' Noise bandwidth lists hold Integer items 0 to 31, while the PWM lists above hold
            ' strings.
            cbbNoiseBW0.Items.Add(count)
            cbbNoiseBW1.Items.Add(count)
            cbbNoiseBW2.Items.Add(count)
            cbbNoiseBW3.Items.Add(count)
        Next
        ' Step 100 gives 164 items, 0, 100 … 16300, so 16383 itself is not among the items.
        For count = 0 To 16383 Step 100
            cbbNCFadsrA.Items.Add(count)
            cbbNCFadsrD.Items.Add(count)

            ' The sustain and peak lists stop at 3200, the last multiple of 100 not above 3250,
            ' which is the limit the Paint handler enforces for these two boxes.
            If count <= 3250 Then

                cbbNCFadsrS.Items.Add(count)
                cbbNCFadsrPKval.Items.Add(count)
            End If

            cbbNCFadsrR.Items.Add(count)
            cbbNCFadsrMINval.Items.Add(count)

            'add NCAADSR comBoxes
            cbbNCAadsrA.Items.Add(count)
            cbbNCAadsrD.Items.Add(count)
            cbbNCAadsrS.Items.Add(count)
            cbbNCAadsrR.Items.Add(count)
            cbbNCAadsrPKval.Items.Add(count)
            cbbNCAadsrMINval.Items.Add(count)
        Next

        'add transpose combobox
        For count = 0 To 67

            ' Transpose offers 0 to 67, the same top value the coarse tune boxes clamp to.
            cbbTRANSPOSE.Items.Add(count)
        Next
        cbbTRANSPOSE.SelectedIndex = 0


        'ASSIGN different values to comBoxes

        'add NCFADSR comBoxes


        cbbNCFadsrA.Text = 14500
        ' Defaults are set through Text, so each assignment to a filter box raises TextChanged and
        ' repaints the envelope panel.
        cbbNCFadsrD.Text = 8000
        cbbNCFadsrS.Text = 1500
        cbbNCFadsrR.Text = 3000

        ' 16383 is written as text even though the list items stop at 16300.
        cbbNCAadsrA.Text = 16383
        cbbNCAadsrD.Text = 8000

        cbbNCAadsrS.Text = 16383


        cbbNCAadsrR.Text = 2000


        'set PWM source combBoxes
        dudPWMsrc0.SelectedIndex = 0
        ' Each up-down control starts on its first item.
        dudPWMsrc1.SelectedIndex = 0
        dudPWMsrc2.SelectedIndex = 0
        dudPWMsrc3.SelectedIndex = 0

        dudWaveform0.SelectedIndex = 0
        dudWaveform1.SelectedIndex = 0
        dudWaveform2.SelectedIndex = 0
        dudWaveform3.SelectedIndex = 0
        'set up sysex prefix data 
        mfrID = &H7F
        ' These fields feed the header string built below, which is a one-time snapshot, so later
        ' changes to them do not alter header.
        model = &H0
        unit = 0
        ' The message starts with the 0xF0 system-exclusive start byte, then the manufacturer,
        ' model and unit bytes. Chr maps each value through the system ANSI code page, and Connect
        ' sets ISO-8859-1, so each character 0-255 goes out as the same single byte.
        header = Chr(&HF0) & Chr(mfrID) & Chr(model) & Chr(unit)
    End Sub

    ' **! Btn UPD (SEND PATCH) CLICK EVENT HERE !**

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' The button turns red and is disabled while SendPatch runs; Refresh forces the repaint
        ' because the UI thread is busy until the send returns.
        Try
            btnUpdate.BackColor = Color.Red
            btnUpdate.Enabled = False
            btnUpdate.Refresh()
            SendPatch()
            btnUpdate.BackColor = Color.Lime

            btnUpdate.Enabled = True
            btnUpdate.Refresh()

        Catch ex As Exception
            ' Any exception from SendPatch closes the port and re-enables the button, but the
            ' button stays red until a later send succeeds.
            Disconnect()
            MsgBox("ERROR" + vbCrLf + ex.ToString)
            btnUpdate.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Close errors are shown in a message box instead of propagating, so calling this from a Catch
    ''' block cannot throw again.
    ''' </summary>
    Private Sub Disconnect()

        Try
            serialPort.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' An open port is closed first because the port name cannot be changed while it is open.
    ''' </summary>
    Private Sub Connect()

        If serialPort.IsOpen Then
            serialPort.Close()
        End If
        Try
            With serialPort
                .PortName = cbbCOMPorts.Text
                ' The link is set to 19200 baud, 8 data bits, no parity and one stop bit.
                .BaudRate = 19200
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
                .Encoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
            End With
            serialPort.Open()

        Catch ex As Exception
            ' A failed open is only reported and not rethrown, so callers must check
            ' serialPort.IsOpen to know the outcome.
            MsgBox(ex.ToString)

        End Try

    End Sub


    'SCROLL BAR HANDLES


    'Scroll bars handles with value assigning in labeles
    Private Sub tbLev0_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLev0.Scroll
        ' Each scroll handler mirrors its track bar value into the matching label.
        lblLev0.Text = tbLev0.Value.ToString
    End Sub

    Private Sub tbLev1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLev1.Scroll
        lblLev1.Text = tbLev1.Value.ToString
    End Sub

    Private Sub tbLev2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLev2.Scroll
        lblLev2.Text = tbLev2.Value.ToString

    End Sub

    Private Sub tbLev3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLev3.Scroll
        lblLev3.Text = tbLev3.Value.ToString

    End Sub


    Private Sub tbNoiseMod0_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNoiseMod0.Scroll
        lblNoiseMod0.Text = tbNoiseMod0.Value.ToString

    End Sub

    Private Sub tbNoiseMod1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNoiseMod1.Scroll
        lblNoiseMod1.Text = tbNoiseMod1.Value.ToString

    End Sub

    Private Sub tbNoiseMod2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNoiseMod2.Scroll
        lblNoiseMod2.Text = tbNoiseMod2.Value.ToString

    End Sub

    Private Sub tbNoiseMod3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNoiseMod3.Scroll
        lblNoiseMod3.Text = tbNoiseMod3.Value.ToString

    End Sub

    Private Sub tbPortTime0_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPortTime0.Scroll
        lblPortTime0.Text = tbPortTime0.Value.ToString
    End Sub

    Private Sub tbPortTime1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPortTime1.Scroll
        lblPortTime1.Text = tbPortTime1.Value.ToString
    End Sub

    Private Sub tbPortTime2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPortTime2.Scroll
        lblPortTime2.Text = tbPortTime2.Value.ToString
    End Sub

    Private Sub tbPortTime3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPortTime3.Scroll
        lblPortTime3.Text = tbPortTime3.Value.ToString
    End Sub

    Private Sub tbFineTune0_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFineTune0.Scroll
        ' The Integer is assigned to Text through implicit conversion.
        lblFineTune0.Text = tbFineTune0.Value
    End Sub

    Private Sub tbFineTune1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFineTune1.Scroll
        lblFineTune1.Text = tbFineTune1.Value
    End Sub

    Private Sub tbFineTune2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFineTune2.Scroll
        lblFineTune2.Text = tbFineTune2.Value
    End Sub

    Private Sub tbFineTune3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFineTune3.Scroll
        lblFineTune3.Text = tbFineTune3.Value
    End Sub


    'Text Box Control Here
    Private Sub txtCrsTune0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCrsTune0.TextChanged


        ' Any non-digit character resets the whole text to "0", for example "7a" becomes "0".
        ' Setting Text raises this handler again, and "0" passes.
        For Each c As Char In txtCrsTune0.Text

            If c > "9" Or c < "0" Then

                txtCrsTune0.Text = "0"
            End If
        Next

        ' Digits-only text over 67 is clamped, so "99" becomes 67. Empty text gives Val 0 and is
        ' left as it is.
        If Val(txtCrsTune0.Text) > 67 Then txtCrsTune0.Text = 67

        If Val(txtCrsTune0.Text) < 0 Then txtCrsTune0.Text = 0
    End Sub

    Private Sub txtCrsTune1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCrsTune1.TextChanged


        ' Same digit check and 0 to 67 clamp as the first coarse tune box.
        For Each c As Char In txtCrsTune1.Text

            If c > "9" Or c < "0" Then

                txtCrsTune1.Text = "0"
            End If
        Next

        If Val(txtCrsTune1.Text) > 67 Then txtCrsTune1.Text = 67

        If Val(txtCrsTune1.Text) < 0 Then txtCrsTune1.Text = 0
    End Sub

    Private Sub txtCrsTune2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCrsTune2.TextChanged


        ' Same digit check and 0 to 67 clamp as the first coarse tune box.
        For Each c As Char In txtCrsTune2.Text

            If c > "9" Or c < "0" Then

                txtCrsTune2.Text = "0"
            End If
        Next

        If Val(txtCrsTune2.Text) > 67 Then txtCrsTune2.Text = 67

        If Val(txtCrsTune2.Text) < 0 Then txtCrsTune2.Text = 0
    End Sub

    Private Sub txtCrsTune3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCrsTune3.TextChanged


        ' Same digit check and 0 to 67 clamp as the first coarse tune box.
        For Each c As Char In txtCrsTune3.Text

            If c > "9" Or c < "0" Then

                txtCrsTune3.Text = "0"
            End If
        Next

        If Val(txtCrsTune3.Text) > 67 Then txtCrsTune3.Text = 67

        If Val(txtCrsTune3.Text) < 0 Then txtCrsTune3.Text = 0
    End Sub

    Private Sub pnlNCFadsr_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlNCFadsr.Paint

        ' Clamps the six filter envelope boxes and then draws attack, decay, sustain and release
        ' as line segments scaled to the panel.
        Dim g As Graphics = e.Graphics
        Dim height As Integer = pnlNCFadsr.Height()
        Dim width As Integer = pnlNCFadsr.Width()
        Const maxCFVal As Integer = 16383
        Const maxSval As Integer = 3250
        ' Attack, decay and release can each take up to 30% of the panel width; the sustain
        ' plateau is always 10%.
        Const AXwAdjust As Double = 0.3
        Const SSwAdjust As Double = 0.1
        Dim checkVal As Double
        Dim pen1 As New Pen(Color.Blue, 3)
        'check and correct input data



        'A Value
        With cbbNCFadsrA
            ' The range check uses Val before the digit check, so "-5" becomes "0", "20000"
            ' becomes "16383", and "12x" passes the range check with Val 12 but the digit check
            ' then sets it to "0".
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > maxCFVal Then .Text = maxCFVal.ToString
            For Each c As Char In .Text
                If c > "9" Or c < "0" Then
                    .Text = "0"
                End If
            Next
        End With
        'D Value
        With cbbNCFadsrD
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > maxCFVal Then .Text = maxCFVal.ToString
            For Each c As Char In .Text
                If c > "9" Or c < "0" Then
                    .Text = "0"
                End If
            Next
        End With
        'S Value
        With cbbNCFadsrS
            ' Sustain uses the 3250 ceiling, not 16383.
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > maxSval Then .Text = maxSval.ToString
            For Each c As Char In .Text
                If c > "9" Or c < "0" Then
                    .Text = "0"
                End If
            Next
        End With

        'R Value
        With cbbNCFadsrR
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > maxCFVal Then .Text = maxCFVal.ToString
            For Each c As Char In .Text
                If c > "9" Or c < "0" Then
                    .Text = "0"
                End If
            Next
        End With

        'MAIN pVAL 
        With cbbNCFadsrPKval
            ' The peak and minimum values are clamped here but do not enter the drawing below.
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > maxSval Then .Text = maxSval.ToString
            For Each c As Char In .Text
                If c > "9" Or c < "0" Then
                    .Text = "0"
                End If
            Next
        End With
        'MAIN MIN VAL
        With cbbNCFadsrMINval
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > maxCFVal Then .Text = maxCFVal.ToString
            For Each c As Char In .Text
                If c > "9" Or c < "0" Then
                    .Text = "0"
                End If
            Next
        End With


        'Set points for drawing lines
        Dim ptA As New Point(0, height)
        ' A larger value gives a shorter segment: X = width × 0.3 × (16383 − A) / 16383. With
        ' width 400 and A = 14500, this is 120 × 1883 / 16383 ≈ 13.8, which converts to 14.
        Dim ptB As New Point(width * AXwAdjust * ((maxCFVal - Val(cbbNCFadsrA.Text)) / maxCFVal), 0)
        ' Y is measured down from the top, so a higher sustain draws higher. With S = 1500 and
        ' height 200, Y = (3250 − 1500) / 3250 × 200 ≈ 107.7, which converts to 108.
        Dim ptC As New Point(ptB.X + width * AXwAdjust * (((maxCFVal - Val(cbbNCFadsrD.Text)) / maxCFVal)), (maxSval - Val(cbbNCFadsrS.Text)) / maxSval * height)
        Dim ptD As New Point(ptC.X + width * SSwAdjust, (maxSval - Val(cbbNCFadsrS.Text)) / maxSval * height)
        ' Release runs from the end of the sustain plateau back down to the bottom edge.
        Dim ptE As New Point(ptD.X + width * AXwAdjust * (((maxCFVal - Val(cbbNCFadsrR.Text)) / maxCFVal)), height)
        'Draw Lines Here

        pen1.Color = Color.Green
        ' The segments are drawn green for attack, red for decay, blue for sustain and black for
        ' release.
        g.DrawLine(pen1, ptA, ptB)
        pen1.Color = Color.Red
        g.DrawLine(pen1, ptB, ptC)
        pen1.Color = Color.Blue
        g.DrawLine(pen1, ptC, ptD)
        pen1.Color = Color.Black
        g.DrawLine(pen1, ptD, ptE)
        ' The pen is created on every paint, so it is disposed here.
        pen1.Dispose()


    End Sub

    Private Sub cbbNCFadsrA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbNCFadsrA.TextChanged
        ' Each edit repaints the panel, which reruns the clamps in the Paint handler.
        pnlNCFadsr.Refresh()
    End Sub

    Private Sub cbbNCFadsrD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbNCFadsrD.TextChanged
        pnlNCFadsr.Refresh()
    End Sub

    Private Sub cbbNCFadsrS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbNCFadsrS.TextChanged
        pnlNCFadsr.Refresh()
    End Sub

    Private Sub cbbNCFadsrR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbNCFadsrR.TextChanged
        pnlNCFadsr.Refresh()
    End Sub


    Private Sub cbbNCFadsrA_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCFadsrA.Validating
        ' The handler leaves e.Cancel unset, so focus always leaves the box; it only forces a
        ' repaint.
        pnlNCFadsr.Refresh()


    End Sub

    Private Sub cbbNCFadsrD_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCFadsrD.Validating
        pnlNCFadsr.Refresh()
    End Sub

    Private Sub cbbNCFadsrS_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCFadsrS.Validating
        pnlNCFadsr.Refresh()
    End Sub

    Private Sub cbbNCFadsrR_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCFadsrR.Validating
        pnlNCFadsr.Refresh()
    End Sub

    Private Sub cbbNCFadsrPKval_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbNCFadsrPKval.TextChanged
        ' Keeps peak + minimum ≤ 3250 by lowering the peak. With minimum 3000 and peak 1000, the
        ' peak becomes 250. A minimum above 3250 drives the result negative, so the peak becomes
        ' 0.
        Dim correctedVal As Double = Val(cbbNCFadsrPKval.Text)
        If Val(cbbNCFadsrPKval.Text) + Val(cbbNCFadsrMINval.Text) > 3250 Then correctedVal = 3250 - Val(cbbNCFadsrMINval.Text)
        If correctedVal < 0 Then correctedVal = 0
        ' Writing Text raises this handler again, and rerunning the check on the written value
        ' yields the same value. Non-numeric text becomes "0" because Val returns 0.
        cbbNCFadsrPKval.Text = Math.Round(correctedVal).ToString

    End Sub

    Private Sub cbbNCFadsrPKval_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCFadsrPKval.Validating
        ' Same peak correction as the TextChanged handler, followed by a repaint.
        Dim correctedVal As Double = Val(cbbNCFadsrPKval.Text)
        If Val(cbbNCFadsrPKval.Text) + Val(cbbNCFadsrMINval.Text) > 3250 Then correctedVal = 3250 - Val(cbbNCFadsrMINval.Text)
        If correctedVal < 0 Then correctedVal = 0
        cbbNCFadsrPKval.Text = Math.Round(correctedVal).ToString
        pnlNCFadsr.Refresh()
    End Sub

    Private Sub cbbNCFadsrMINval_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbNCFadsrMINval.TextChanged
        ' A change to the minimum corrects the peak, not the minimum, so the minimum can still
        ' exceed 3250 up to the Paint handler's 16383 clamp.
        Dim correctedVal As Double = Val(cbbNCFadsrPKval.Text)
        If Val(cbbNCFadsrPKval.Text) + Val(cbbNCFadsrMINval.Text) > 3250 Then correctedVal = 3250 - Val(cbbNCFadsrMINval.Text)
        If correctedVal < 0 Then correctedVal = 0
        cbbNCFadsrPKval.Text = Math.Round(correctedVal).ToString

    End Sub

    Private Sub cbbNCFadsrMINval_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCFadsrMINval.Validating
        ' Same peak correction on leaving the minimum box, followed by a repaint.
        Dim correctedVal As Double = Val(cbbNCFadsrPKval.Text)
        If Val(cbbNCFadsrPKval.Text) + Val(cbbNCFadsrMINval.Text) > 3250 Then correctedVal = 3250 - Val(cbbNCFadsrMINval.Text)
        If correctedVal < 0 Then correctedVal = 0
        cbbNCFadsrPKval.Text = Math.Round(correctedVal).ToString
        pnlNCFadsr.Refresh()
    End Sub
End Class
