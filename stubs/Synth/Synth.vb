''' <summary>
''' Stand-in for the synthesizer at the other end of the serial line, which these machines lack.
''' It reads the line named by its argument, splits it into system-exclusive messages and prints
''' each parameter's address and value as it arrives, or which message is malformed.
''' </summary>
Module Synth

    Sub Main(ByVal args() As String)
        Dim message As New List(Of Byte)
        Dim b As Integer
        Using line As New FileStream(args(0), FileMode.Open, FileAccess.Read)
            Console.WriteLine("synth listening on " & args(0))
            b = line.ReadByte()
            While b <> -1
                ' A new start byte before the end byte leaves the message before it unfinished.
                If b = &HF0 AndAlso message.Count > 0 Then
                    Report(message)
                    message.Clear()
                End If
                message.Add(CByte(b))
                If b = &HF7 Then
                    Report(message)
                    message.Clear()
                End If
                b = line.ReadByte()
            End While
        End Using
    End Sub

    ''' <summary>
    ''' A message is F0, the header 7F 00 00 that the editor sets, two address bytes, one datum and
    ''' F7; address and datum are 7-bit data bytes.
    ''' </summary>
    Sub Report(ByVal message As List(Of Byte))
        Dim m() As Byte = message.ToArray()
        If m.Length = 8 AndAlso m(0) = &HF0 AndAlso m(1) = &H7F AndAlso m(2) = 0 AndAlso m(3) = 0 AndAlso
           m(4) < &H80 AndAlso m(5) < &H80 AndAlso m(6) < &H80 AndAlso m(7) = &HF7 Then
            Console.WriteLine("parameter {0} = {1}", m(4) * 128 + m(5), m(6))
        Else
            Console.WriteLine("malformed message: " & BitConverter.ToString(m).Replace("-", " "))
        End If
    End Sub

End Module
