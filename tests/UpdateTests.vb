Imports System.Diagnostics
Imports System.Drawing
Imports System.Reflection
Imports System.Threading.Tasks

Public Class UpdateTests

    ''' <summary>
    ''' Makes its own pseudo-terminal line with socat; the test host runs with the modem-line
    ''' stand-in preloaded (tests/run), so the editor's SerialPort opens the line's editor end.
    ''' </summary>
    <Fact>
    Public Sub UpdateSendsThePatchAsSystemExclusiveMessages()
        ' Without the stand-in, Connect's error would open a message box that blocks the run.
        Assert.Contains("modemlines", Environment.GetEnvironmentVariable("LD_PRELOAD"))
        Dim lineDir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(lineDir)
        Dim editorEnd = Path.Combine(lineDir, "editor")
        Dim synthEnd = Path.Combine(lineDir, "synth")
        Dim received(78 * 8 - 1) As Byte
        Using line = Process.Start("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", editorEnd, synthEnd))
            Try
                For wait = 1 To 50
                    If File.Exists(editorEnd) AndAlso File.Exists(synthEnd) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.True(File.Exists(editorEnd) AndAlso File.Exists(synthEnd))
                Dim reading = Task.Run(Sub()
                                           Using synth As New FileStream(synthEnd, FileMode.Open, FileAccess.Read)
                                               Dim count = 0
                                               While count < received.Length
                                                   count += synth.Read(received, count, received.Length - count)
                                               End While
                                           End Using
                                       End Sub)
                Using editor = ShowEditor()
                    editor.cbbCOMPorts.Text = editorEnd
                    editor.txtCrsTune1.Text = "60"
                    editor.tbLev0.Value = 1000
                    editor.tbFineTune3.Value = 300
                    editor.btnUpdate.PerformClick()
                    Assert.True(reading.Wait(10000), "the synth end did not get 78 messages")
                    Assert.Equal(Color.Lime, editor.btnUpdate.BackColor)
                    Assert.True(editor.btnUpdate.Enabled)
                    ' A TRANSPOSE above 255 has no single-byte character, so the send fails part way;
                    ' the timer closes the error's message box.
                    editor.cbbTRANSPOSE.Text = "300"
                    Dim closer As New Timer With {.Interval = 300}
                    AddHandler closer.Tick, Sub() Application.OpenForms.OfType(Of Form)().Where(Function(f) f IsNot editor).ToList().ForEach(Sub(f) f.Close())
                    closer.Start()
                    editor.btnUpdate.PerformClick()
                    closer.Dispose()
                    Assert.True(editor.btnUpdate.Enabled)
                    Dim port = editor.GetType().GetProperty("serialPort", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(editor)
                    Assert.False(port.IsOpen, "the port stays open after a failed send")
                End Using
            Finally
                line.Kill()
                Directory.Delete(lineDir, True)
            End Try
        End Using
        Dim datum As New Dictionary(Of Integer, Integer)
        For message = 0 To 77
            Dim m = received.Skip(message * 8).Take(8).ToArray()
            Assert.Equal(New Byte() {&HF0, &H7F, 0, 0, 0}, m.Take(5).ToArray())
            Assert.Equal(&HF7, CInt(m(7)))
            datum.Add(m(5), m(6))
        Next
        Assert.Equal(Enumerable.Range(0, 26).Concat(Enumerable.Range(30, 52)), datum.Keys.OrderBy(Function(k) k))
        Assert.Equal(60, datum(1))
        Assert.Equal(2, datum(10))
        Assert.Equal(44, datum(11))
        Assert.Equal(7, datum(18))
        Assert.Equal(104, datum(19))
        Assert.Equal(113, datum(30))
        Assert.Equal(36, datum(31))
    End Sub

End Class
