''' <summary>
''' Dialog form whose OK and Cancel handlers set the matching DialogResult and then close it, so
''' code that opened it with ShowDialog can tell which choice ended it.
''' </summary>
Public Class fileinfodialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub fileinfotlp_Paint(sender As Object, e As PaintEventArgs) Handles fileinfotlp.Paint
    End Sub
End Class
