<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests share the default frmMain and dlgComStatistics instances and their counters, which is why
''' test parallelization is disabled for the assembly.
''' </summary>
Public Class ComStatisticsTests

    ' A device's reply to command 0: preambles, delimiter, address, command, byte count 2, status 0 0, checksum.
    Private Shared Function Reply(ByVal preambles As Integer, ByVal command As Byte) As Byte()
        ' The checksum for command 0 is 06 Xor 80 Xor 00 Xor 02 = 0x84, so Reply(5, 0) is twelve
        ' bytes ending in 0x84; command 1 gives 0x85.
        Dim body() As Byte = {&H6, &H80, command, 2, 0, 0}
        Return Enumerable.Repeat(CByte(&HFF), preambles).Concat(body).Concat({body.Aggregate(Function(a, b) a Xor b)}).ToArray()
    End Function

    ' Runs frmMain's exchange of command 0 against a line that answers each request with the next reply.
    Private Shared Function Exchange(ByVal ParamArray replies()() As Byte) As Boolean
        ' Counters are zeroed first because earlier tests leave theirs in the shared form.
        CTMVConfigTool.My.Forms.frmMain.ResetComStatus()
        Return CTMVConfigTool.My.Forms.frmMain.SendCommand(New DeviceStream(replies), 0, New Byte() {})
    End Function

    Private Shared Function UpdatedDialog() As dlgComStatistics
        CTMVConfigTool.My.Forms.dlgComStatistics.Show()
        ' The labels are refreshed by clicking Update once the dialog is shown.
        CTMVConfigTool.My.Forms.dlgComStatistics.btnUpdate.PerformClick()
        Return CTMVConfigTool.My.Forms.dlgComStatistics
    End Function

    Private Shared Function Shown(ByVal label As String) As String
        ' Takes the first control of that name at any depth; a name with no control throws.
        Return CTMVConfigTool.My.Forms.dlgComStatistics.Controls.Find(label, True)(0).Text
    End Function

    <Fact>
    Public Sub UpdateShowsTheFramesOfAGoodReply()
        Assert.True(Exchange(Reply(5, 0)))
        Dim dlg As dlgComStatistics = UpdatedDialog()
        Assert.Equal({"1", "1", "0"}, {dlg.lblTx.Text, dlg.lblRx.Text, dlg.lblErr.Text})
    End Sub

    <Fact>
    Public Sub ResetShowsZeros()
        ' With no replies all four attempts time out, so Tx is 4 before the reset.
        Exchange()
        Dim dlg As dlgComStatistics = UpdatedDialog()
        Assert.Equal("4", dlg.lblTx.Text)
        dlg.btnReset.PerformClick()
        For Each box As GroupBox In {dlg.GroupBox1, dlg.GroupBox2}
            For Each c As Control In box.Controls
                If c.Name.StartsWith("lbl") Then Assert.Equal("0", c.Text)
            Next
        Next
    End Sub

    <Fact>
    Public Sub OKClosesTheDialogWithOK()
        Dim dlg As dlgComStatistics = UpdatedDialog()
        dlg.OK_Button.PerformClick()
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
        Assert.False(dlg.Visible)
    End Sub

    <Fact>
    Public Sub RequestFrameHoldsPreamblesDelimiterAddressCommandByteCountDataAndChecksum()
        Dim line As New DeviceStream({Reply(5, 0)})
        Assert.True(CTMVConfigTool.My.Forms.frmMain.SendCommand(line, 0, New Byte() {&H12}))
        ' The checksum 0x91 is 02 Xor 80 Xor 00 Xor 01 Xor 12.
        Assert.Equal(New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF, &H2, &H80, 0, 1, &H12, &H91}, line.Written.ToArray())
    End Sub

    Public Shared ReadOnly Property Faults As IEnumerable(Of Object())
        Get
            Dim good() As Byte = Reply(5, 0)
            Dim badSum() As Byte = CType(good.Clone(), Byte())
            ' Flips the low bit, so 0x84 becomes 0x85 and only the checksum is wrong.
            badSum(badSum.Length - 1) = badSum(badSum.Length - 1) Xor CByte(1)
            ' Each case stops ReadReply at a different check: 21 preambles, delimiter 0x15,
            ' command 1, a reply missing its checksum byte, and a changed checksum.
            Return {New Object() {"lblTooManyPreambles", Enumerable.Repeat(CByte(&HFF), 21).ToArray()},
                    New Object() {"lblDelimiterErr", New Byte() {&HFF, &HFF, &H15}},
                    New Object() {"lblWrongCommand", Reply(5, 1)},
                    New Object() {"lblByteCountErr", good.Take(good.Length - 1).ToArray()},
                    New Object() {"lblChkSumErr", badSum}}
        End Get
    End Property

    <Theory, MemberData(NameOf(Faults))>
    Public Sub EachReplyFaultIsCountedUnderItsOwnLabelThenRetried(ByVal label As String, ByVal bad() As Byte)
        ' The good reply on the retry has 20 preambles, the most ReadReply accepts.
        Assert.True(Exchange(bad, Reply(20, 0)))
        Dim dlg As dlgComStatistics = UpdatedDialog()
        Assert.Equal("1", Shown(label))
        ' The fault labels in GroupBox2 sum to 1, so no other counter there moved.
        Assert.Equal(1, dlg.GroupBox2.Controls.Cast(Of Control)().Where(Function(c) c.Name.StartsWith("lbl")).Sum(Function(c) CInt(c.Text)))
        ' One bad and one good reply: two writes, one reply counted, one error, one retry.
        Assert.Equal({"2", "1", "1", "1"}, {dlg.lblTx.Text, dlg.lblRx.Text, dlg.lblErr.Text, dlg.lblRetries.Text})
    End Sub

    <Fact>
    Public Sub NoReplyTimesOutAndGivesUpAfterThreeRetries()
        Assert.False(Exchange())
        Dim dlg As dlgComStatistics = UpdatedDialog()
        ' Four writes, no reply, four errors and timeouts, three retries.
        Assert.Equal({"4", "0", "4", "3", "4"}, {dlg.lblTx.Text, dlg.lblRx.Text, dlg.lblErr.Text, dlg.lblRetries.Text, dlg.lblTimeouts.Text})
    End Sub
End Class

' The device's end of the line: each frame written makes the next reply readable; a read with nothing
' left to read throws TimeoutException, as the serial port's stream does after its read timeout.
Public Class DeviceStream
    Inherits IO.MemoryStream

    ''' <summary>
    ''' Every byte written, so tests can check the request frame.
    ''' </summary>
    Public ReadOnly Written As New List(Of Byte)
    Private ReadOnly replies As Queue(Of Byte())
    Private ReadOnly pending As New Queue(Of Byte)

    Public Sub New(ByVal replies As IEnumerable(Of Byte()))
        Me.replies = New Queue(Of Byte())(replies)
    End Sub

    Public Overrides Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
        Written.AddRange(buffer.Skip(offset).Take(count))
        ' Writes after the replies run out release nothing, so the following read times out.
        If replies.Count > 0 Then Array.ForEach(replies.Dequeue(), AddressOf pending.Enqueue)
    End Sub

    Public Overrides Function ReadByte() As Integer
        ' Throws rather than returning -1, the way ReadReply's catch blocks expect.
        If pending.Count = 0 Then Throw New TimeoutException()
        Return pending.Dequeue()
    End Function
End Class
