Public Class StartTests

    <Fact>
    Public Sub StartFillsListsAndSetsDefaults()
        Using editor = ShowEditor()
            Assert.Equal("GateMan I Patch Editor ver. 1.0.1", editor.Text)
            Assert.Equal(128, editor.cbbPWMConfig0.Items.Count)
            Assert.Equal("127", editor.cbbPWMConfig3.Items(127))
            Assert.Equal(32, editor.cbbNoiseBW2.Items.Count)
            Assert.Equal(16300, editor.cbbNCAadsrMINval.Items(163))
            Assert.Equal(33, editor.cbbNCFadsrPKval.Items.Count)
            Assert.Equal(68, editor.cbbTRANSPOSE.Items.Count)
            Assert.Equal(My.Computer.Ports.SerialPortNames.Count, editor.cbbCOMPorts.Items.Count)
            Assert.Equal("14500", editor.cbbNCFadsrA.Text)
            Assert.Equal("1500", editor.cbbNCFadsrS.Text)
            Assert.Equal("2000", editor.cbbNCAadsrR.Text)
            Assert.Equal(0, editor.dudPWMsrc1.SelectedIndex)
            Assert.Equal("TRI", editor.dudWaveform3.Text)
            For Each source In {editor.cbbNCFadsrPKmodSRC, editor.cbbNCFadsrSUSmodSRC, editor.cbbNCAadsrPKmodSRC, editor.cbbNCAadsrSUSmodSRC}
                Assert.Equal(New Object() {"Config Val", "Chan Press", "Velocity", "Mod Wheel"}, source.Items.Cast(Of Object)())
            Next
        End Using
    End Sub

End Class
