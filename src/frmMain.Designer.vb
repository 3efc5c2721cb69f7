<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Me.ComPort = New System.IO.Ports.SerialPort(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboPort = New System.Windows.Forms.ComboBox
        Me.btnConnect = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnComStatistics = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ComPort
        '
        Me.ComPort.BaudRate = 1200
        Me.ComPort.Parity = System.IO.Ports.Parity.Odd
        Me.ComPort.DataBits = 8
        Me.ComPort.StopBits = System.IO.Ports.StopBits.One
        Me.ComPort.ReadTimeout = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Port:"
        '
        'cboPort
        '
        Me.cboPort.Location = New System.Drawing.Point(60, 14)
        Me.cboPort.Name = "cboPort"
        Me.cboPort.Size = New System.Drawing.Size(160, 21)
        Me.cboPort.TabIndex = 1
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(230, 12)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(80, 23)
        Me.btnConnect.TabIndex = 2
        Me.btnConnect.Text = "Connect"
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(12, 45)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(298, 25)
        Me.lblStatus.TabIndex = 3
        Me.lblStatus.Text = "Not connected"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnComStatistics
        '
        Me.btnComStatistics.Location = New System.Drawing.Point(12, 80)
        Me.btnComStatistics.Name = "btnComStatistics"
        Me.btnComStatistics.Size = New System.Drawing.Size(120, 23)
        Me.btnComStatistics.TabIndex = 4
        Me.btnComStatistics.Text = "Com Statistics..."
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 115)
        Me.Controls.Add(Me.btnComStatistics)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.cboPort)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "CTMV Config Tool"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComPort As System.IO.Ports.SerialPort
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboPort As System.Windows.Forms.ComboBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnComStatistics As System.Windows.Forms.Button

End Class
