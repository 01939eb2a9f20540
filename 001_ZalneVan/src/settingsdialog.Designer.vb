<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settingsdialog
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
        Me.titlesettingslabel = New System.Windows.Forms.Label()
        Me.intervallabel = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.effectcheckbox = New System.Windows.Forms.CheckBox()
        Me.savesettingsb = New System.Windows.Forms.Button()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'titlesettingslabel
        '
        Me.titlesettingslabel.AutoSize = True
        Me.titlesettingslabel.Font = New System.Drawing.Font("Segoe UI Light", 19.25!)
        Me.titlesettingslabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.titlesettingslabel.Location = New System.Drawing.Point(8, 4)
        Me.titlesettingslabel.Name = "titlesettingslabel"
        Me.titlesettingslabel.Size = New System.Drawing.Size(121, 36)
        Me.titlesettingslabel.TabIndex = 0
        Me.titlesettingslabel.Text = "SETTINGS"
        '
        'intervallabel
        '
        Me.intervallabel.AutoSize = True
        Me.intervallabel.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.intervallabel.Location = New System.Drawing.Point(12, 52)
        Me.intervallabel.Name = "intervallabel"
        Me.intervallabel.Size = New System.Drawing.Size(200, 20)
        Me.intervallabel.TabIndex = 1
        Me.intervallabel.Text = "Slideshow interval (seconds):"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(230, 50)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(80, 27)
        Me.NumericUpDown1.TabIndex = 2
        Me.NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'effectcheckbox
        '
        Me.effectcheckbox.AutoSize = True
        Me.effectcheckbox.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.effectcheckbox.Location = New System.Drawing.Point(12, 88)
        Me.effectcheckbox.Name = "effectcheckbox"
        Me.effectcheckbox.Size = New System.Drawing.Size(260, 24)
        Me.effectcheckbox.TabIndex = 3
        Me.effectcheckbox.Text = "Fade effect on previous image"
        '
        'savesettingsb
        '
        Me.savesettingsb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.savesettingsb.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.savesettingsb.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.savesettingsb.Location = New System.Drawing.Point(230, 124)
        Me.savesettingsb.Name = "savesettingsb"
        Me.savesettingsb.Size = New System.Drawing.Size(80, 30)
        Me.savesettingsb.TabIndex = 4
        Me.savesettingsb.Text = "Save"
        '
        'settingsdialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(330, 166)
        Me.Controls.Add(Me.titlesettingslabel)
        Me.Controls.Add(Me.intervallabel)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.effectcheckbox)
        Me.Controls.Add(Me.savesettingsb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "settingsdialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titlesettingslabel As System.Windows.Forms.Label
    Friend WithEvents intervallabel As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents effectcheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents savesettingsb As System.Windows.Forms.Button

End Class
