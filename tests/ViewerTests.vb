Imports System.Drawing.Imaging

''' <summary>
''' One test a job of the viewer, each through the main window that the program itself creates
''' (My.Forms.MainWindow), driving its controls as a user would.
''' </summary>
Module ViewerTests

    ''' <summary>
    ''' The order here is the run order in Harness.Main. Harness.Run closes every form and sets
    ''' My.Forms.MainWindow to Nothing, so each test gets a new viewer. The settings files stay
    ''' between tests, though, so a test that depends on them writes or deletes them first.
    ''' </summary>
    Public Function All() As Action()
        Return {AddressOf StartWithNoPicture, AddressOf StartWithAPicturePath, AddressOf OpenImage,
                AddressOf NextAndPrevious, AddressOf RotateLeftAndRightRightAfterOpening,
                AddressOf SlideshowFromThePanelAndTheContextMenu, AddressOf RotateDuringTheSlideshow,
                AddressOf DeleteAsksThenDeletesOrKeeps, AddressOf FileInfoFromThePanelAndTheContextMenu,
                AddressOf FullScreenAndBackAndThePanels, AddressOf SettingsWriteTheIntervalAndTheFade,
                AddressOf DownloadImage, AddressOf LocateOnDisk, AddressOf PrintNow}
    End Function

    ''' <summary>
    ''' Builds the path the same way settingsdialog does, from CurrentUserApplicationData, so the
    ''' tests read and write the same interval.pvsf and effect.pvsf that the viewer uses.
    ''' </summary>
    Private Function Profile(name As String) As String
        Return Microsoft.VisualBasic.FileIO.SpecialDirectories.CurrentUserApplicationData & "\" & name
    End Function

    ''' <summary>A picture of one colour with a red top left quarter, so that turns can be told apart.</summary>
    Private Function Picture(folder As String, name As String, width As Integer, height As Integer, format As ImageFormat) As String
        Dim file = Path.Combine(folder, name)
        ' Both the bitmap and its Graphics are disposed when the block ends, which closes the file
        ' before the viewer opens it. With integer division, a 300x200 picture gets a 150x100 red
        ' block at the origin.
        Using bmp As New Bitmap(width, height, PixelFormat.Format24bppRgb), g = Graphics.FromImage(bmp)
            g.Clear(Color.Blue)
            g.FillRectangle(Brushes.Red, 0, 0, width \ 2, height \ 2)
            bmp.Save(file, format)
        End Using
        Return file
    End Function

    ''' <summary>a.jpg 800x600, b.png 300x200 and c.bmp 400x500, in that order in the viewer's list.</summary>
    Private Function ThreePictures() As String()
        ' Each call makes a new folder, so these three files are the only ones in the viewer's
        ' list.
        Dim folder = NewFolder()
        Return {Picture(folder, "a.jpg", 800, 600, ImageFormat.Jpeg), Picture(folder, "b.png", 300, 200, ImageFormat.Png), Picture(folder, "c.bmp", 400, 500, ImageFormat.Bmp)}
    End Function

    Private Function Viewer() As MainWindow
        ' The default instance is created again on first access, after Harness.Run set it to
        ' Nothing. Pump lets Load and the startup work run before the test reads any control.
        Dim mw = ZalneVan.My.MyProject.Forms.MainWindow
        mw.Show()
        Pump(100)
        Return mw
    End Function

    ''' <summary>FILE > OPEN IMAGE, with the open dialog given the file.</summary>
    Private Sub Open(mw As MainWindow, file As String)
        ' fileb toggles the FILE panel, so it is clicked only while the panel is hidden.
        ' PerformClick does nothing on a button that can't be selected, such as a hidden OPEN
        ' IMAGE.
        If Not mw.filep.Visible Then mw.fileb.PerformClick()
        ' This is set before the click because the open dialog is modal. The harness timer ticks
        ' inside the dialog's own message loop, types this path and presses OK.
        fileanswer = file
        mw.Button22.PerformClick()
        Pump(50)
    End Sub

    Private Sub StartWithNoPicture()
        ' With effect.pvsf gone, the viewer is expected to write it back as "true" at startup, so
        ' the fade is on by default.
        File.Delete(Profile("effect.pvsf"))
        Dim mw = Viewer()
        Check(mw.filep.Visible And mw.Button22.Visible And mw.Button15.Visible, "the FILE panel with OPEN IMAGE and DOWNLOAD IMAGE shows")
        Check(Not mw.thisimageb.Visible And Not mw.advancedb.Visible, "THIS IMAGE and SETTINGS wait for a picture")
        Same("true", File.ReadAllText(Profile("effect.pvsf")), "effect.pvsf")
    End Sub

    Private Sub StartWithAPicturePath()
        Dim only = Picture(NewFolder(), "only.png", 300, 200, ImageFormat.Png)
        ' Starts the executable that hosts this process again, passing the entry assembly and the
        ' picture, so the viewer takes the path from its command line as a real start would. Each
        ' argument is quoted so that paths with spaces survive.
        Dim start As New ProcessStartInfo(Process.GetCurrentProcess().MainModule.FileName, """" & Reflection.Assembly.GetEntryAssembly().Location & """ """ & only & """")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        ' Harness.Main sees TESTS_CHILD=start and runs ReportStartWithPicture instead of the
        ' tests, which prints one line of fields joined by |.
        start.EnvironmentVariables("TESTS_CHILD") = "start"
        Dim child = Process.Start(start)
        ' Reading to the end before WaitForExit keeps the child from blocking on a full output
        ' pipe.
        Dim report = child.StandardOutput.ReadToEnd().Trim()
        child.WaitForExit()
        ' A Size prints as {Width=300, Height=200}. Previous and next must be disabled because
        ' only.png is alone in its folder.
        Same("ZalneVan - only.png|{Width=300, Height=200}|True|True|False|False", report, "title|picture|THIS IMAGE|SETTINGS|previous|next")
    End Sub

    Private Sub OpenImage()
        Dim pictures = ThreePictures()
        Dim mw = Viewer()
        Open(mw, pictures(2))
        Same("ZalneVan - c.bmp", mw.Text, "title")
        Same(New Size(400, 500), mw.mainpb.Image.Size, "picture shown")
        Check(mw.thisimagep.Visible And Not mw.filep.Visible And mw.advancedb.Visible, "THIS IMAGE panel and SETTINGS show")
        Check(mw.prevbutton.Enabled And mw.nextbutton.Enabled, "arrows enabled for a folder of three")
        ' This is a text file named .jpg. Exactly one message box must appear, and the harness
        ' records its caption, "Reading image error", before the colon.
        Dim broken = Path.Combine(NewFolder(), "broken.jpg")
        File.WriteAllText(broken, "no picture")
        Open(mw, broken)
        Check(messages.Count = 1 AndAlso messages(0).StartsWith("Reading image error: "), "error message: " & String.Join(";", messages))
        messages.Clear()
        ' Opening a .jpe file, a type for which no description is expected, must raise no message
        ' box and must still set the title.
        Open(mw, Picture(NewFolder(), "d.jpe", 300, 200, ImageFormat.Jpeg))
        Same(0, messages.Count, "error messages for a file type with no description")
        Same("ZalneVan - d.jpe", mw.Text, "title")
    End Sub

    Private Sub NextAndPrevious()
        Dim mw = Viewer()
        mw.nextbutton.PerformClick()
        ' SingleOrDefault gives Nothing when no box appeared and fails if more than one did, so
        ' exactly one message is required.
        Same("Please load an image.", messages.SingleOrDefault(), "message with no picture")
        ' Turns the fade on and has the viewer read its settings again now, as settingsdialog
        ' does, rather than at the next start.
        File.WriteAllText(Profile("effect.pvsf"), "true")
        mw.ReloadSettings()
        Dim pictures = ThreePictures()
        Open(mw, pictures(0))
        ' Keeps c.bmp open with read sharing, to check that the viewer can still load a file that
        ' another program is reading.
        Using held As New FileStream(pictures(2), FileMode.Open, FileAccess.Read, FileShare.Read)
            ' Starting on a.jpg, five clicks walk through b, c, a, b, c, because after c the list
            ' wraps round to a.
            For Each expected In {"b.png", "c.bmp", "a.jpg", "b.png", "c.bmp"}
                mw.nextbutton.PerformClick()
                Pump(100)
                Same("ZalneVan - " & expected, mw.Text, "after next")
            Next
            Same(New Size(400, 500), mw.mainpb.Image.Size, "a picture that another program reads")
        End Using
        ' Previous from c.bmp goes to b.png. This step checks only the title.
        mw.prevbutton.PerformClick()
        Pump(100)
        Same("ZalneVan - b.png", mw.Text, "after previous")
        Dim faded = False
        mw.prevbutton.PerformClick()
        ' While pumping, the watch samples pixel (0,0) about every 2 ms. Any alpha below 255 means
        ' a part-transparent frame was drawn, so the fade ran, and the Or keeps faded true once it
        ' has been seen.
        Pump(500, Sub() faded = faded Or CType(mw.mainpb.Image, Bitmap).GetPixel(0, 0).A < 255)
        Same("ZalneVan - a.jpg", mw.Text, "after the second previous")
        Check(faded, "the picture faded before the previous one showed")
        Same(New Size(800, 600), mw.mainpb.Image.Size, "previous picture shown")
    End Sub

    Private Sub RotateLeftAndRightRightAfterOpening()
        Dim pictures = ThreePictures()
        Dim mw = Viewer()
        Open(mw, pictures(1))
        ' Button1 turns the picture left. Panel9 (Saving...) must show at once and hide once the
        ' file is written, so waiting for it to hide marks the end of the save.
        mw.Button1.PerformClick()
        Check(mw.Panel9.Visible, "Saving... shows")
        WaitFor(Function() Not mw.Panel9.Visible, "the save after ROTATE LEFT")
        ' The file itself is opened, not the viewer's copy, to check what was written. Using
        ' releases it before the next turn writes it again.
        Using turned As New Bitmap(pictures(1))
            Same(New Size(200, 300), turned.Size, "file turned left")
            Same(ImageFormat.Png, turned.RawFormat, "format kept")
            ' Turned left, 300x200 becomes 200x300, and the red 150x100 top-left block becomes a
            ' 100x150 block at the bottom left, which contains (10, 290).
            Check(turned.GetPixel(10, 290).R > 200, "the red top left corner is bottom left")
        End Using
        ' Turning right undoes the left turn, so the size and the red corner return to the
        ' original.
        mw.Button2.PerformClick()
        WaitFor(Function() Not mw.Panel9.Visible, "the save after ROTATE RIGHT")
        Using turned As New Bitmap(pictures(1))
            Same(New Size(300, 200), turned.Size, "file turned back")
            Check(turned.GetPixel(10, 10).R > 200, "the red corner is top left again")
        End Using
        Same(New Size(300, 200), mw.mainpb.Image.Size, "picture shown")
    End Sub

    Private Sub SlideshowFromThePanelAndTheContextMenu()
        ' This is written before Viewer so that it is read at startup, which makes Timer1 tick
        ' every 300 ms.
        File.WriteAllText(Profile("interval.pvsf"), "300")
        Dim pictures = ThreePictures()
        Dim mw = Viewer()
        Same(300, mw.Timer1.Interval, "interval from interval.pvsf")
        Open(mw, pictures(0))
        ' The same run is done twice, from the panel button and then from the context menu. Each
        ' call toggles the slideshow, so the second call of start pauses it.
        For Each start In New Action() {AddressOf mw.slideshowb.PerformClick, AddressOf mw.StartSlideshowToolStripMenuItem.PerformClick}
            Dim before = mw.Text
            start()
            Check(Not mw.deleteb.Enabled, "delete disabled while the slideshow runs")
            ' 150 ms is half an interval, so the title must not have changed yet. After that, two
            ' steps must each come within 600 ms, which is two intervals.
            Pump(150)
            Same(before, mw.Text, "title before the first interval ends")
            WaitFor(Function() mw.Text <> before, "the slideshow's step", 600)
            before = mw.Text
            WaitFor(Function() mw.Text <> before, "the slideshow's second step", 600)
            ' Pausing enables delete again. 700 ms is more than two intervals, so an unchanged
            ' title shows that the timer stopped.
            start()
            Check(mw.deleteb.Enabled, "delete enabled after the pause")
            before = mw.Text
            Pump(700)
            Same(before, mw.Text, "title while paused")
        Next
    End Sub

    Private Sub RotateDuringTheSlideshow()
        File.WriteAllText(Profile("interval.pvsf"), "300")
        Dim pictures = ThreePictures()
        Dim mw = Viewer()
        Open(mw, pictures(1))
        mw.slideshowb.PerformClick()
        ' Turns b.png while the timer runs. The save must finish, and afterwards the slideshow
        ' must still move on.
        mw.RotateRightToolStripMenuItem.PerformClick()
        WaitFor(Function() Not mw.Panel9.Visible, "the save while the slideshow runs", 3000)
        Using turned As New Bitmap(pictures(1))
            Same(New Size(200, 300), turned.Size, "file turned")
        End Using
        WaitFor(Function() mw.Text <> "ZalneVan - b.png", "the slideshow going on", 1500)
        mw.slideshowb.PerformClick()
    End Sub

    Private Sub DeleteAsksThenDeletesOrKeeps()
        Dim pictures = ThreePictures()
        Dim mw = Viewer()
        Open(mw, pictures(1))
        ' Delete opens a confirmation panel, filled from the file's info, and does not remove the
        ' file yet.
        mw.deleteb.PerformClick()
        Dim info As New FileInfo(pictures(1))
        Check(mw.DELETEPANEL.Visible, "confirmation panel shows")
        Same("Name: b.png", mw.Label13.Text, "name")
        ' CInt rounds to the nearest integer, with ties to even. For example, 1536 bytes gives 1.5
        ' and becomes 2.
        Same("Size: " & CInt(info.Length / 1024) & " KiloBytes", mw.Label12.Text, "size")
        Same("Date Created: " & info.CreationTime, mw.Label11.Text, "created")
        Same("Date modified: " & info.LastWriteTime, mw.Label4.Text, "modified")
        ' Is compares references, so the thumbnail must be the same Image object as the shown
        ' picture.
        Check(mw.delete2picturebox.Image Is mw.mainpb.Image, "thumbnail of the shown picture")
        mw.deletecancelb.PerformClick()
        Check(Not mw.DELETEPANEL.Visible And File.Exists(pictures(1)), "Cancel keeps the file")
        ' The context menu's Delete opens the same panel. finaldeleteb then removes the file, and
        ' the viewer moves on to c.bmp.
        mw.DeleteToolStripMenuItem.PerformClick()
        mw.finaldeleteb.PerformClick()
        Check(Not mw.DELETEPANEL.Visible And Not File.Exists(pictures(1)), "Delete removes the file")
        Same("ZalneVan - c.bmp", mw.Text, "next picture named")
        Same(New Size(400, 500), mw.mainpb.Image.Size, "next picture shown")
    End Sub

    Private Sub FileInfoFromThePanelAndTheContextMenu()
        Dim picture = ViewerTests.Picture(NewFolder(), "info.bmp", 300, 200, ImageFormat.Bmp)
        Dim info As New FileInfo(picture)
        ' A 24-bit row of 300 pixels is 900 bytes, already a multiple of 4, so there is no
        ' padding. That gives 900 x 200 = 180000 pixel bytes plus a 54-byte header.
        Same(180054L, info.Length, "a 24 bit 300x200 bitmap file")
        Dim mw = Viewer()
        Open(mw, picture)
        ' The THIS IMAGE panel's button and the context menu item must each open one
        ' fileinfodialog with the same texts.
        For Each show In New Action() {AddressOf mw.Button3.PerformClick, AddressOf mw.FileInfoToolStripMenuItem.PerformClick}
            show()
            Dim dialog = Application.OpenForms.OfType(Of fileinfodialog).Single()
            ' 180054 / 1024 = 175.83, which must show as 176, so the value is rounded, not
            ' truncated.
            Same("Image size: 176 KiloBytes", dialog.filesizelabel.Text, "size")
            Same("File extension: .bmp", dialog.filetypelabel.Text, "extension")
            Same("File type description: Bitmap image", dialog.extensiondescriptionlabel.Text, "type description")
            Same("Date Created: " & info.CreationTime, dialog.datecreatedlabel.Text, "created")
            Same("Date Modified: " & info.LastWriteTime, dialog.datemodifiedlabel.Text, "modified")
            ' Closing and pumping takes the dialog out of OpenForms, so Single finds only the next
            ' one.
            dialog.Close()
            Pump(50)
        Next
    End Sub

    Private Sub FullScreenAndBackAndThePanels()
        Dim wide = Picture(NewFolder(), "wide.png", 1000, 300, ImageFormat.Png)
        Dim mw = Viewer()
        ' With no picture open the FILE panel shows, so the first click hides it and the second
        ' brings it back.
        mw.fileb.PerformClick()
        Check(Not mw.filep.Visible, "FILE hides its panel")
        mw.fileb.PerformClick()
        Check(mw.filep.Visible, "FILE shows its panel")
        Open(mw, wide)
        mw.fileb.PerformClick()
        Check(mw.filep.Visible And Not mw.thisimagep.Visible, "FILE panel in place of THIS IMAGE")
        mw.thisimageb.PerformClick()
        Check(mw.thisimagep.Visible And Not mw.filep.Visible, "THIS IMAGE panel in place of FILE")
        ' maximiseb gives full screen: no border, no menu or panel, and only minimiseb as the way
        ' back. The context menu keeps the viewer's commands in reach.
        mw.maximiseb.PerformClick()
        Same(FormBorderStyle.None, mw.FormBorderStyle, "full screen without a border")
        Check(Not mw.menup.Visible And Not mw.thisimagep.Visible And mw.minimiseb.Visible And Not mw.maximiseb.Visible, "only the picture and the way back")
        Check(mw.mainpb.ContextMenuStrip Is mw.ContextMenuStrip1, "context menu in full screen")
        mw.minimiseb.PerformClick()
        Same(FormBorderStyle.FixedSingle, mw.FormBorderStyle, "back from full screen")
        Check(mw.menup.Visible And mw.thisimagep.Visible And mw.maximiseb.Visible And Not mw.minimiseb.Visible, "menu and panel back")
        ' Leaves the maximised state so that setting Size resizes the window.
        mw.WindowState = FormWindowState.Normal
        mw.Size = New Size(1400, 800)
        Pump(100)
        ' The 1000-pixel-wide picture is expected to fit a 1400-pixel window at its own size, and
        ' to be zoomed once the window is at its minimum size.
        Same(PictureBoxSizeMode.CenterImage, mw.mainpb.SizeMode, "a picture that fits keeps its size")
        mw.Size = mw.MinimumSize
        Pump(100)
        Same(PictureBoxSizeMode.Zoom, mw.mainpb.SizeMode, "a picture wider than the window is zoomed")
    End Sub

    Private Sub SettingsWriteTheIntervalAndTheFade()
        ' With neither file present, the dialog must show its defaults: 5 seconds and fade on.
        File.Delete(Profile("interval.pvsf"))
        File.Delete(Profile("effect.pvsf"))
        Dim pictures = ThreePictures()
        Dim mw = Viewer()
        Open(mw, pictures(0))
        mw.advancedb.PerformClick()
        Dim dialog = Application.OpenForms.OfType(Of settingsdialog).Single()
        ' 5D is a Decimal, the type of NumericUpDown.Value. Object.Equals inside Same would not
        ' match an Integer 5 against it.
        Same(5D, dialog.NumericUpDown1.Value, "interval in seconds on a fresh profile")
        Check(dialog.effectcheckbox.Checked, "fade on by default")
        dialog.NumericUpDown1.Value = 2.5D
        dialog.effectcheckbox.Checked = False
        dialog.savesettingsb.PerformClick()
        Pump(50)
        ' 2.5 s x 1000 = 2500 ms, stored as text. Timer1 picks up the new interval at once through
        ' ReloadSettings.
        Same("2500", File.ReadAllText(Profile("interval.pvsf")), "interval.pvsf")
        Same("false", File.ReadAllText(Profile("effect.pvsf")), "effect.pvsf")
        Same(2500, mw.Timer1.Interval, "slideshow interval")
        ' The test carries on after advancedb's click, so the dialog does not block. Closing it
        ' then disposes it.
        Check(dialog.IsDisposed, "dialog closed")
    End Sub

    Private Sub DownloadImage()
        ' Port 0 lets the system pick a free port. The listener is stopped at once so that
        ' HttpListener can take that port.
        Dim port = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim address = "http://127.0.0.1:" & CType(port.LocalEndpoint, Net.IPEndPoint).Port & "/"
        port.Stop()
        Dim served = File.ReadAllBytes(ThreePictures()(1))
        Using server As New Net.HttpListener()
            server.Prefixes.Add(address)
            server.Start()
            ' Serves requests on a pool thread while the test clicks on the UI thread. When the
            ' Using block ends, GetContext throws, the exception is dropped, and IsListening
            ' becomes false, which ends the loop.
            Threading.ThreadPool.QueueUserWorkItem(
                Sub()
                    While server.IsListening
                        Try
                            Dim context = server.GetContext()
                            If context.Request.Url.AbsolutePath = "/pictures/b.png" Then
                                ' Only /pictures/b.png returns data, the bytes of a PNG made by
                                ' ThreePictures. Every other path gets 404.
                                context.Response.OutputStream.Write(served, 0, served.Length)
                            Else
                                context.Response.StatusCode = 404
                            End If
                            context.Response.Close()
                        Catch ex As Exception
                        End Try
                    End While
                End Sub)
            Dim mw = Viewer()
            mw.Button15.PerformClick()
            Dim dialog = Application.OpenForms.OfType(Of downloadimagedialog).Single()
            Dim folder = NewFolder()
            dialog.addresstextbox.Text = address & "pictures/b.png"
            fileanswer = Path.Combine(folder, "saved.png")
            dialog.downloadb.PerformClick()
            ' The save dialog must offer the last part of the address's path. The harness records
            ' that before typing saved.png.
            Same("b.png", fileoffered, "file name offered")
            Check(File.ReadAllBytes(fileanswer).SequenceEqual(served), "the picture saved byte for byte")
            ' The harness records the message as caption, colon and text.
            Same("Image downloaded: The image was saved to " & fileanswer, messages.SingleOrDefault(), "message")
            messages.Clear()
            ' The server answers this path with 404, so WebClient throws a WebException whose
            ' message names the status, and the dialog shows that message in its error box.
            dialog.addresstextbox.Text = address & "pictures/missing.png"
            fileanswer = Path.Combine(folder, "missing.png")
            dialog.downloadb.PerformClick()
            Check(messages.Count = 1 AndAlso messages(0).StartsWith("Downloading image error: ") AndAlso messages(0).Contains("404"), "error message: " & String.Join(";", messages))
            ' The save dialog was answered before the download failed, yet no file may remain at
            ' that path.
            Check(Not File.Exists(fileanswer), "nothing saved")
        End Using
    End Sub

    Private Sub LocateOnDisk()
        Dim pictures = ThreePictures()
        Dim output = Path.Combine(NewFolder(), "explorer.txt")
        ' The explorer.exe that the viewer starts is expected to write its listing to the file
        ' named here. It inherits the variable from this process.
        Environment.SetEnvironmentVariable("EXPLORER_OUTPUT", output)
        Dim mw = Viewer()
        Open(mw, pictures(1))
        mw.Button4.PerformClick()
        ' Waits for the last line, c.bmp, because the file can exist before it is complete.
        WaitFor(Function() File.Exists(output) AndAlso File.ReadAllText(output).EndsWith("c.bmp" & vbLf), "the folder listed by explorer.exe")
        ' The folder comes first, then each file indented by two spaces, with the shown file
        ' marked by > instead.
        Same(Path.GetDirectoryName(pictures(1)) & vbLf & "  a.jpg" & vbLf & "> b.png" & vbLf & "  c.bmp" & vbLf, File.ReadAllText(output), "listing with the shown file selected")
    End Sub

    Private Sub PrintNow()
        ' Print jobs are counted as files in this folder, taken from PRINTED if it is set. The
        ' folder must exist, or GetFiles throws.
        Dim printed = If(Environment.GetEnvironmentVariable("PRINTED"), "/tmp/zalnevan-printed")
        Dim folder = NewFolder()
        Dim mw = Viewer()
        ' Each entry is the source width and height, then the expected printed width and height.
        ' 2000x3000 scaled by 1100/3000 gives 733x1100. 1200x1000 is expected as 750x900, which is
        ' 1000x1200 scaled by 0.75, so it is turned.
        For Each size In {({2000, 3000, 733, 1100}), ({1200, 1000, 750, 900}), ({3000, 3000, 700, 700})}
            Dim jobs = Directory.GetFiles(printed).Length
            Open(mw, Picture(folder, size(0) & "x" & size(1) & ".jpg", size(0), size(1), ImageFormat.Jpeg))
            mw.Button36.PerformClick()
            Same(0, messages.Count, "error messages")
            ' PictureBox2 holds the printed picture. Any turn for printing must leave mainpb at
            ' the source size.
            Same(New Size(size(2), size(3)), mw.PictureBox2.Image.Size, "printed size of " & size(0) & "x" & size(1))
            Check(mw.mainpb.Visible, "the viewer's picture stays visible")
            Same(New Size(size(0), size(1)), mw.mainpb.Image.Size, "the viewer's picture unturned")
            ' The job file can appear after the click returns, so the count must grow within 15 s
            ' before the next size is printed.
            WaitFor(Function() Directory.GetFiles(printed).Length > jobs, "the printer's job", 15000)
        Next
    End Sub
End Module
