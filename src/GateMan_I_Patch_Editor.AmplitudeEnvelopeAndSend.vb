' Edits the amplitude envelope, limits several numeric fields, and sends the whole patch over the
' serial port as one short message per parameter. The envelope panel's Paint handler first forces
' the six envelope combo boxes to plain digit strings within 0..16383, then draws the attack,
' decay, sustain and release lines from them; TextChanged and Validating handlers on those boxes
' call Refresh so the drawing follows the entries. SendPatch runs between Connect and Disconnect
' and calls sendtty for every parameter, using hi and lo to split 14-bit values into two 7-bit
' bytes. Other handlers clamp the PWM config and noise bandwidth entries and enable each PWM
' config box only while its source is on the first item.
Partial Public Class GateMan_I_Patch_Editor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The fields are cleaned here, before any point is computed, because the geometry below reads
    ''' the same Text values through Val and depends on them being within 0..16383.
    ''' </summary>
    Private Sub pnlNCAadsr_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlNCAadsr.Paint
        Dim G As Graphics
        Dim MyPen As Pen
        Dim PanelH As Integer = pnlNCAadsr.Height
        Dim PanelW As Integer = pnlNCAadsr.Width


        Dim checkVal As Double
        Dim c As Char

        G = e.Graphics
        MyPen = New Pen(Color.Blue, 3)

        ' Each box gets the same two-stage check. First Val reads the leading number and clamps
        ' it, so "20000" becomes "16383". Then the character loop sets "0" for any text that still
        ' holds a non-digit, such as "12a", "-" or "1.5". The loop enumerates the string as it was
        ' when the loop began, so setting Text inside it does not disturb the iteration.
        With cbbNCAadsrA
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 16383 Then .Text = "16383"
            For Each c In .Text
                If c > "9" Or c < "0" Then .Text = "0"
            Next
        End With

        With cbbNCAadsrD
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 16383 Then .Text = "16383"
            For Each c In .Text
                If c > "9" Or c < "0" Then .Text = "0"
            Next
        End With

        With cbbNCAadsrS
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 16383 Then .Text = "16383"
            For Each c In .Text
                If c > "9" Or c < "0" Then .Text = "0"
            Next
        End With

        With cbbNCAadsrR
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 16383 Then .Text = "16383"
            For Each c In .Text
                If c > "9" Or c < "0" Then .Text = "0"
            Next
        End With

        With cbbNCAadsrPKval
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 16383 Then .Text = "16383"
            For Each c In .Text
                If c > "9" Or c < "0" Then .Text = "0"
            Next
        End With

        With cbbNCAadsrMINval
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 16383 Then .Text = "16383"
            For Each c In .Text
                If c > "9" Or c < "0" Then .Text = "0"
            Next
        End With

        ' The Y axis grows downward, so PanelH is the bottom edge and 0 is the top. Each time
        ' segment is at most 30% of the width and shrinks as its value rises. With PanelW = 200, A
        ' = 0 gives p1.X = 60, while A = 16383 gives p1.X = 0, a vertical rise. Sustain height is
        ' (16383 - S) / 16383 of the panel, so S = 16383 draws at the top. The sustain plateau is
        ' always 10% of the width. Double results are rounded to integers when each Point is
        ' built.
        Dim p0 As Point = New Point(0, PanelH)
        Dim p1 As Point = New Point(PanelW * 0.3 * ((16383 - Val(cbbNCAadsrA.Text)) / 16383), 0)
        Dim p2 As Point = New Point((p1.X + PanelW * 0.3 * ((16383 - Val(cbbNCAadsrD.Text)) / 16383)), ((16383 - Val(cbbNCAadsrS.Text)) / 16383 * PanelH))
        Dim p3 As Point = New Point(p2.X + PanelW * 0.1, ((16383 - Val(cbbNCAadsrS.Text)) / 16383 * PanelH))
        Dim p4 As Point = New Point((p3.X + PanelW * 0.3 * ((16383 - Val(cbbNCAadsrR.Text)) / 16383)), PanelH)

        ' One pen is recoloured for each segment: green for attack, red for decay, blue for
        ' sustain and black for release. It is disposed here because a new pen is created on every
        ' paint.
        MyPen.Color = Color.Green
        G.DrawLine(MyPen, p0, p1)
        MyPen.Color = Color.Red
        G.DrawLine(MyPen, p1, p2)
        MyPen.Color = Color.Blue
        G.DrawLine(MyPen, p2, p3)
        MyPen.Color = Color.Black
        G.DrawLine(MyPen, p3, p4)
        MyPen.Dispose()

    End Sub

    ''' <summary>
    ''' A, D, S and R repaint on every keystroke. PKval and MINval repaint only through their
    ''' Validating handlers below.
    ''' </summary>
    Private Sub cbbNCAadsrA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbNCAadsrA.TextChanged
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbNCAadsrD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbNCAadsrD.TextChanged
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbNCAadsrS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbNCAadsrS.TextChanged
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbNCAadsrR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbNCAadsrR.TextChanged
        pnlNCAadsr.Refresh()
    End Sub


    ''' <summary>
    ''' Repainting on Validating runs the cleanup in the Paint handler as focus leaves the box, so a
    ''' bad entry is corrected right away.
    ''' </summary>
    Private Sub cbbNCAadsrA_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCAadsrA.Validating
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbNCAadsrD_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCAadsrD.Validating
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbNCAadsrS_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCAadsrS.Validating
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbNCAadsrR_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCAadsrR.Validating
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbNCAadsrPKval_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCAadsrPKval.Validating
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbNCAadsrMINval_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNCAadsrMINval.Validating
        pnlNCAadsr.Refresh()
    End Sub

    Private Sub cbbAMPLIFIER_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbAMPLIFIER.SelectedIndexChanged
        ' The gain label shows 2 raised to the amplifier value, so "3" displays 8.
        lblGAIN.Text = 2 ^ (Val(cbbAMPLIFIER.Text))
    End Sub

    ''' <summary>
    ''' Every parameter goes out as its own message, with address MSB 0 and the parameter index as
    ''' address LSB. Values wider than 7 bits take two consecutive indexes, high part first, then
    ''' low. Indexes are not sent in numeric order; 70..77 go before 30..69.
    ''' </summary>
    Private Sub SendPatch()

        Connect()

        ' Coarse tune is sent as one byte taken directly from the text value, with no splitting.
        sendtty(0, 0, Val(txtCrsTune0.Text))
        sendtty(0, 1, Val(txtCrsTune1.Text))
        sendtty(0, 2, Val(txtCrsTune2.Text))
        sendtty(0, 3, Val(txtCrsTune3.Text))

        ' Trackbar values are split by hi and lo so that each sent datum stays below 128.
        sendtty(0, 4, hi(tbFineTune0.Value))
        sendtty(0, 5, lo(tbFineTune0.Value))
        sendtty(0, 6, hi(tbFineTune1.Value))
        sendtty(0, 7, lo(tbFineTune1.Value))
        sendtty(0, 8, hi(tbFineTune2.Value))
        sendtty(0, 9, lo(tbFineTune2.Value))
        sendtty(0, 10, hi(tbFineTune3.Value))
        sendtty(0, 11, lo(tbFineTune3.Value))

        ' Waveform is sent as the list position of the selection, not as its text.
        sendtty(0, 12, dudWaveform0.SelectedIndex)
        sendtty(0, 13, dudWaveform1.SelectedIndex)
        sendtty(0, 14, dudWaveform2.SelectedIndex)
        sendtty(0, 15, dudWaveform3.SelectedIndex)

        sendtty(0, 16, Val(cbbTRANSPOSE.Text))
        sendtty(0, 17, Val(cbbAMPLIFIER.Text))

        sendtty(0, 18, hi(tbLev0.Value))
        sendtty(0, 19, lo(tbLev0.Value))
        sendtty(0, 20, hi(tbLev1.Value))
        sendtty(0, 21, lo(tbLev1.Value))
        sendtty(0, 22, hi(tbLev2.Value))
        sendtty(0, 23, lo(tbLev2.Value))
        sendtty(0, 24, hi(tbLev3.Value))
        sendtty(0, 25, lo(tbLev3.Value))


        sendtty(0, 70, hi(tbPortTime0.Value))
        sendtty(0, 71, lo(tbPortTime0.Value))
        sendtty(0, 72, hi(tbPortTime1.Value))
        sendtty(0, 73, lo(tbPortTime1.Value))
        sendtty(0, 74, hi(tbPortTime2.Value))
        sendtty(0, 75, lo(tbPortTime2.Value))
        sendtty(0, 76, hi(tbPortTime3.Value))
        sendtty(0, 77, lo(tbPortTime3.Value))

        ' SEND Normalized Cutoff ADSR settings
        sendtty(0, 30, hi(Val(cbbNCFadsrA.Text)))
        sendtty(0, 31, lo(Val(cbbNCFadsrA.Text)))
        sendtty(0, 32, hi(Val(cbbNCFadsrD.Text)))
        sendtty(0, 33, lo(Val(cbbNCFadsrD.Text)))
        sendtty(0, 34, hi(Val(cbbNCFadsrS.Text)))
        sendtty(0, 35, lo(Val(cbbNCFadsrS.Text)))
        sendtty(0, 36, hi(Val(cbbNCFadsrR.Text)))
        sendtty(0, 37, lo(Val(cbbNCFadsrR.Text)))
        sendtty(0, 38, hi(Val(cbbNCFadsrPKval.Text)))
        sendtty(0, 39, lo(Val(cbbNCFadsrPKval.Text)))
        sendtty(0, 40, hi(Val(cbbNCFadsrMINval.Text)))
        sendtty(0, 41, lo(Val(cbbNCFadsrMINval.Text)))

        sendtty(0, 62, cbbNCFadsrPKmodSRC.SelectedIndex)
        sendtty(0, 63, cbbNCFadsrSUSmodSRC.SelectedIndex)

        ' SEND Normalized Amplitude ADSR settings
        sendtty(0, 42, hi(Val(cbbNCAadsrA.Text)))
        sendtty(0, 43, lo(Val(cbbNCAadsrA.Text)))
        sendtty(0, 44, hi(Val(cbbNCAadsrD.Text)))
        sendtty(0, 45, lo(Val(cbbNCAadsrD.Text)))
        sendtty(0, 46, hi(Val(cbbNCAadsrS.Text)))
        sendtty(0, 47, lo(Val(cbbNCAadsrS.Text)))
        sendtty(0, 48, hi(Val(cbbNCAadsrR.Text)))
        sendtty(0, 49, lo(Val(cbbNCAadsrR.Text)))

        sendtty(0, 68, cbbNCAadsrPKmodSRC.SelectedIndex)
        sendtty(0, 69, cbbNCAadsrSUSmodSRC.SelectedIndex)

        ' send PWM source
        sendtty(0, 50, dudPWMsrc0.SelectedIndex)
        sendtty(0, 51, dudPWMsrc1.SelectedIndex)
        sendtty(0, 52, dudPWMsrc2.SelectedIndex)
        sendtty(0, 53, dudPWMsrc3.SelectedIndex)

        ' SEND PWM config settings
        sendtty(0, 78, Val(cbbPWMConfig0.Text))
        sendtty(0, 79, Val(cbbPWMConfig1.Text))
        sendtty(0, 80, Val(cbbPWMConfig2.Text))
        sendtty(0, 81, Val(cbbPWMConfig3.Text))

        ' SEND Noise Amount settings
        sendtty(0, 54, hi(tbNoiseMod0.Value))
        sendtty(0, 55, lo(tbNoiseMod0.Value))
        sendtty(0, 56, hi(tbNoiseMod1.Value))
        sendtty(0, 57, lo(tbNoiseMod1.Value))
        sendtty(0, 58, hi(tbNoiseMod2.Value))
        sendtty(0, 59, lo(tbNoiseMod2.Value))
        sendtty(0, 60, hi(tbNoiseMod3.Value))
        sendtty(0, 61, lo(tbNoiseMod3.Value))


        ' SEND Noise Bandwidth settings
        sendtty(0, 64, Val(cbbNoiseBW0.Text))
        sendtty(0, 65, Val(cbbNoiseBW1.Text))
        sendtty(0, 66, Val(cbbNoiseBW2.Text))
        sendtty(0, 67, Val(cbbNoiseBW3.Text))

        ' The loop polls until the output buffer is empty, so Disconnect is reached only after
        ' every queued byte has been handed off. Because this blocks the message loop,
        ' status.Refresh is what lets the remaining byte count repaint while waiting.
        While serialPort.BytesToWrite > 0 'wait for transmit completion
            status.Text = serialPort.BytesToWrite.ToString
            status.Refresh()
        End While

        Disconnect()

    End Sub

    ''' <summary>
    ''' hi keeps the lower 14 bits of the word, then bits 7..13, and divides by 128, giving 0..127.
    ''' For 1000 (&amp;H3E8), masking gives &amp;H380 = 896, and 896 / 128 = 7. The division is
    ''' exact because the low 7 bits were cleared. Negative input wraps through the 14-bit mask, so
    ''' -1 gives 127.
    ''' </summary>
    Function hi(ByVal word As Integer)
        Dim i As Integer
        i = word And &H3FFF
        i = i And &H3F80  ' 0011 1111 1000 0000 is part of the offset byte
        Return i / 128
    End Function

    ''' <summary>
    ''' lo keeps bits 0..6 of the word. For 1000 it returns &amp;H68 = 104, and 7 * 128 + 104
    ''' rebuilds 1000. Input above 16383 loses its upper bits in both hi and lo.
    ''' </summary>
    Function lo(ByVal word As Integer)
        Dim i As Integer
        i = word And &H3FFF
        i = i And &H7F  ' 0111 1111 is part of the offset byte
        Return i
    End Function

    ''' <summary>
    ''' The message is built as the header string, two address characters, one data character, and
    ''' Chr(247), the SysEx end byte. It is then written as a single string through the serial port.
    ''' </summary>
    Public Sub sendtty(ByVal addrMSB As Integer, ByVal addrLSB As Integer, ByVal datum As Integer)
        Dim s As String

        ' Header+addr+datum+EOX send string (header = sysex header)
        s = header & Chr(addrMSB) & Chr(addrLSB) & Chr(datum) & Chr(247)

        serialPort.Write(s)

    End Sub

    ''' <summary>
    ''' Val(.Text).ToString first strips trailing non-numeric text ("12abc" becomes "12", "abc"
    ''' becomes "0"). The clamp then keeps the value within 0..127, so it fits the single data byte
    ''' it is sent as.
    ''' </summary>
    Private Sub cbbPWMConfig0_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbPWMConfig0.Validating
        With cbbPWMConfig0
            .Text = Val(.Text).ToString
            If Val(.Text) > 127 Then .Text = "127"
            If Val(.Text) < 0 Then .Text = "0"
        End With
    End Sub

    Private Sub cbbPWMConfig1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbPWMConfig1.Validating
        With cbbPWMConfig1
            .Text = Val(.Text).ToString
            If Val(.Text) > 127 Then .Text = "127"
            If Val(.Text) < 0 Then .Text = "0"
        End With
    End Sub

    Private Sub cbbPWMConfig2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbPWMConfig2.Validating
        With cbbPWMConfig2
            .Text = Val(.Text).ToString
            If Val(.Text) > 127 Then .Text = "127"
            If Val(.Text) < 0 Then .Text = "0"
        End With
    End Sub

    Private Sub cbbPWMConfig3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbPWMConfig3.Validating
        With cbbPWMConfig3
            .Text = Val(.Text).ToString
            If Val(.Text) > 127 Then .Text = "127"
            If Val(.Text) < 0 Then .Text = "0"
        End With
    End Sub

    ''' <summary>
    ''' The PWM config box can be edited only while the first item of its source list is selected.
    ''' Any other source disables it.
    ''' </summary>
    Private Sub dudPWMsrc0_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudPWMsrc0.TextChanged
        If dudPWMsrc0.Text = dudPWMsrc0.Items(0) Then cbbPWMConfig0.Enabled = True Else cbbPWMConfig0.Enabled = False
    End Sub

    Private Sub dudPWMsrc1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudPWMsrc1.TextChanged
        If dudPWMsrc1.Text = dudPWMsrc1.Items(0) Then cbbPWMConfig1.Enabled = True Else cbbPWMConfig1.Enabled = False
    End Sub

    Private Sub dudPWMsrc2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudPWMsrc2.TextChanged
        If dudPWMsrc2.Text = dudPWMsrc2.Items(0) Then cbbPWMConfig2.Enabled = True Else cbbPWMConfig2.Enabled = False
    End Sub

    Private Sub dudPWMsrc3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudPWMsrc3.TextChanged
        If dudPWMsrc3.Text = dudPWMsrc3.Items(0) Then cbbPWMConfig3.Enabled = True Else cbbPWMConfig3.Enabled = False
    End Sub

    ''' <summary>
    ''' Noise bandwidth uses the same two-stage cleanup as the envelope fields, but is limited to
    ''' 0..31. "40" becomes "31", and "5x" becomes "0".
    ''' </summary>
    Private Sub cbbNoiseBW0_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNoiseBW0.Validating
        Dim c As Char
        Dim checkVal As Double
        With cbbNoiseBW0
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 31 Then .Text = "31"
            For Each c In .Text
                If c < "0" Or c > "9" Then .Text = "0"
            Next
        End With
    End Sub

    Private Sub cbbNoiseBW1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNoiseBW1.Validating
        Dim c As Char
        Dim checkVal As Double
        With cbbNoiseBW1
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 31 Then .Text = "31"
            For Each c In .Text
                If c < "0" Or c > "9" Then .Text = "0"
            Next
        End With
    End Sub

    Private Sub cbbNoiseBW2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNoiseBW2.Validating
        Dim c As Char
        Dim checkVal As Double
        With cbbNoiseBW2
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 31 Then .Text = "31"
            For Each c In .Text
                If c < "0" Or c > "9" Then .Text = "0"
            Next
        End With
    End Sub

    Private Sub cbbNoiseBW3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbbNoiseBW3.Validating
        Dim c As Char
        Dim checkVal As Double
        With cbbNoiseBW3
            checkVal = Val(.Text)
            If checkVal < 0 Then .Text = "0"
            If checkVal > 31 Then .Text = "31"
            For Each c In .Text
                If c < "0" Or c > "9" Then .Text = "0"
            Next
        End With
    End Sub
    ''' <summary>
    ''' This only sets the dialog title and shows the dialog modally. Its result is not read in this
    ''' handler.
    ''' </summary>
    Private Sub btnSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSAVE.Click

        With SaveFileDialog1
            .Title = "Save Patch"
            .ShowDialog()
        End With

    End Sub

End Class
