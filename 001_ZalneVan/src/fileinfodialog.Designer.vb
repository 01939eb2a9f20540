<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fileinfodialog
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
        Me.fileinfotlp = New System.Windows.Forms.TableLayoutPanel()
        Me.filesizelabel = New System.Windows.Forms.Label()
        Me.extensiondescriptionlabel = New System.Windows.Forms.Label()
        Me.filetypelabel = New System.Windows.Forms.Label()
        Me.datecreatedlabel = New System.Windows.Forms.Label()
        Me.datemodifiedlabel = New System.Windows.Forms.Label()
        Me.titlefileinfolabel = New System.Windows.Forms.Label()
        Me.fileinfotlp.SuspendLayout()
        Me.SuspendLayout()
        '
        'fileinfotlp
        '
        Me.fileinfotlp.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.fileinfotlp.ColumnCount = 2
        Me.fileinfotlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 248.0!))
        Me.fileinfotlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 624.0!))
        Me.fileinfotlp.Controls.Add(Me.filesizelabel, 0, 1)
        Me.fileinfotlp.Controls.Add(Me.extensiondescriptionlabel, 0, 3)
        Me.fileinfotlp.Controls.Add(Me.filetypelabel, 0, 2)
        Me.fileinfotlp.Controls.Add(Me.datecreatedlabel, 1, 1)
        Me.fileinfotlp.Controls.Add(Me.datemodifiedlabel, 1, 2)
        Me.fileinfotlp.Controls.Add(Me.titlefileinfolabel, 0, 0)
        Me.fileinfotlp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fileinfotlp.Location = New System.Drawing.Point(0, 0)
        Me.fileinfotlp.Name = "fileinfotlp"
        Me.fileinfotlp.RowCount = 4
        Me.fileinfotlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.fileinfotlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.fileinfotlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.fileinfotlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.fileinfotlp.Size = New System.Drawing.Size(532, 122)
        Me.fileinfotlp.TabIndex = 85
        '
        'filesizelabel
        '
        Me.filesizelabel.AutoSize = True
        Me.filesizelabel.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.filesizelabel.Location = New System.Drawing.Point(4, 40)
        Me.filesizelabel.Name = "filesizelabel"
        Me.filesizelabel.Size = New System.Drawing.Size(62, 20)
        Me.filesizelabel.TabIndex = 1
        Me.filesizelabel.Text = "File Size:"
        '
        'extensiondescriptionlabel
        '
        Me.extensiondescriptionlabel.AutoSize = True
        Me.extensiondescriptionlabel.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.extensiondescriptionlabel.Location = New System.Drawing.Point(4, 94)
        Me.extensiondescriptionlabel.Name = "extensiondescriptionlabel"
        Me.extensiondescriptionlabel.Size = New System.Drawing.Size(136, 20)
        Me.extensiondescriptionlabel.TabIndex = 5
        Me.extensiondescriptionlabel.Text = "File type description:"
        '
        'filetypelabel
        '
        Me.filetypelabel.AutoSize = True
        Me.filetypelabel.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.filetypelabel.Location = New System.Drawing.Point(4, 67)
        Me.filetypelabel.Name = "filetypelabel"
        Me.filetypelabel.Size = New System.Drawing.Size(64, 20)
        Me.filetypelabel.TabIndex = 3
        Me.filetypelabel.Text = "File type:"
        '
        'datecreatedlabel
        '
        Me.datecreatedlabel.AutoSize = True
        Me.datecreatedlabel.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.datecreatedlabel.Location = New System.Drawing.Point(253, 40)
        Me.datecreatedlabel.Name = "datecreatedlabel"
        Me.datecreatedlabel.Size = New System.Drawing.Size(94, 20)
        Me.datecreatedlabel.TabIndex = 2
        Me.datecreatedlabel.Text = "Date Created:"
        '
        'datemodifiedlabel
        '
        Me.datemodifiedlabel.AutoSize = True
        Me.datemodifiedlabel.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.datemodifiedlabel.Location = New System.Drawing.Point(253, 67)
        Me.datemodifiedlabel.Name = "datemodifiedlabel"
        Me.datemodifiedlabel.Size = New System.Drawing.Size(99, 20)
        Me.datemodifiedlabel.TabIndex = 4
        Me.datemodifiedlabel.Text = "Date modified:"
        '
        'titlefileinfolabel
        '
        Me.titlefileinfolabel.AutoSize = True
        Me.titlefileinfolabel.Font = New System.Drawing.Font("Segoe UI Light", 19.25!)
        Me.titlefileinfolabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.titlefileinfolabel.Location = New System.Drawing.Point(4, 1)
        Me.titlefileinfolabel.Name = "titlefileinfolabel"
        Me.titlefileinfolabel.Size = New System.Drawing.Size(121, 36)
        Me.titlefileinfolabel.TabIndex = 0
        Me.titlefileinfolabel.Text = "FILE INFO"
        '
        'fileinfodialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(532, 122)
        Me.Controls.Add(Me.fileinfotlp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fileinfodialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.fileinfotlp.ResumeLayout(False)
        Me.fileinfotlp.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fileinfotlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents filesizelabel As System.Windows.Forms.Label
    Friend WithEvents extensiondescriptionlabel As System.Windows.Forms.Label
    Friend WithEvents filetypelabel As System.Windows.Forms.Label
    Friend WithEvents datecreatedlabel As System.Windows.Forms.Label
    Friend WithEvents datemodifiedlabel As System.Windows.Forms.Label
    Friend WithEvents titlefileinfolabel As System.Windows.Forms.Label

End Class
