''' <summary>
''' The slideshow interval, shown in seconds and kept in interval.pvsf in milliseconds, and the
''' fade on previous, kept in effect.pvsf. MainWindow.advancedb_Click sets NumericUpDown1.
''' </summary>
Public Class settingsdialog

    Private Sub settingsdialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        effectcheckbox.Checked = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\effect.pvsf") = "true"
    End Sub

    ''' <summary>
    ''' Writes both files and has the viewer read them again at once through ReloadSettings.
    ''' </summary>
    Private Sub savesettingsb_Click(sender As Object, e As EventArgs) Handles savesettingsb.Click
        System.IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\interval.pvsf", Convert.ToInt32(NumericUpDown1.Value * 1000).ToString)
        System.IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\effect.pvsf", If(effectcheckbox.Checked, "true", "false"))
        MainWindow.ReloadSettings()
        Me.Close()
    End Sub
End Class
