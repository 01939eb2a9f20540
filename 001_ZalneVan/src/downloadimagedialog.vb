''' <summary>
''' Downloads a picture from a web address into a file that the user chooses.
''' </summary>
Public Class downloadimagedialog

    ''' <summary>
    ''' A bad address fails before the save dialog, and WebClient removes what a failed
    ''' download had begun to write, so an error leaves no file.
    ''' </summary>
    Private Sub downloadb_Click(sender As Object, e As EventArgs) Handles downloadb.Click
        Try
            Dim address As New Uri(addresstextbox.Text)
            Dim d As New SaveFileDialog
            d.FileName = System.IO.Path.GetFileName(address.LocalPath)
            d.Filter = "Joint Photographic Experts Group (*.jpg, *.jpeg, *.jpe)|*.jpg; *.jpeg; *.jpe|Windows Bitmap (*.bmp)|*.bmp|Graphics Interchange Format (*.gif)|*.gif|Tagged Image File Format (*.tiff, *.tif)|*.tiff; *.tif|Portable Network Graphics (*.png)|*.png|Scalable Vector Graphics (*.svg)|*.svg|All supported formats (*.jpg, *.jpeg, *.jpe, *.bmp, *.gif, *.tiff, *.tif, *.png, *.svg)|*.jpg; *.jpeg; *.jpe; *.bmp; *.gif; *.tiff; *.tif; *.png; *.svg"
            d.FilterIndex = 7
            If d.ShowDialog() = DialogResult.OK Then
                Dim client As New System.Net.WebClient
                client.DownloadFile(address, d.FileName)
                MessageBox.Show("The image was saved to " & d.FileName, "Image downloaded")
            End If
        Catch ex As Exception
            MessageBox.Show("An error was occured when we tried to download your image. Please check the web address. The error details: " & ex.Message & " We're sorry.", "Downloading image error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
End Class
