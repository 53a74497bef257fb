' Saves and loads a synth patch as a flat binary file whose layout is set only by the order of the
' calls. The save handler writes one byte per saveparm call from the form's controls. The open
' handler reads the same sequence back with ReadByte into the same controls. Wide values go out as
' a pair of bytes and are rebuilt on load as first*128 + second, with fine tune offset by 4095.
' Any field added, removed or reordered in one handler must be mirrored in the other, or every
' later field loads shifted.
Partial Public Class GateMan_I_Patch_Editor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes 78 bytes in a fixed order when the user confirms a file name. Each value passes
    ''' through saveparm's Byte parameter, which forces a conversion. Val returns 0 for text with no
    ''' leading number, and fractional values round to the nearest even integer. Anything below 0 or
    ''' above 255, including a SelectedIndex of -1 when nothing is selected, raises
    ''' OverflowException.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        lblPatchName.Text = SaveFileDialog1.FileName
        ' OpenFile on a save dialog creates the chosen file and replaces any previous content, so
        ' an older, longer patch leaves no stale bytes behind.
        Dim st As IO.Stream = SaveFileDialog1.OpenFile
        saveparm(Val(txtCrsTune0.Text), st)
        saveparm(Val(txtCrsTune1.Text), st)
        saveparm(Val(txtCrsTune2.Text), st)
        saveparm(Val(txtCrsTune3.Text), st)
        ' Fine tune is shifted up by 4095 before being split, so a negative slider value is stored
        ' as a non-negative number. For example, -100 is stored as 3995, and the loader subtracts
        ' the same 4095.
        saveparm(hi(tbFineTune0.Value + 4095), st)
        saveparm(lo(tbFineTune0.Value + 4095), st)
        saveparm(hi(tbFineTune1.Value + 4095), st)
        saveparm(lo(tbFineTune1.Value + 4095), st)
        saveparm(hi(tbFineTune2.Value + 4095), st)
        saveparm(lo(tbFineTune2.Value + 4095), st)
        saveparm(hi(tbFineTune3.Value + 4095), st)
        saveparm(lo(tbFineTune3.Value + 4095), st)
        ' These lists are stored by index rather than by text, so reordering their items changes
        ' what existing saved files mean.
        saveparm(dudWaveform0.SelectedIndex, st)
        saveparm(dudWaveform1.SelectedIndex, st)
        saveparm(dudWaveform2.SelectedIndex, st)
        saveparm(dudWaveform3.SelectedIndex, st)
        saveparm(Val(cbbTRANSPOSE.Text), st)
        saveparm(Val(cbbAMPLIFIER.Text), st)
        saveparm(hi(tbLev0.Value), st)
        saveparm(lo(tbLev0.Value), st)
        saveparm(hi(tbLev1.Value), st)
        saveparm(lo(tbLev1.Value), st)
        saveparm(hi(tbLev2.Value), st)
        saveparm(lo(tbLev2.Value), st)
        saveparm(hi(tbLev3.Value), st)
        saveparm(lo(tbLev3.Value), st)
        saveparm(hi(tbPortTime0.Value), st)
        saveparm(lo(tbPortTime0.Value), st)
        saveparm(hi(tbPortTime1.Value), st)
        saveparm(lo(tbPortTime1.Value), st)
        saveparm(hi(tbPortTime2.Value), st)
        saveparm(lo(tbPortTime2.Value), st)
        saveparm(hi(tbPortTime3.Value), st)
        saveparm(lo(tbPortTime3.Value), st)
        saveparm(hi(Val(cbbNCFadsrA.Text)), st)
        saveparm(lo(Val(cbbNCFadsrA.Text)), st)
        saveparm(hi(Val(cbbNCFadsrD.Text)), st)
        saveparm(lo(Val(cbbNCFadsrD.Text)), st)
        saveparm(hi(Val(cbbNCFadsrS.Text)), st)
        saveparm(lo(Val(cbbNCFadsrS.Text)), st)
        saveparm(hi(Val(cbbNCFadsrR.Text)), st)
        saveparm(lo(Val(cbbNCFadsrR.Text)), st)
        saveparm(hi(Val(cbbNCFadsrPKval.Text)), st)
        saveparm(lo(Val(cbbNCFadsrPKval.Text)), st)
        saveparm(hi(Val(cbbNCFadsrMINval.Text)), st)
        saveparm(lo(Val(cbbNCFadsrMINval.Text)), st)
        saveparm(cbbNCFadsrPKmodSRC.SelectedIndex, st)
        saveparm(cbbNCFadsrSUSmodSRC.SelectedIndex, st)
        saveparm(hi(Val(cbbNCAadsrA.Text)), st)
        saveparm(lo(Val(cbbNCAadsrA.Text)), st)
        saveparm(hi(Val(cbbNCAadsrD.Text)), st)
        saveparm(lo(Val(cbbNCAadsrD.Text)), st)
        saveparm(hi(Val(cbbNCAadsrS.Text)), st)
        saveparm(lo(Val(cbbNCAadsrS.Text)), st)
        saveparm(hi(Val(cbbNCAadsrR.Text)), st)
        saveparm(lo(Val(cbbNCAadsrR.Text)), st)
        saveparm(cbbNCAadsrPKmodSRC.SelectedIndex, st)
        saveparm(cbbNCAadsrSUSmodSRC.SelectedIndex, st)
        saveparm(dudPWMsrc0.SelectedIndex, st)
        saveparm(dudPWMsrc1.SelectedIndex, st)
        saveparm(dudPWMsrc2.SelectedIndex, st)
        saveparm(dudPWMsrc3.SelectedIndex, st)
        saveparm(Val(cbbPWMConfig0.Text), st)
        saveparm(Val(cbbPWMConfig1.Text), st)
        saveparm(Val(cbbPWMConfig2.Text), st)
        saveparm(Val(cbbPWMConfig3.Text), st)
        saveparm(hi(tbNoiseMod0.Value), st)
        saveparm(lo(tbNoiseMod0.Value), st)
        saveparm(hi(tbNoiseMod1.Value), st)
        saveparm(lo(tbNoiseMod1.Value), st)
        saveparm(hi(tbNoiseMod2.Value), st)
        saveparm(lo(tbNoiseMod2.Value), st)
        saveparm(hi(tbNoiseMod3.Value), st)
        saveparm(lo(tbNoiseMod3.Value), st)
        saveparm(Val(cbbNoiseBW0.Text), st)
        saveparm(Val(cbbNoiseBW1.Text), st)
        saveparm(Val(cbbNoiseBW2.Text), st)
        saveparm(Val(cbbNoiseBW3.Text), st)
        ' Closing flushes the written bytes and releases the file. It is reached only if none of
        ' the writes above threw.
        st.Close()

    End Sub
    ''' <summary>
    ''' Writes exactly one byte per call, and only element 0 of the two-element buffer is used. The
    ''' conversion to Byte happens at the call site, so range errors are raised in the caller.
    ''' </summary>
    Sub saveparm(ByVal b As Byte, ByRef f As IO.Stream)
        Dim arrByte(1) As Byte
        arrByte(0) = b
        f.Write(arrByte, 0, 1)
    End Sub

    ''' <summary>
    ''' Reads the bytes back in exactly the order SaveFileDialog1_FileOk wrote them. ReadByte
    ''' returns -1 at end of stream, so a short file puts "-1" into text fields and clears list
    ''' selections. It can also make a slider assignment throw ArgumentOutOfRangeException when the
    ''' decoded value falls outside that slider's range.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        lblPatchName.Text = OpenFileDialog1.FileName
        Dim st As IO.Stream = OpenFileDialog1.OpenFile
        txtCrsTune0.Text = st.ReadByte.ToString
        txtCrsTune1.Text = st.ReadByte.ToString
        txtCrsTune2.Text = st.ReadByte.ToString
        txtCrsTune3.Text = st.ReadByte.ToString
        Dim b, c As Integer
        b = st.ReadByte
        c = st.ReadByte
        ' Rebuilds the shifted value as first*128 + second, then removes the 4095 offset. For
        ' example, bytes 31 and 27 give 31*128 + 27 = 3995, and 3995 - 4095 = -100.
        tbFineTune0.Value = b * 128 + c - 4095
        b = st.ReadByte
        c = st.ReadByte
        tbFineTune1.Value = b * 128 + c - 4095
        b = st.ReadByte
        c = st.ReadByte
        tbFineTune2.Value = b * 128 + c - 4095
        b = st.ReadByte
        c = st.ReadByte
        tbFineTune3.Value = b * 128 + c - 4095
        ' The value labels are written only after all four sliders are set, so each one shows the
        ' number that was actually loaded.
        lblFineTune0.Text = tbFineTune0.Value.ToString
        lblFineTune1.Text = tbFineTune1.Value.ToString
        lblFineTune2.Text = tbFineTune2.Value.ToString
        lblFineTune3.Text = tbFineTune3.Value.ToString
        dudWaveform0.SelectedIndex = st.ReadByte
        dudWaveform1.SelectedIndex = st.ReadByte
        dudWaveform2.SelectedIndex = st.ReadByte
        dudWaveform3.SelectedIndex = st.ReadByte
        ' The byte goes back as its decimal text, mirroring the Val parse of this text on save.
        cbbTRANSPOSE.Text = st.ReadByte.ToString
        cbbAMPLIFIER.Text = st.ReadByte.ToString
        b = st.ReadByte
        c = st.ReadByte
        ' Levels carry no offset, so bytes 2 and 10 decode to 2*128 + 10 = 266.
        tbLev0.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbLev1.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbLev2.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbLev3.Value = b * 128 + c
        lblLev0.Text = tbLev0.Value.ToString
        lblLev1.Text = tbLev1.Value.ToString
        lblLev2.Text = tbLev2.Value.ToString
        lblLev3.Text = tbLev3.Value.ToString
        b = st.ReadByte
        c = st.ReadByte
        tbPortTime0.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbPortTime1.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbPortTime2.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbPortTime3.Value = b * 128 + c
        lblPortTime0.Text = tbPortTime0.Value.ToString
        lblPortTime1.Text = tbPortTime1.Value.ToString
        lblPortTime2.Text = tbPortTime2.Value.ToString
        lblPortTime3.Text = tbPortTime3.Value.ToString
        b = st.ReadByte
        c = st.ReadByte
        ' The envelope fields are combo boxes, so the decoded number is written back as text
        ' rather than as a slider value.
        cbbNCFadsrA.Text = (b * 128 + c).ToString
        b = st.ReadByte
        c = st.ReadByte
        cbbNCFadsrD.Text = (b * 128 + c).ToString
        b = st.ReadByte
        c = st.ReadByte
        cbbNCFadsrS.Text = (b * 128 + c).ToString
        b = st.ReadByte
        c = st.ReadByte
        cbbNCFadsrR.Text = (b * 128 + c).ToString
        b = st.ReadByte
        c = st.ReadByte
        ' MINIMUM is cleared first, so PEAK is checked against the file's MINIMUM when it is set.
        cbbNCFadsrMINval.Text = ""
        cbbNCFadsrPKval.Text = (b * 128 + c).ToString
        b = st.ReadByte
        c = st.ReadByte
        cbbNCFadsrMINval.Text = (b * 128 + c).ToString
        ' Modulation sources are restored by index, matching how they were saved.
        cbbNCFadsrPKmodSRC.SelectedIndex = st.ReadByte
        cbbNCFadsrSUSmodSRC.SelectedIndex = st.ReadByte
        b = st.ReadByte
        c = st.ReadByte
        cbbNCAadsrA.Text = (b * 128 + c).ToString
        b = st.ReadByte
        c = st.ReadByte
        cbbNCAadsrD.Text = (b * 128 + c).ToString
        b = st.ReadByte
        c = st.ReadByte
        cbbNCAadsrS.Text = (b * 128 + c).ToString
        b = st.ReadByte
        c = st.ReadByte
        cbbNCAadsrR.Text = (b * 128 + c).ToString
        ' The amplitude envelope stores no peak or minimum pair, so its two source indices follow
        ' its release value directly.
        cbbNCAadsrPKmodSRC.SelectedIndex = st.ReadByte
        cbbNCAadsrSUSmodSRC.SelectedIndex = st.ReadByte
        dudPWMsrc0.SelectedIndex = st.ReadByte
        dudPWMsrc1.SelectedIndex = st.ReadByte
        dudPWMsrc2.SelectedIndex = st.ReadByte
        dudPWMsrc3.SelectedIndex = st.ReadByte
        cbbPWMConfig0.Text = st.ReadByte.ToString
        cbbPWMConfig1.Text = st.ReadByte.ToString
        cbbPWMConfig2.Text = st.ReadByte.ToString
        cbbPWMConfig3.Text = st.ReadByte.ToString
        b = st.ReadByte
        c = st.ReadByte
        tbNoiseMod0.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbNoiseMod1.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbNoiseMod2.Value = b * 128 + c
        b = st.ReadByte
        c = st.ReadByte
        tbNoiseMod3.Value = b * 128 + c
        lblNoiseMod0.Text = tbNoiseMod0.Value.ToString
        lblNoiseMod1.Text = tbNoiseMod1.Value.ToString
        lblNoiseMod2.Text = tbNoiseMod2.Value.ToString
        lblNoiseMod3.Text = tbNoiseMod3.Value.ToString
        cbbNoiseBW0.Text = st.ReadByte.ToString
        cbbNoiseBW1.Text = st.ReadByte.ToString
        cbbNoiseBW2.Text = st.ReadByte.ToString
        cbbNoiseBW3.Text = st.ReadByte.ToString
        ' The stream is closed before the repaint, once every field has been read.
        st.Close()
        ' Repaints both envelope panels now that all of their fields hold the loaded values.
        pnlNCFadsr.Refresh()
        pnlNCAadsr.Refresh()
    End Sub

    ''' <summary>
    ''' Only shows the dialog. The loading itself happens in OpenFileDialog1_FileOk when the user
    ''' confirms a file, and nothing is read if the dialog is cancelled.
    ''' </summary>
    Private Sub btnLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOAD.Click
        OpenFileDialog1.ShowDialog()
    End Sub
End Class
