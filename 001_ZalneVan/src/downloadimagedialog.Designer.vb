<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class downloadimagedialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.titledownloadlabel = New System.Windows.Forms.Label()
        Me.addresslabel = New System.Windows.Forms.Label()
        Me.addresstextbox = New System.Windows.Forms.TextBox()
        Me.downloadb = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'titledownloadlabel
        '
        Me.titledownloadlabel.AutoSize = True
        Me.titledownloadlabel.Font = New System.Drawing.Font("Segoe UI Light", 19.25!)
        Me.titledownloadlabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.titledownloadlabel.Location = New System.Drawing.Point(8, 4)
        Me.titledownloadlabel.Name = "titledownloadlabel"
        Me.titledownloadlabel.Size = New System.Drawing.Size(230, 36)
        Me.titledownloadlabel.TabIndex = 0
        Me.titledownloadlabel.Text = "DOWNLOAD IMAGE"
        '
        'addresslabel
        '
        Me.addresslabel.AutoSize = True
        Me.addresslabel.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.addresslabel.Location = New System.Drawing.Point(12, 52)
        Me.addresslabel.Name = "addresslabel"
        Me.addresslabel.Size = New System.Drawing.Size(150, 20)
        Me.addresslabel.TabIndex = 1
        Me.addresslabel.Text = "Image web address:"
        '
        'addresstextbox
        '
        Me.addresstextbox.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.addresstextbox.Location = New System.Drawing.Point(12, 76)
        Me.addresstextbox.Name = "addresstextbox"
        Me.addresstextbox.Size = New System.Drawing.Size(420, 27)
        Me.addresstextbox.TabIndex = 2
        '
        'downloadb
        '
        Me.downloadb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.downloadb.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.downloadb.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.downloadb.Location = New System.Drawing.Point(332, 114)
        Me.downloadb.Name = "downloadb"
        Me.downloadb.Size = New System.Drawing.Size(100, 30)
        Me.downloadb.TabIndex = 3
        Me.downloadb.Text = "Download"
        '
        'downloadimagedialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(444, 156)
        Me.Controls.Add(Me.titledownloadlabel)
        Me.Controls.Add(Me.addresslabel)
        Me.Controls.Add(Me.addresstextbox)
        Me.Controls.Add(Me.downloadb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "downloadimagedialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Download image"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titledownloadlabel As System.Windows.Forms.Label
    Friend WithEvents addresslabel As System.Windows.Forms.Label
    Friend WithEvents addresstextbox As System.Windows.Forms.TextBox
    Friend WithEvents downloadb As System.Windows.Forms.Button

End Class
