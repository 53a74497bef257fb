Imports System.ComponentModel

Public Class EditingTests

    <Fact>
    Public Sub SliderShowsItsValue()
        Using editor = ShowEditor()
            editor.tbLev0.Value = 16383
            RaiseControlEvent(editor.tbLev0, "OnScroll", EventArgs.Empty)
            Assert.Equal("16383", editor.lblLev0.Text)
            editor.tbFineTune2.Value = -4095
            RaiseControlEvent(editor.tbFineTune2, "OnScroll", EventArgs.Empty)
            Assert.Equal("-4095", editor.lblFineTune2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CoarseTuneTakesDigitsUpTo67()
        Using editor = ShowEditor()
            editor.txtCrsTune1.Text = "1a"
            Assert.Equal("0", editor.txtCrsTune1.Text)
            editor.txtCrsTune1.Text = "99"
            Assert.Equal("67", editor.txtCrsTune1.Text)
            editor.txtCrsTune1.Text = "42"
            Assert.Equal("42", editor.txtCrsTune1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FilterEnvelopeIsClampedOnRepaint()
        Using editor = ShowEditor()
            editor.cbbNCFadsrA.Text = "20000"
            editor.cbbNCFadsrS.Text = "5000"
            editor.cbbNCFadsrR.Text = "1x"
            editor.cbbNCFadsrD.Text = "99999999999"
            editor.pnlNCFadsr.Refresh()
            Assert.Equal("16383", editor.cbbNCFadsrA.Text)
            Assert.Equal("16383", editor.cbbNCFadsrD.Text)
            Assert.Equal("3250", editor.cbbNCFadsrS.Text)
            Assert.Equal("0", editor.cbbNCFadsrR.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FilterPeakIsLoweredSoPeakAndMinimumStayWithin3250()
        Using editor = ShowEditor()
            editor.cbbNCFadsrMINval.Text = "3000"
            Assert.Equal("250", editor.cbbNCFadsrPKval.Text)
            editor.cbbNCFadsrPKval.Text = "500"
            Assert.Equal("250", editor.cbbNCFadsrPKval.Text)
            editor.cbbNCFadsrMINval.Text = "4000"
            Assert.Equal("0", editor.cbbNCFadsrPKval.Text)
            editor.cbbNCFadsrMINval.Text = "99999999999"
            Assert.Equal("0", editor.cbbNCFadsrPKval.Text)
            editor.cbbNCFadsrMINval.Text = "0"
            editor.cbbNCFadsrPKval.Text = "99999999999"
            Assert.Equal("3250", editor.cbbNCFadsrPKval.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AmplitudeEnvelopeIsClampedOnRepaint()
        Using editor = ShowEditor()
            editor.cbbNCAadsrS.Text = "20000"
            editor.cbbNCAadsrPKval.Text = "-5"
            editor.cbbNCAadsrD.Text = "abc"
            editor.cbbNCAadsrA.Text = "99999999999"
            editor.pnlNCAadsr.Refresh()
            Assert.Equal("16383", editor.cbbNCAadsrA.Text)
            Assert.Equal("16383", editor.cbbNCAadsrS.Text)
            Assert.Equal("0", editor.cbbNCAadsrPKval.Text)
            Assert.Equal("0", editor.cbbNCAadsrD.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PwmSourceOtherThanConfigValueDisablesTheConfigBox()
        Using editor = ShowEditor()
            editor.dudPWMsrc2.SelectedIndex = 1
            Assert.False(editor.cbbPWMConfig2.Enabled)
            editor.dudPWMsrc2.SelectedIndex = 0
            Assert.True(editor.cbbPWMConfig2.Enabled)
            editor.cbbPWMConfig2.Text = "200"
            RaiseControlEvent(editor.cbbPWMConfig2, "OnValidating", New CancelEventArgs())
            Assert.Equal("127", editor.cbbPWMConfig2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoiseBandwidthIsClampedOnLeave()
        Using editor = ShowEditor()
            editor.cbbNoiseBW3.Text = "40"
            RaiseControlEvent(editor.cbbNoiseBW3, "OnValidating", New CancelEventArgs())
            Assert.Equal("31", editor.cbbNoiseBW3.Text)
            editor.cbbNoiseBW3.Text = "-3"
            RaiseControlEvent(editor.cbbNoiseBW3, "OnValidating", New CancelEventArgs())
            Assert.Equal("0", editor.cbbNoiseBW3.Text)
            editor.cbbNoiseBW3.Text = "99999999999"
            RaiseControlEvent(editor.cbbNoiseBW3, "OnValidating", New CancelEventArgs())
            Assert.Equal("31", editor.cbbNoiseBW3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AmplifierShowsGainAsPowerOfTwo()
        Using editor = ShowEditor()
            editor.cbbAMPLIFIER.SelectedIndex = 3
            Assert.Equal("8", editor.lblGAIN.Text)
        End Using
    End Sub

End Class
