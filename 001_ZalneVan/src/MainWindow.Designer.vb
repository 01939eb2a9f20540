<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainWindow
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.nextbutton = New System.Windows.Forms.Button()
        Me.prevbutton = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.filep = New System.Windows.Forms.Panel()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.windowstatep = New System.Windows.Forms.Panel()
        Me.maximiseb = New System.Windows.Forms.Button()
        Me.minimiseb = New System.Windows.Forms.Button()
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.DELETEPANEL = New System.Windows.Forms.Panel()
        Me.BLUEDELETEPANEL = New System.Windows.Forms.Panel()
        Me.deletecancelb = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.finaldeleteb = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.delete1picturebox = New System.Windows.Forms.PictureBox()
        Me.delete2picturebox = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.loadingpicturebox = New System.Windows.Forms.PictureBox()
        Me.savinglabel = New System.Windows.Forms.Label()
        Me.menup = New System.Windows.Forms.Panel()
        Me.advancedb = New System.Windows.Forms.Button()
        Me.thisimageb = New System.Windows.Forms.Button()
        Me.fileb = New System.Windows.Forms.Button()
        Me.borderpanel = New System.Windows.Forms.Panel()
        Me.thisimagep = New System.Windows.Forms.Panel()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.deleteb = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.slideshowb = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.mainpb = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StartSlideshowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotateRightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotateLeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.prntdoc = New System.Drawing.Printing.PrintDocument()
        Me.filep.SuspendLayout()
        Me.windowstatep.SuspendLayout()
        Me.DELETEPANEL.SuspendLayout()
        CType(Me.delete1picturebox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.delete2picturebox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.loadingpicturebox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menup.SuspendLayout()
        Me.thisimagep.SuspendLayout()
        CType(Me.mainpb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'nextbutton
        '
        Me.nextbutton.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.nextbutton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.nextbutton.Dock = System.Windows.Forms.DockStyle.Right
        Me.nextbutton.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.nextbutton.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Control
        Me.nextbutton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.nextbutton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.nextbutton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nextbutton.Font = New System.Drawing.Font("Segoe UI Light", 48.0!)
        Me.nextbutton.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.nextbutton.Location = New System.Drawing.Point(875, 184)
        Me.nextbutton.Name = "nextbutton"
        Me.nextbutton.Size = New System.Drawing.Size(55, 461)
        Me.nextbutton.TabIndex = 23
        Me.nextbutton.Text = ">"
        Me.nextbutton.UseVisualStyleBackColor = False
        '
        'prevbutton
        '
        Me.prevbutton.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.prevbutton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.prevbutton.Dock = System.Windows.Forms.DockStyle.Left
        Me.prevbutton.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.prevbutton.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Control
        Me.prevbutton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.prevbutton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.prevbutton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.prevbutton.Font = New System.Drawing.Font("Segoe UI Light", 48.0!)
        Me.prevbutton.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.prevbutton.Location = New System.Drawing.Point(0, 184)
        Me.prevbutton.Name = "prevbutton"
        Me.prevbutton.Size = New System.Drawing.Size(55, 461)
        Me.prevbutton.TabIndex = 26
        Me.prevbutton.Text = "<"
        Me.prevbutton.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'filep
        '
        Me.filep.Controls.Add(Me.Button15)
        Me.filep.Controls.Add(Me.Button22)
        Me.filep.Dock = System.Windows.Forms.DockStyle.Top
        Me.filep.Location = New System.Drawing.Point(0, 28)
        Me.filep.Name = "filep"
        Me.filep.Size = New System.Drawing.Size(930, 77)
        Me.filep.TabIndex = 104
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.White
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.Button15.ForeColor = System.Drawing.Color.Gray
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button15.Location = New System.Drawing.Point(106, 0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(154, 77)
        Me.Button15.TabIndex = 103
        Me.Button15.Text = "DOWNLOAD IMAGE"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.White
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button22.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.Button22.ForeColor = System.Drawing.Color.Gray
        Me.Button22.Image = CType(resources.GetObject("Button22.Image"), System.Drawing.Image)
        Me.Button22.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button22.Location = New System.Drawing.Point(0, 0)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(106, 77)
        Me.Button22.TabIndex = 101
        Me.Button22.Text = "OPEN IMAGE"
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 800
        '
        'Timer4
        '
        Me.Timer4.Interval = 1
        '
        'Timer5
        '
        Me.Timer5.Interval = 1
        '
        'windowstatep
        '
        Me.windowstatep.Controls.Add(Me.maximiseb)
        Me.windowstatep.Controls.Add(Me.minimiseb)
        Me.windowstatep.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.windowstatep.Location = New System.Drawing.Point(0, 645)
        Me.windowstatep.Name = "windowstatep"
        Me.windowstatep.Size = New System.Drawing.Size(930, 68)
        Me.windowstatep.TabIndex = 106
        Me.windowstatep.Visible = False
        '
        'maximiseb
        '
        Me.maximiseb.BackgroundImage = CType(resources.GetObject("maximiseb.BackgroundImage"), System.Drawing.Image)
        Me.maximiseb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.maximiseb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.maximiseb.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.maximiseb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.maximiseb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.maximiseb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.maximiseb.Location = New System.Drawing.Point(0, 0)
        Me.maximiseb.Name = "maximiseb"
        Me.maximiseb.Size = New System.Drawing.Size(930, 68)
        Me.maximiseb.TabIndex = 105
        Me.maximiseb.UseVisualStyleBackColor = True
        Me.maximiseb.Visible = False
        '
        'minimiseb
        '
        Me.minimiseb.BackgroundImage = CType(resources.GetObject("minimiseb.BackgroundImage"), System.Drawing.Image)
        Me.minimiseb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.minimiseb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.minimiseb.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.minimiseb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.minimiseb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.minimiseb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.minimiseb.Location = New System.Drawing.Point(0, 0)
        Me.minimiseb.Name = "minimiseb"
        Me.minimiseb.Size = New System.Drawing.Size(930, 68)
        Me.minimiseb.TabIndex = 72
        Me.minimiseb.UseVisualStyleBackColor = True
        Me.minimiseb.Visible = False
        '
        'Timer6
        '
        Me.Timer6.Interval = 1300
        '
        'DELETEPANEL
        '
        Me.DELETEPANEL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DELETEPANEL.Controls.Add(Me.BLUEDELETEPANEL)
        Me.DELETEPANEL.Controls.Add(Me.deletecancelb)
        Me.DELETEPANEL.Controls.Add(Me.Label4)
        Me.DELETEPANEL.Controls.Add(Me.finaldeleteb)
        Me.DELETEPANEL.Controls.Add(Me.Label11)
        Me.DELETEPANEL.Controls.Add(Me.Label12)
        Me.DELETEPANEL.Controls.Add(Me.Label13)
        Me.DELETEPANEL.Controls.Add(Me.Label14)
        Me.DELETEPANEL.Controls.Add(Me.delete1picturebox)
        Me.DELETEPANEL.Controls.Add(Me.delete2picturebox)
        Me.DELETEPANEL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DELETEPANEL.Location = New System.Drawing.Point(55, 495)
        Me.DELETEPANEL.Name = "DELETEPANEL"
        Me.DELETEPANEL.Size = New System.Drawing.Size(820, 150)
        Me.DELETEPANEL.TabIndex = 110
        Me.DELETEPANEL.Visible = False
        '
        'BLUEDELETEPANEL
        '
        Me.BLUEDELETEPANEL.BackColor = System.Drawing.Color.SkyBlue
        Me.BLUEDELETEPANEL.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLUEDELETEPANEL.Location = New System.Drawing.Point(0, 0)
        Me.BLUEDELETEPANEL.Name = "BLUEDELETEPANEL"
        Me.BLUEDELETEPANEL.Size = New System.Drawing.Size(818, 5)
        Me.BLUEDELETEPANEL.TabIndex = 112
        Me.BLUEDELETEPANEL.Visible = False
        '
        'deletecancelb
        '
        Me.deletecancelb.Location = New System.Drawing.Point(210, 119)
        Me.deletecancelb.Name = "deletecancelb"
        Me.deletecancelb.Size = New System.Drawing.Size(75, 27)
        Me.deletecancelb.TabIndex = 3
        Me.deletecancelb.Text = "Cancel"
        Me.deletecancelb.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Light", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(126, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 17)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Date modified: XXXX"
        '
        'finaldeleteb
        '
        Me.finaldeleteb.Location = New System.Drawing.Point(129, 119)
        Me.finaldeleteb.Name = "finaldeleteb"
        Me.finaldeleteb.Size = New System.Drawing.Size(75, 27)
        Me.finaldeleteb.TabIndex = 2
        Me.finaldeleteb.Text = "Delete"
        Me.finaldeleteb.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Light", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(126, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 17)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Date created: XXXX"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Light", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(126, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 17)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Size: XXXX Bytes"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Light", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(126, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 17)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Name: XXX"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Label14.Location = New System.Drawing.Point(124, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(202, 25)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Please confirm deletion."
        '
        'delete1picturebox
        '
        Me.delete1picturebox.Image = CType(resources.GetObject("delete1picturebox.Image"), System.Drawing.Image)
        Me.delete1picturebox.Location = New System.Drawing.Point(88, 119)
        Me.delete1picturebox.Name = "delete1picturebox"
        Me.delete1picturebox.Size = New System.Drawing.Size(30, 28)
        Me.delete1picturebox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.delete1picturebox.TabIndex = 9
        Me.delete1picturebox.TabStop = False
        '
        'delete2picturebox
        '
        Me.delete2picturebox.Location = New System.Drawing.Point(5, 7)
        Me.delete2picturebox.Name = "delete2picturebox"
        Me.delete2picturebox.Size = New System.Drawing.Size(114, 113)
        Me.delete2picturebox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.delete2picturebox.TabIndex = 11
        Me.delete2picturebox.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.PictureBox2)
        Me.Panel9.Controls.Add(Me.loadingpicturebox)
        Me.Panel9.Controls.Add(Me.savinglabel)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(55, 184)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(820, 311)
        Me.Panel9.TabIndex = 111
        Me.Panel9.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(284, 172)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(113, 50)
        Me.PictureBox2.TabIndex = 104
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'loadingpicturebox
        '
        Me.loadingpicturebox.Dock = System.Windows.Forms.DockStyle.Top
        Me.loadingpicturebox.Image = CType(resources.GetObject("loadingpicturebox.Image"), System.Drawing.Image)
        Me.loadingpicturebox.Location = New System.Drawing.Point(0, 77)
        Me.loadingpicturebox.Name = "loadingpicturebox"
        Me.loadingpicturebox.Size = New System.Drawing.Size(820, 61)
        Me.loadingpicturebox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.loadingpicturebox.TabIndex = 418
        Me.loadingpicturebox.TabStop = False
        '
        'savinglabel
        '
        Me.savinglabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.savinglabel.Font = New System.Drawing.Font("Segoe UI Light", 39.25!)
        Me.savinglabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.savinglabel.Location = New System.Drawing.Point(0, 0)
        Me.savinglabel.Name = "savinglabel"
        Me.savinglabel.Size = New System.Drawing.Size(820, 77)
        Me.savinglabel.TabIndex = 2
        Me.savinglabel.Text = "Saving..."
        Me.savinglabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'menup
        '
        Me.menup.BackColor = System.Drawing.Color.White
        Me.menup.Controls.Add(Me.advancedb)
        Me.menup.Controls.Add(Me.thisimageb)
        Me.menup.Controls.Add(Me.fileb)
        Me.menup.Dock = System.Windows.Forms.DockStyle.Top
        Me.menup.Location = New System.Drawing.Point(0, 0)
        Me.menup.Name = "menup"
        Me.menup.Size = New System.Drawing.Size(930, 28)
        Me.menup.TabIndex = 112
        '
        'advancedb
        '
        Me.advancedb.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.advancedb.Dock = System.Windows.Forms.DockStyle.Left
        Me.advancedb.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.advancedb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.advancedb.Font = New System.Drawing.Font("Segoe UI Light", 12.75!)
        Me.advancedb.ForeColor = System.Drawing.Color.Gray
        Me.advancedb.Location = New System.Drawing.Point(221, 0)
        Me.advancedb.Name = "advancedb"
        Me.advancedb.Size = New System.Drawing.Size(115, 28)
        Me.advancedb.TabIndex = 7
        Me.advancedb.Text = "SETTINGS"
        Me.advancedb.UseVisualStyleBackColor = False
        Me.advancedb.Visible = False
        '
        'thisimageb
        '
        Me.thisimageb.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.thisimageb.Dock = System.Windows.Forms.DockStyle.Left
        Me.thisimageb.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.thisimageb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.thisimageb.Font = New System.Drawing.Font("Segoe UI Light", 12.75!)
        Me.thisimageb.ForeColor = System.Drawing.Color.Gray
        Me.thisimageb.Location = New System.Drawing.Point(87, 0)
        Me.thisimageb.Name = "thisimageb"
        Me.thisimageb.Size = New System.Drawing.Size(134, 28)
        Me.thisimageb.TabIndex = 6
        Me.thisimageb.Text = "THIS IMAGE"
        Me.thisimageb.UseVisualStyleBackColor = False
        Me.thisimageb.Visible = False
        '
        'fileb
        '
        Me.fileb.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.fileb.Dock = System.Windows.Forms.DockStyle.Left
        Me.fileb.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.fileb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fileb.Font = New System.Drawing.Font("Segoe UI Light", 12.75!)
        Me.fileb.ForeColor = System.Drawing.Color.White
        Me.fileb.Location = New System.Drawing.Point(0, 0)
        Me.fileb.Name = "fileb"
        Me.fileb.Size = New System.Drawing.Size(87, 28)
        Me.fileb.TabIndex = 5
        Me.fileb.Text = "FILE"
        Me.fileb.UseVisualStyleBackColor = False
        '
        'borderpanel
        '
        Me.borderpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.borderpanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.borderpanel.Location = New System.Drawing.Point(0, 182)
        Me.borderpanel.Name = "borderpanel"
        Me.borderpanel.Size = New System.Drawing.Size(930, 2)
        Me.borderpanel.TabIndex = 113
        '
        'thisimagep
        '
        Me.thisimagep.Controls.Add(Me.Button36)
        Me.thisimagep.Controls.Add(Me.deleteb)
        Me.thisimagep.Controls.Add(Me.Button4)
        Me.thisimagep.Controls.Add(Me.Button3)
        Me.thisimagep.Controls.Add(Me.slideshowb)
        Me.thisimagep.Controls.Add(Me.Button2)
        Me.thisimagep.Controls.Add(Me.Button1)
        Me.thisimagep.Dock = System.Windows.Forms.DockStyle.Top
        Me.thisimagep.Location = New System.Drawing.Point(0, 105)
        Me.thisimagep.Name = "thisimagep"
        Me.thisimagep.Size = New System.Drawing.Size(930, 77)
        Me.thisimagep.TabIndex = 114
        Me.thisimagep.Visible = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.White
        Me.Button36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button36.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.Button36.ForeColor = System.Drawing.Color.Gray
        Me.Button36.Image = CType(resources.GetObject("Button36.Image"), System.Drawing.Image)
        Me.Button36.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button36.Location = New System.Drawing.Point(780, 0)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(101, 77)
        Me.Button36.TabIndex = 114
        Me.Button36.Text = "PRINT NOW"
        Me.Button36.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button36.UseVisualStyleBackColor = False
        '
        'deleteb
        '
        Me.deleteb.BackColor = System.Drawing.Color.White
        Me.deleteb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.deleteb.Dock = System.Windows.Forms.DockStyle.Left
        Me.deleteb.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.deleteb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.deleteb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.deleteb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deleteb.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.deleteb.ForeColor = System.Drawing.Color.Gray
        Me.deleteb.Image = CType(resources.GetObject("deleteb.Image"), System.Drawing.Image)
        Me.deleteb.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.deleteb.Location = New System.Drawing.Point(666, 0)
        Me.deleteb.Name = "deleteb"
        Me.deleteb.Size = New System.Drawing.Size(114, 77)
        Me.deleteb.TabIndex = 101
        Me.deleteb.Text = "DELETE IMAGE"
        Me.deleteb.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.deleteb.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.Button4.ForeColor = System.Drawing.Color.Gray
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(534, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(132, 77)
        Me.Button4.TabIndex = 113
        Me.Button4.Text = "LOCATE ON DISK"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.Button3.ForeColor = System.Drawing.Color.Gray
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(452, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 77)
        Me.Button3.TabIndex = 112
        Me.Button3.Text = "FILE INFO"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'slideshowb
        '
        Me.slideshowb.BackColor = System.Drawing.Color.White
        Me.slideshowb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.slideshowb.Dock = System.Windows.Forms.DockStyle.Left
        Me.slideshowb.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.slideshowb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.slideshowb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.slideshowb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.slideshowb.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.slideshowb.ForeColor = System.Drawing.Color.Gray
        Me.slideshowb.Image = CType(resources.GetObject("slideshowb.Image"), System.Drawing.Image)
        Me.slideshowb.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.slideshowb.Location = New System.Drawing.Point(220, 0)
        Me.slideshowb.Name = "slideshowb"
        Me.slideshowb.Size = New System.Drawing.Size(232, 77)
        Me.slideshowb.TabIndex = 104
        Me.slideshowb.Text = "Start Slideshow"
        Me.slideshowb.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.slideshowb.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.Button2.ForeColor = System.Drawing.Color.Gray
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(106, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(114, 77)
        Me.Button2.TabIndex = 103
        Me.Button2.Text = "ROTATE RIGHT"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Light", 11.0!)
        Me.Button1.ForeColor = System.Drawing.Color.Gray
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 77)
        Me.Button1.TabIndex = 102
        Me.Button1.Text = "ROTATE LEFT"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'mainpb
        '
        Me.mainpb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.mainpb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainpb.ErrorImage = Nothing
        Me.mainpb.Image = CType(resources.GetObject("mainpb.Image"), System.Drawing.Image)
        Me.mainpb.InitialImage = CType(resources.GetObject("mainpb.InitialImage"), System.Drawing.Image)
        Me.mainpb.Location = New System.Drawing.Point(55, 184)
        Me.mainpb.Name = "mainpb"
        Me.mainpb.Size = New System.Drawing.Size(820, 311)
        Me.mainpb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.mainpb.TabIndex = 73
        Me.mainpb.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartSlideshowToolStripMenuItem, Me.RotateRightToolStripMenuItem, Me.RotateLeftToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.FileInfoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 114)
        '
        'StartSlideshowToolStripMenuItem
        '
        Me.StartSlideshowToolStripMenuItem.Image = My.Resources.Resources.play1
        Me.StartSlideshowToolStripMenuItem.Name = "StartSlideshowToolStripMenuItem"
        Me.StartSlideshowToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.StartSlideshowToolStripMenuItem.Text = "Start slideshow"
        '
        'RotateRightToolStripMenuItem
        '
        Me.RotateRightToolStripMenuItem.Image = CType(resources.GetObject("RotateRightToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RotateRightToolStripMenuItem.Name = "RotateRightToolStripMenuItem"
        Me.RotateRightToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.RotateRightToolStripMenuItem.Text = "Rotate right"
        '
        'RotateLeftToolStripMenuItem
        '
        Me.RotateLeftToolStripMenuItem.Image = CType(resources.GetObject("RotateLeftToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RotateLeftToolStripMenuItem.Name = "RotateLeftToolStripMenuItem"
        Me.RotateLeftToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.RotateLeftToolStripMenuItem.Text = "Rotate left"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject("DeleteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'FileInfoToolStripMenuItem
        '
        Me.FileInfoToolStripMenuItem.Image = CType(resources.GetObject("FileInfoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileInfoToolStripMenuItem.Name = "FileInfoToolStripMenuItem"
        Me.FileInfoToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.FileInfoToolStripMenuItem.Text = "File Info"
        '
        'prntdoc
        '
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(930, 713)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.mainpb)
        Me.Controls.Add(Me.DELETEPANEL)
        Me.Controls.Add(Me.nextbutton)
        Me.Controls.Add(Me.prevbutton)
        Me.Controls.Add(Me.windowstatep)
        Me.Controls.Add(Me.borderpanel)
        Me.Controls.Add(Me.thisimagep)
        Me.Controls.Add(Me.filep)
        Me.Controls.Add(Me.menup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(902, 657)
        Me.Name = "MainWindow"
        Me.Text = "ZalneVan+"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.filep.ResumeLayout(False)
        Me.windowstatep.ResumeLayout(False)
        Me.DELETEPANEL.ResumeLayout(False)
        Me.DELETEPANEL.PerformLayout()
        CType(Me.delete1picturebox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.delete2picturebox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.loadingpicturebox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menup.ResumeLayout(False)
        Me.thisimagep.ResumeLayout(False)
        CType(Me.mainpb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents nextbutton As System.Windows.Forms.Button
    Friend WithEvents prevbutton As System.Windows.Forms.Button
    Friend WithEvents minimiseb As System.Windows.Forms.Button
    Friend WithEvents mainpb As System.Windows.Forms.PictureBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents filep As System.Windows.Forms.Panel
    Friend WithEvents maximiseb As System.Windows.Forms.Button
    Friend WithEvents windowstatep As System.Windows.Forms.Panel
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents DELETEPANEL As System.Windows.Forms.Panel
    Friend WithEvents deletecancelb As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents finaldeleteb As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents delete1picturebox As System.Windows.Forms.PictureBox
    Friend WithEvents delete2picturebox As System.Windows.Forms.PictureBox
    Friend WithEvents BLUEDELETEPANEL As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents savinglabel As System.Windows.Forms.Label
    Friend WithEvents loadingpicturebox As System.Windows.Forms.PictureBox
    Friend WithEvents menup As System.Windows.Forms.Panel
    Friend WithEvents advancedb As System.Windows.Forms.Button
    Friend WithEvents thisimageb As System.Windows.Forms.Button
    Friend WithEvents fileb As System.Windows.Forms.Button
    Friend WithEvents borderpanel As System.Windows.Forms.Panel
    Friend WithEvents thisimagep As System.Windows.Forms.Panel
    Friend WithEvents deleteb As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents slideshowb As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StartSlideshowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents FileInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents prntdoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

End Class
