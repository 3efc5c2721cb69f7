<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgComStatistics
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblErr = New System.Windows.Forms.Label
        Me.lblRx = New System.Windows.Forms.Label
        Me.lblTx = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblChkSumErr = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblParityErr = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblByteCountErr = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblWrongCommand = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblDelimiterErr = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblTooManyPreambles = New System.Windows.Forms.Label
        Me.lblInputBufOverflow = New System.Windows.Forms.Label
        Me.lblTimeouts = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.lblRetries = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(240, 415)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblRetries)
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.GroupBox1.Controls.Add(Me.lblErr)
        Me.GroupBox1.Controls.Add(Me.lblRx)
        Me.GroupBox1.Controls.Add(Me.lblTx)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(294, 133)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Overview"
        '
        'lblErr
        '
        Me.lblErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblErr.Location = New System.Drawing.Point(173, 68)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(99, 25)
        Me.lblErr.TabIndex = 5
        Me.lblErr.Text = "0"
        Me.lblErr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRx
        '
        Me.lblRx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRx.Location = New System.Drawing.Point(173, 43)
        Me.lblRx.Name = "lblRx"
        Me.lblRx.Size = New System.Drawing.Size(99, 25)
        Me.lblRx.TabIndex = 4
        Me.lblRx.Text = "0"
        Me.lblRx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTx
        '
        Me.lblTx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTx.Location = New System.Drawing.Point(173, 18)
        Me.lblTx.Name = "lblTx"
        Me.lblTx.Size = New System.Drawing.Size(99, 25)
        Me.lblTx.TabIndex = 3
        Me.lblTx.Text = "0"
        Me.lblTx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Com Errors:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Received Frames (Rx):"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Send frames (Tx):"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblChkSumErr)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.lblParityErr)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.lblByteCountErr)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.lblWrongCommand)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.lblDelimiterErr)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblTooManyPreambles)
        Me.GroupBox2.Controls.Add(Me.lblInputBufOverflow)
        Me.GroupBox2.Controls.Add(Me.lblTimeouts)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(294, 232)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Communication Error Details"
        '
        'lblChkSumErr
        '
        Me.lblChkSumErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblChkSumErr.Location = New System.Drawing.Point(176, 193)
        Me.lblChkSumErr.Name = "lblChkSumErr"
        Me.lblChkSumErr.Size = New System.Drawing.Size(99, 25)
        Me.lblChkSumErr.TabIndex = 21
        Me.lblChkSumErr.Text = "0"
        Me.lblChkSumErr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 199)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Checksum Error:"
        '
        'lblParityErr
        '
        Me.lblParityErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblParityErr.Location = New System.Drawing.Point(176, 168)
        Me.lblParityErr.Name = "lblParityErr"
        Me.lblParityErr.Size = New System.Drawing.Size(99, 25)
        Me.lblParityErr.TabIndex = 19
        Me.lblParityErr.Text = "0"
        Me.lblParityErr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 174)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Parity Error:"
        '
        'lblByteCountErr
        '
        Me.lblByteCountErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblByteCountErr.Location = New System.Drawing.Point(176, 143)
        Me.lblByteCountErr.Name = "lblByteCountErr"
        Me.lblByteCountErr.Size = New System.Drawing.Size(99, 25)
        Me.lblByteCountErr.TabIndex = 17
        Me.lblByteCountErr.Text = "0"
        Me.lblByteCountErr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 149)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Byte Count Error:"
        '
        'lblWrongCommand
        '
        Me.lblWrongCommand.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWrongCommand.Location = New System.Drawing.Point(176, 118)
        Me.lblWrongCommand.Name = "lblWrongCommand"
        Me.lblWrongCommand.Size = New System.Drawing.Size(99, 25)
        Me.lblWrongCommand.TabIndex = 15
        Me.lblWrongCommand.Text = "0"
        Me.lblWrongCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Wrong Command:"
        '
        'lblDelimiterErr
        '
        Me.lblDelimiterErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDelimiterErr.Location = New System.Drawing.Point(176, 93)
        Me.lblDelimiterErr.Name = "lblDelimiterErr"
        Me.lblDelimiterErr.Size = New System.Drawing.Size(99, 25)
        Me.lblDelimiterErr.TabIndex = 13
        Me.lblDelimiterErr.Text = "0"
        Me.lblDelimiterErr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Delimiter Error:"
        '
        'lblTooManyPreambles
        '
        Me.lblTooManyPreambles.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTooManyPreambles.Location = New System.Drawing.Point(176, 68)
        Me.lblTooManyPreambles.Name = "lblTooManyPreambles"
        Me.lblTooManyPreambles.Size = New System.Drawing.Size(99, 25)
        Me.lblTooManyPreambles.TabIndex = 11
        Me.lblTooManyPreambles.Text = "0"
        Me.lblTooManyPreambles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInputBufOverflow
        '
        Me.lblInputBufOverflow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInputBufOverflow.Location = New System.Drawing.Point(176, 43)
        Me.lblInputBufOverflow.Name = "lblInputBufOverflow"
        Me.lblInputBufOverflow.Size = New System.Drawing.Size(99, 25)
        Me.lblInputBufOverflow.TabIndex = 10
        Me.lblInputBufOverflow.Text = "0"
        Me.lblInputBufOverflow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimeouts
        '
        Me.lblTimeouts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimeouts.Location = New System.Drawing.Point(176, 18)
        Me.lblTimeouts.Name = "lblTimeouts"
        Me.lblTimeouts.Size = New System.Drawing.Size(99, 25)
        Me.lblTimeouts.TabIndex = 9
        Me.lblTimeouts.Text = "0"
        Me.lblTimeouts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(19, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Too many Preambles:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(19, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Input Buffer Overflow:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Timeouts:"
        '
        'btnReset
        '
        Me.btnReset.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnReset.Location = New System.Drawing.Point(125, 415)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(67, 23)
        Me.btnReset.TabIndex = 3
        Me.btnReset.Text = "Reset"
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnUpdate.Location = New System.Drawing.Point(12, 415)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(67, 23)
        Me.btnUpdate.TabIndex = 4
        Me.btnUpdate.Text = "Update"
        '
        'lblRetries
        '
        Me.lblRetries.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRetries.Location = New System.Drawing.Point(173, 93)
        Me.lblRetries.Name = "lblRetries"
        Me.lblRetries.Size = New System.Drawing.Size(99, 25)
        Me.lblRetries.TabIndex = 7
        Me.lblRetries.Text = "0"
        Me.lblRetries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(16, 99)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(43, 13)
        Me.Label101.TabIndex = 6
        Me.Label101.Text = "Retries:"
        '
        'dlgComStatistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 471)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgComStatistics"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Communication Statistics"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblErr As System.Windows.Forms.Label
    Friend WithEvents lblRx As System.Windows.Forms.Label
    Friend WithEvents lblTx As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTooManyPreambles As System.Windows.Forms.Label
    Friend WithEvents lblInputBufOverflow As System.Windows.Forms.Label
    Friend WithEvents lblTimeouts As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblParityErr As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblByteCountErr As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblWrongCommand As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblDelimiterErr As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblChkSumErr As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents lblRetries As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label

End Class
