' Stand-in for the device that CTMVConfigTool talks to over its serial port. It reads request frames
' (0xFF preambles, delimiter 0x02, address, command, byte count n, n data bytes, checksum) from standard
' input and answers each on standard output: five 0xFF preambles, delimiter 0x06, the request's address
' and command, byte count n+2, status bytes 0 and 0, the request's n data bytes, and the checksum (XOR of
' every byte from the delimiter through the last data byte). socat puts it on the far end of a pseudo-terminal.
Module Program

    Private ReadOnly input As IO.Stream = Console.OpenStandardInput()

    ' The next byte of the request; the stand-in ends when its input does.
    Private Function NextByte() As Byte
        Dim b As Integer = input.ReadByte()
        If b < 0 Then End
        Return CByte(b)
    End Function

    Sub Main()
        Dim output As IO.Stream = Console.OpenStandardOutput()
        Do
            Do Until NextByte() = &H2
            Loop
            Dim address As Byte = NextByte(), command As Byte = NextByte(), count As Byte = NextByte()
            Dim reply As New List(Of Byte)(New Byte() {&H6, address, command, CByte(count + 2), 0, 0})
            For i As Integer = 1 To count
                reply.Add(NextByte())
            Next
            NextByte() ' the request's checksum
            reply.Add(reply.Aggregate(Function(a, b) a Xor b))
            reply.InsertRange(0, New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF})
            output.Write(reply.ToArray(), 0, reply.Count)
            output.Flush()
        Loop
    End Sub
End Module
