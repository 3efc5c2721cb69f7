''' <summary>
''' Dialog whose OK button closes it with an OK result, and whose Reset and Update buttons pass the
''' work to the default frmMain instance's ComStatus methods.
''' </summary>
Public Class dlgComStatistics

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' DialogResult is set before Close so a ShowDialog caller receives OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Reset is followed by an update so the cleared status shows without a separate Update
        ' click.
        My.Forms.frmMain.ResetComStatus()
        My.Forms.frmMain.UpdateComStatus()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Refreshes the status without clearing it, unlike btnReset.
        My.Forms.frmMain.UpdateComStatus()
    End Sub
End Class
