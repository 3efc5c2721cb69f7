''' <summary>
''' Talks to a device over the serial port ComPort and counts how each exchange went, for
''' dlgComStatistics to show. SendCommand builds a request frame, writes it to the stream it is
''' given and calls ReadReply, which counts a bad reply's fault under one counter; SendCommand adds
''' each attempt to the totals and retries. ComPort_ErrorReceived adds line errors to the same
''' counters, ResetComStatus zeroes them and UpdateComStatus copies them into the dialog's labels.
''' </summary>
Public Class frmMain

    Private Const MaxRetries As Integer = 3
    ''' <summary>
    ''' The most 0xFF preambles ReadReply skips before a reply; a 21st counts as too many.
    ''' </summary>
    Private Const MaxPreambles As Integer = 20

    ' Counts of the link to the device, shown by dlgComStatistics.
    Private ComTx, ComRx, ComErr, ComRetries, ComTimeouts, ComInputBufOverflow, ComTooManyPreambles As Integer
    Private ComDelimiterErr, ComWrongCommand, ComByteCountErr, ComParityErr, ComChkSumErr As Integer

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboPort.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
    End Sub

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Try
            If Not ComPort.IsOpen Then
                ComPort.PortName = cboPort.Text
                ComPort.Open()
            End If
            ' Command 0 with no data is the probe; any exception from opening or writing ends in
            ' the message box.
            If SendCommand(ComPort.BaseStream, 0, New Byte() {}) Then
                lblStatus.Text = "Device answered on " & ComPort.PortName
            Else
                lblStatus.Text = "No answer from the device on " & ComPort.PortName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnComStatistics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComStatistics.Click
        UpdateComStatus()
        My.Forms.dlgComStatistics.ShowDialog(Me)
    End Sub

    Private Sub ComPort_ErrorReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles ComPort.ErrorReceived
        ' Parity errors and both kinds of input overrun add to their own count and the total;
        ' other error types aren't counted.
        Select Case e.EventType
            Case System.IO.Ports.SerialError.RXParity
                ComParityErr += 1
                ComErr += 1
            Case System.IO.Ports.SerialError.RXOver, System.IO.Ports.SerialError.Overrun
                ComInputBufOverflow += 1
                ComErr += 1
        End Select
    End Sub

    Public Sub ResetComStatus()
        ComTx = 0 : ComRx = 0 : ComErr = 0 : ComRetries = 0 : ComTimeouts = 0 : ComInputBufOverflow = 0
        ComTooManyPreambles = 0 : ComDelimiterErr = 0 : ComWrongCommand = 0 : ComByteCountErr = 0
        ComParityErr = 0 : ComChkSumErr = 0
    End Sub

    Public Sub UpdateComStatus()
        With My.Forms.dlgComStatistics
            .lblTx.Text = CStr(ComTx)
            .lblRx.Text = CStr(ComRx)
            .lblErr.Text = CStr(ComErr)
            .lblRetries.Text = CStr(ComRetries)
            .lblTimeouts.Text = CStr(ComTimeouts)
            .lblInputBufOverflow.Text = CStr(ComInputBufOverflow)
            .lblTooManyPreambles.Text = CStr(ComTooManyPreambles)
            .lblDelimiterErr.Text = CStr(ComDelimiterErr)
            .lblWrongCommand.Text = CStr(ComWrongCommand)
            .lblByteCountErr.Text = CStr(ComByteCountErr)
            .lblParityErr.Text = CStr(ComParityErr)
            .lblChkSumErr.Text = CStr(ComChkSumErr)
        End With
    End Sub

    ' Sends a request frame for the command and reads the device's reply, sending it again up to
    ' MaxRetries times while the reply fails. Returns whether a whole reply without fault came.
    Friend Function SendCommand(ByVal stream As System.IO.Stream, ByVal command As Byte, ByVal data() As Byte) As Boolean
        ' Five 0xFF preambles, delimiter 0x02, address 0x80, the command and the data length;
        ' CByte throws OverflowException for more than 255 data bytes, before anything is written.
        Dim frame As New List(Of Byte)(New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF, &H2, &H80, command, CByte(data.Length)})
        frame.AddRange(data)
        ' The checksum is the XOR of every byte from the delimiter at index 5 on: command 0 with
        ' data {0x12} gives 02 Xor 80 Xor 00 Xor 01 Xor 12 = 0x91.
        frame.Add(CheckSum(frame.GetRange(5, frame.Count - 5)))
        Dim request() As Byte = frame.ToArray()
        ' Attempts 0 to 3 make four writes; only those after the first count as retries.
        For attempt As Integer = 0 To MaxRetries
            If attempt > 0 Then ComRetries += 1
            stream.Write(request, 0, request.Length)
            ComTx += 1
            If ReadReply(stream, command) Then
                ComRx += 1
                Return True
            End If
            ' Each failed reply adds to ComErr once, besides the counter ReadReply set.
            ComErr += 1
        Next
        Return False
    End Function

    ' Reads one reply and counts its fault, if any; a read with nothing to read throws TimeoutException.
    Private Function ReadReply(ByVal stream As System.IO.Stream, ByVal command As Byte) As Boolean
        Dim b As Integer
        Dim preambles As Integer = 0
        Try
            b = stream.ReadByte()
            ' With 20 preambles the next byte is still taken as the delimiter; a 21st 0xFF returns
            ' False.
            Do While b = &HFF
                preambles += 1
                If preambles > MaxPreambles Then
                    ComTooManyPreambles += 1
                    Return False
                End If
                b = stream.ReadByte()
            Loop
        Catch ex As TimeoutException
            ComTimeouts += 1
            Return False
        End Try
        ' Any other first byte, including -1 from an ended stream, is a delimiter error.
        If b <> &H6 Then
            ComDelimiterErr += 1
            Return False
        End If
        ' Delimiter, address, command, byte count, then as many bytes as the byte count says.
        Dim reply As New List(Of Byte)(New Byte() {&H6})
        Dim chk As Integer
        Try
            For i As Integer = 1 To 3
                reply.Add(CByte(stream.ReadByte()))
            Next
            ' reply(3) is the byte count, so exactly that many bytes are read; a count of 0 reads
            ' none.
            For i As Integer = 1 To reply(3)
                reply.Add(CByte(stream.ReadByte()))
            Next
            chk = stream.ReadByte()
        Catch ex As TimeoutException
            ComByteCountErr += 1
            Return False
        End Try
        If reply(2) <> command Then
            ComWrongCommand += 1
            Return False
        End If
        ' Covers delimiter through last data byte, as the request's does: 06 80 00 02 00 00 gives
        ' 0x84.
        If CheckSum(reply) <> chk Then
            ComChkSumErr += 1
            Return False
        End If
        Return True
    End Function

    Private Function CheckSum(ByVal bytes As List(Of Byte)) As Byte
        Dim sum As Byte = 0
        For Each b As Byte In bytes
            sum = sum Xor b
        Next
        Return sum
    End Function
End Class
