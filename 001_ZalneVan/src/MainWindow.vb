Imports System.IO
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Drawing.Imaging

Public Class MainWindow

    Inherits System.Windows.Forms.Form
    Private imageFiles As String() = Nothing
    Dim selected As Integer = 0
    Dim begin As Integer = 0
    Dim [end] As Integer = 0
    Public dirpath As String

    ''' <summary>
    ''' Set to "yes" by the rotate handlers and cleared to "" by the Timer2 and Timer3 ticks after
    ''' the rotated picture is written; while it is "yes", the previous, next and slideshow handlers
    ''' start the save instead of changing picture.
    ''' </summary>
    Dim rotate As String

    Dim imgpath As String
    Private pb As New PictureBox


    ''' <summary>
    ''' Path of the picture last loaded into mainpb, set by ShowImage, the constructor and the open
    ''' dialog; the rotate handlers copy it into GlobalVariables.path1 so the save goes to the file
    ''' that is on screen.
    ''' </summary>
    Dim path As String
    Dim info As System.IO.FileInfo
    Dim num As Integer = 1

    ''' <summary>
    ''' Full paths of the image files in the current folder, in the order GetFiles builds them;
    ''' navigation indexes into it by the position of GlobalVariables.path1.
    ''' </summary>
    Private lst As New List(Of String)
    Dim value As Integer = 100


    Dim nextimg As String
    ''' <summary>
    ''' This initializer runs while lst is still empty, so IndexOf gives -1 and nextint starts at 0;
    ''' ShowNextImage recomputes it before each use.
    ''' </summary>
    Dim nextint As Integer = lst.IndexOf(GlobalVariables.path1) + 1
    Dim re As Boolean

    ''' <summary>
    ''' Starts at -2 for the same reason; ShowpreviousImage recomputes it before Timer5 reads it.
    ''' </summary>
    Dim prevint As Integer = lst.IndexOf(GlobalVariables.path1) - 1
    Dim previmg As String


    Dim int As Integer = 5000

    ''' <summary>
    ''' Text read from effect.pvsf; Timer5 fades the picture only when it is exactly "true".
    ''' </summary>
    Dim effect As String
    ''' <summary>
    ''' The same Bitmap object that mainpb shows, taken by DirectCast rather than copied, so
    ''' rotating it changes the displayed picture; the Timer2 and Timer3 ticks assign it back to
    ''' mainpb after saving.
    ''' </summary>
    Dim rotatebitmap As System.Drawing.Bitmap

    ''' <summary>
    ''' Draws the picture that printimage prepared in PictureBox2 with its top-left corner at the
    ''' page origin; HasMorePages is left false, so the document is one page.
    ''' </summary>
    Private Sub prntdoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prntdoc.PrintPage
        e.PageSettings.Margins = New Printing.Margins(0, 0, 0, 0)
        e.Graphics.DrawImage(Me.PictureBox2.Image, 0, 0)
    End Sub
    ''' <summary>
    ''' Fade level in percent used by Timer5: 100 after a previous picture is loaded with the effect
    ''' on, lowered by 10 on each fading tick, and reset to 0 by Timer4 and by loads with the effect
    ''' off.
    ''' </summary>
    Dim effectint As Integer

''' <summary>
''' The ANSI Win32 SystemParametersInfo, used by btnSet_Click with SPI_SETDESKWALLPAPER to set the
''' wallpaper to a file path; SPIF_UPDATEINIFILE makes the change persist in the user profile.
''' </summary>
Private Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" (ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer
Const SPI_SETDESKWALLPAPER = 20
Const SPIF_UPDATEINIFILE = &H1

    ''' <summary>
    ''' True when the window was maximized before going full screen, so minimiseb_Click can return
    ''' to that state.
    ''' </summary>
    Dim iwfs As Boolean
    Dim isfivisible As Boolean
    ''' <summary>
    ''' Target print height in pixels, kept as text and converted where used; printimage tries 1100,
    ''' then 900, then 700.
    ''' </summary>
    Dim printingsize As String
    Dim h As Integer
    Dim w As Integer
    ''' <summary>
    ''' Prints the current file on one page: loads a fresh copy of it, turns a landscape picture
    ''' upright, scales it to a fixed height whose width must come out at 891 or less, and calls
    ''' prntdoc.Print, whose PrintPage handler draws PictureBox2's image.
    ''' </summary>
    Sub printimage()
        Try
            ' Copying into a new Bitmap inside Using lets the file be closed at once, so
            ' PictureBox2 holds a picture that does not keep GlobalVariables.path1 open.
            Using loaded As Image = Image.FromFile(GlobalVariables.path1)
                Me.PictureBox2.Image = New Bitmap(loaded)
            End Using
            ' A picture wider than tall is turned 90 degrees clockwise, so after this step its
            ' width never exceeds its height.
            If PictureBox2.Image.Width > PictureBox2.Image.Height Then
                'vertical
                PictureBox2.Image.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)

            End If

            ' The height is fixed first and the width follows the aspect ratio. Example: 3000 x
            ' 2000 turns to 2000 x 3000, ratio 0.667, width 1100 x 0.667 = 733, which is at most
            ' 891, so the print is 733 x 1100.
            printingsize = "1100"
            Dim size As Double = Convert.ToDouble(printingsize)
            Dim ratio As Double = Me.PictureBox2.Image.Width / Me.PictureBox2.Image.Height
            Dim newwidth As Double = printingsize * ratio
            ' A square 1000 x 1000 picture gives 1100 here, over 891, so 900 is tried; that gives
            ' 900, still over 891, so the innermost branch prints it at 700 x 700.
            If newwidth > 891 Then
                If PictureBox2.Image.Width > PictureBox2.Image.Height Then
                    'vertical
                    PictureBox2.Image.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)

                End If
                printingsize = "900"
                Me.h = Me.PictureBox2.Image.Size.Height
                Me.w = Me.PictureBox2.Image.Size.Width
                size = Convert.ToDouble(printingsize)
                ratio = Me.PictureBox2.Image.Width / Me.PictureBox2.Image.Height
                newwidth = printingsize * ratio

                If newwidth > 891 Then
                    If PictureBox2.Image.Width > PictureBox2.Image.Height Then
                        'vertical
                        PictureBox2.Image.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)

                    End If
                    printingsize = "700"
                    size = Convert.ToDouble(printingsize)
                    ' ratio from the 900 step still applies, because the picture's shape has not
                    ' changed since it was computed.
                    newwidth = printingsize * ratio
                    Dim resized As New Bitmap(Me.PictureBox2.Image, Convert.ToInt32(newwidth), Convert.ToInt32(size))
                    Me.PictureBox2.Image = resized
                    Me.w = newwidth
                Else
                    Dim resized As New Bitmap(Me.PictureBox2.Image, Convert.ToInt32(newwidth), Convert.ToInt32(size))
                    Me.PictureBox2.Image = resized
                    Me.w = newwidth
                End If
            Else
                Dim resized As New Bitmap(Me.PictureBox2.Image, Convert.ToInt32(newwidth), Convert.ToInt32(size))
                Me.PictureBox2.Image = resized
                Me.w = newwidth
            End If

            Me.prntdoc.Print()
        Catch ex As Exception
            MsgBox("An error occured. Please contact us at support@viewerapp.example. We're sorry for the inconvenience.", MsgBoxStyle.Information, "An error occured")
        End Try

    End Sub
    ''' <summary>
    ''' Moves to the previous picture, or starts the save of a pending rotation instead.
    ''' ShowpreviousImage only starts Timer5, so the size-mode check and title below run on the
    ''' picture still shown; the tick's load sets its own. GetFiles then rebuilds lst before the
    ''' tick runs, so the index taken from the old list is read from the new one.
    ''' </summary>
    Private Sub prevbutton_Click(sender As Object, e As EventArgs) Handles prevbutton.Click
        Try

            If lst Is Nothing Or lst.Count = 0 Then
                MessageBox.Show("Please load an image.")
                Exit Sub
            Else

            End If
            ' With a rotation pending, Timer2 saves it and the user stays on the same picture; a
            ' further click then moves.
            If rotate = "yes" Then

                pb.Image = mainpb.Image
                Panel9.Visible = True
                mainpb.BackgroundImage = mainpb.InitialImage
                Timer2.Start()
            Else
                Me.ShowpreviousImage()
                If mainpb.Image.Size.Height > mainpb.Size.Height Then

                    mainpb.SizeMode = PictureBoxSizeMode.Zoom
                ElseIf mainpb.Image.Size.Width > mainpb.Size.Width Then
                    mainpb.SizeMode = PictureBoxSizeMode.Zoom
                Else

                    mainpb.SizeMode = PictureBoxSizeMode.CenterImage
                End If
                GlobalVariables.deleted = False
                info = New System.IO.FileInfo(path)

                Me.Text = "ZalneVan - " & info.Name

            End If
            Me.GetFiles(Me.dirpath)
        Catch ex As Exception
            ' Any exception in the steps above falls back to showing the last file in lst.
            Dim dt As String = lst(lst.Count - 1)
            imgpath = dt
            ShowImage(imgpath, mainpb)
            Dim infoa As System.IO.FileInfo = New System.IO.FileInfo(dt)

            Me.Text = "ZalneVan - " & infoa.Name
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as prevbutton_Click, using ShowNextImage and Timer4; its fallback on error is the
    ''' first file in lst.
    ''' </summary>
    Private Sub nextbutton_Click(sender As Object, e As EventArgs) Handles nextbutton.Click
        Try

            If lst Is Nothing Or lst.Count = 0 Then
                MessageBox.Show("Please load an image.")
                Exit Sub
            Else

            End If
            If rotate = "yes" Then

                pb.Image = mainpb.Image
                Panel9.Visible = True
                mainpb.BackgroundImage = mainpb.InitialImage
                Timer2.Start()
            Else
                Me.ShowNextImage()
                If mainpb.Image.Size.Height > mainpb.Size.Height Then

                    mainpb.SizeMode = PictureBoxSizeMode.Zoom
                ElseIf mainpb.Image.Size.Width > mainpb.Size.Width Then
                    mainpb.SizeMode = PictureBoxSizeMode.Zoom
                Else

                    mainpb.SizeMode = PictureBoxSizeMode.CenterImage
                End If
                GlobalVariables.deleted = False
                info = New System.IO.FileInfo(GlobalVariables.path1)

                Me.Text = "ZalneVan - " & info.Name

            End If
            Me.GetFiles(Me.dirpath)
        Catch ex As Exception
            Dim dt As String = lst(0)
            imgpath = dt
            ShowImage(imgpath, mainpb)
            Dim info As System.IO.FileInfo = New System.IO.FileInfo(dt)

            Me.Text = "ZalneVan - " & info.Name
        End Try
    End Sub
    ''' <summary>
    ''' nextint is the position after the current file; a path missing from lst gives -1 + 1 = 0,
    ''' the first file. Timer4 loads it on its tick and wraps past the end.
    ''' </summary>
    Private Sub ShowNextImage()

        nextint = lst.IndexOf(GlobalVariables.path1) + 1
        Timer4.Start()

    End Sub
    ''' <summary>
    ''' Shows the file after the one just deleted. Example: lst holds a, b, c and b is deleted; b is
    ''' still in lst, its index 1 plus 1 gives c. If c is deleted, index 3 is out of range and the
    ''' catch shows a. If a was the only file, lst(0) is a itself, ShowImage cannot open it, and the
    ''' application restarts.
    ''' </summary>
    Sub ShowNextImageAfterDelete()


        ' lst is not rebuilt before this call, so the deleted path is still in it and IndexOf
        ' finds its position.
        Dim currentIndex As Integer = lst.IndexOf(GlobalVariables.path1)

        currentIndex = currentIndex + 1

        Try
            Dim nextImageName As String = lst(currentIndex)

            GlobalVariables.path1 = nextImageName
            ShowImage(nextImageName, Me.mainpb)
            Dim infoa As System.IO.FileInfo = New System.IO.FileInfo(nextImageName)
            Me.Text = "ZalneVan - " & infoa.Name
        Catch ex As Exception
            Try

                Dim nextImageName As String = lst(0)
                ShowImage(nextImageName, Me.mainpb)

                imgpath = nextImageName
                Dim infoa As System.IO.FileInfo = New System.IO.FileInfo(imgpath)

                Me.Text = "ZalneVan - " & infoa.Name
                GlobalVariables.path1 = nextImageName

            Catch ep As Exception

                MsgBox("The last file in the folder was deleted. ZalneVan is now switching to startup mode.", MsgBoxStyle.OkOnly, "")
                Application.Restart()
            End Try
        End Try

    End Sub


    ''' <summary>
    ''' Opens for reading only, and FileMode.Open throws if the file is gone. Copying into a new
    ''' Bitmap gives an image that does not depend on fs, so fs is closed right after, and also when
    ''' the file is no picture.
    ''' </summary>
    Sub ShowImage(ByVal path1 As String, pct As PictureBox)
        Using fs As System.IO.FileStream = New System.IO.FileStream(path1, IO.FileMode.Open, IO.FileAccess.Read)
            Me.mainpb.Image = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(fs))

        End Using
        ' path follows each load, so the rotate handlers, the title updates in the click handlers
        ' and Button12 use the file now on screen.
        path = path1
        ' Example: in a 1024 x 700 box an 800 x 600 picture is centred at full size, while a 1920
        ' x 1080 one is zoomed to fit with its aspect ratio kept.
        If mainpb.Image.Size.Height > mainpb.Size.Height Then
            mainpb.SizeMode = PictureBoxSizeMode.Zoom

        ElseIf mainpb.Image.Size.Width > mainpb.Size.Width Then
            mainpb.SizeMode = PictureBoxSizeMode.Zoom

        Else
            mainpb.SizeMode = PictureBoxSizeMode.CenterImage

        End If
        Dim info As System.IO.FileInfo
        info = New System.IO.FileInfo(path1)
        ' OpenSubKey returns Nothing when the extension has no key under HKEY_CLASSES_ROOT, and the
        ' description is then left empty. The key is opened for reading only.
        Dim openextensionkey As RegistryKey = Registry.ClassesRoot.OpenSubKey(info.Extension)
        Dim extensiondescription As String = openextensionkey?.GetValue(Nothing)
        openextensionkey?.Close()
        GlobalVariables.extensiondescription = "File type description: " & extensiondescription
        GlobalVariables.fifiletype = "File extension: " & info.Extension
        ' The dates are turned into text in the current culture's format when concatenated.
        GlobalVariables.datecreated = "Date Created: " & info.CreationTime
        GlobalVariables.datemodified = "Date Modified: " & info.LastWriteTime

        ' Length / 1024 is a Double, and storing it in an Integer rounds to the nearest whole
        ' number with ties to even: 1536 bytes gives 2, 2560 bytes also gives 2, and a file under
        ' 512 bytes gives 0.
        Dim size As Integer = info.Length / 1024
        GlobalVariables.fisize = "Image size: " & size.ToString & " KiloBytes"
    End Sub
    ''' <summary>
    ''' Returns a new width x height bitmap holding img drawn with its alpha scaled by opacityvalue.
    ''' A new ColorMatrix is the identity and Matrix33 is the alpha-to-alpha factor, so 0.5 halves
    ''' every pixel's alpha and leaves the colours as they are; the new bitmap starts fully
    ''' transparent, so lowered alpha shows as fading. img itself is left unchanged and the caller
    ''' owns the result.
    ''' </summary>
    Public Shared Function ChangeOpacity(ByVal img As Image, ByVal width As Integer, ByVal height As Integer, ByVal opacityvalue As Single) As Bitmap


        Dim bmp As New Bitmap(width, height)
        Dim gfx As Graphics = Graphics.FromImage(bmp)
        Dim colormatrix As New ColorMatrix()
        colormatrix.Matrix33 = opacityvalue
        Dim imgAttribute As New ImageAttributes()
        imgAttribute.SetColorMatrix(colormatrix, ColorMatrixFlag.[Default], ColorAdjustType.Bitmap)
        gfx.DrawImage(img, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, imgAttribute)
        gfx.Dispose()
        Return bmp

    End Function

    ''' <summary>
    ''' Reads the fade setting, loads each file given on the command line together with its folder,
    ''' then reads the slideshow interval. The settings are plain text files in the user's
    ''' application data folder, and a missing one is created with a default value.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.

        InitializeComponent()
        Try
            effect = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\effect.pvsf")


        Catch ex As Exception
            ' A missing or unreadable effect.pvsf is written with "true" and read back, so the
            ' fade is on by default.
            System.IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\effect.pvsf", "true")
            effect = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\effect.pvsf")

        End Try
        ' Each argument is loaded in turn, so with several arguments the last one stays on screen;
        ' with none the window starts without a picture and the navigation handlers report that no
        ' image is loaded.
        For Each s In My.Application.CommandLineArgs
            dirpath = System.IO.Path.GetDirectoryName(s)
            imgpath = s

            GetFiles(dirpath)
            Dim info As IO.FileInfo = New IO.FileInfo(s)


            Me.Text = "ZalneVan - " & info.Name
            windowstatep.Show()

            windowstatep.Visible = True
            path = s
            GlobalVariables.path1 = s

            Using fs As IO.FileStream = New IO.FileStream(s, IO.FileMode.Open, IO.FileAccess.Read)
                Me.mainpb.Image = New System.Drawing.Bitmap(Image.FromStream(fs))
            End Using
            If mainpb.Image.Size.Height > mainpb.Size.Height Then
                mainpb.SizeMode = PictureBoxSizeMode.Zoom
            ElseIf mainpb.Image.Size.Width > mainpb.Size.Width Then
                mainpb.SizeMode = PictureBoxSizeMode.Zoom
            Else
                mainpb.SizeMode = PictureBoxSizeMode.CenterImage
            End If


            Dim infoa As IO.FileInfo = New System.IO.FileInfo(GlobalVariables.path1)
            ' With one picture in the folder there is nowhere to move, so both navigation buttons
            ' are disabled.
            If lst.Count = 1 Then
                prevbutton.Enabled = False
                nextbutton.Enabled = False
            Else


                prevbutton.Enabled = True
                nextbutton.Enabled = True

            End If
            filep.Hide()
            thisimagep.Show()
            thisimageb.ForeColor = SystemColors.HotTrack
            Dim openextensionkey As RegistryKey = Registry.ClassesRoot.OpenSubKey(infoa.Extension)
            Dim extensiondescription As String = openextensionkey?.GetValue(Nothing)
            openextensionkey?.Close()
            GlobalVariables.extensiondescription = "File type description: " & extensiondescription
            GlobalVariables.fifiletype = "File extension: " & infoa.Extension
            GlobalVariables.datecreated = "Date Created: " & infoa.CreationTime
            GlobalVariables.datemodified = "Date Modified: " & infoa.LastWriteTime
            Dim size As Integer = infoa.Length / 1024
            GlobalVariables.fisize = "Image size: " & size.ToString & " KiloBytes"
            maximiseb.Visible = True

            thisimageb.Visible = True
            advancedb.Visible = True
            mainpb.ContextMenuStrip = ContextMenuStrip1
            RIS()
        Next
        Try
            ' interval.pvsf holds milliseconds as integer text. A missing or unparsable file
            ' leaves Timer1 at its designer value of 5000 and is written with it.
            Timer1.Interval = Integer.Parse(System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\interval.pvsf"))

        Catch ex As Exception
            System.IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\interval.pvsf", "5000")

        End Try
     End Sub
    ''' <summary>
    ''' Re-reads both setting files. A missing or unparsable interval.pvsf leaves Timer1 as it is
    ''' and also skips RIS; effect.pvsf is read outside the Try, so if it cannot be read the
    ''' exception reaches the caller.
    ''' </summary>
    Public Sub ReloadSettings()

        Try
            Timer1.Interval = Integer.Parse(System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\interval.pvsf"))

            RIS()
        Catch ex As Exception


        End Try

        effect = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\effect.pvsf")


    End Sub
    ''' <summary>
    ''' prevint is the position before the current file. From the first file it is -1, lst(-1)
    ''' throws in Timer5 and the catch loads lst(0), so Previous stays on the first file rather than
    ''' wrapping to the last.
    ''' </summary>
    Private Sub ShowpreviousImage()


        prevint = lst.IndexOf(GlobalVariables.path1) - 1
        Timer5.Start()

    End Sub
    ''' <summary>
    ''' Enters full screen: the earlier state is kept in iwfs, the border is removed, the menu and
    ''' side panels are hidden, and mainpb gets the context menu so its commands are still
    ''' reachable.
    ''' </summary>
    Private Sub maximiseb_Click(sender As Object, e As EventArgs) Handles maximiseb.Click

        If Me.WindowState = System.Windows.Forms.FormWindowState.Maximized Then
            iwfs = True
        Else
            iwfs = False
        End If
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        ' Going through Normal before Maximized means a window that was already maximized is
        ' maximized again with the new borderless style.
        Me.WindowState = FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
        filep.Hide()
        minimiseb.Visible = True
        maximiseb.Hide()
        menup.Hide()
        filep.Hide()
        thisimagep.Hide()
        borderpanel.Hide()
        mainpb.ContextMenuStrip = ContextMenuStrip1

    End Sub
    ''' <summary>
    ''' Rotates left like Button1_Click, but the save runs in Timer2.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)


        Panel9.Show()
        rotatebitmap = DirectCast(mainpb.Image, System.Drawing.Bitmap)
        rotatebitmap.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipNone)
        mainpb.Image = mainpb.Image
        rotate = "yes"

        info = Nothing

        GlobalVariables.path1 = path
        Timer2.Start()

    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' The format that a rotated picture is saved in: PNG, GIF, BMP and TIFF files keep their own,
    ''' and any other file is saved as JPEG.
    ''' </summary>
    Function RotatedFormat(ByVal file As String) As ImageFormat
        ' Example: "Photo.PNG" lowers to ".png" and stays PNG, while "scan.jpeg" or a file with no
        ' extension falls to JPEG.
        Select Case System.IO.Path.GetExtension(file).ToLower()
            Case ".png"
                Return ImageFormat.Png
            Case ".gif"
                Return ImageFormat.Gif
            Case ".bmp"
                Return ImageFormat.Bmp
            Case ".tif", ".tiff"
                Return ImageFormat.Tiff
            Case Else
                Return ImageFormat.Jpeg
        End Select
    End Function
    ''' <summary>
    ''' Ends a rotation. The rotated bitmap is saved to ROTATED.jpg in the user's application data
    ''' folder, in the format that the original's extension names, and copied over the original path.
    ''' The 1000 ms delay returns control to the message loop, so the Panel9 "Saving..." overlay is
    ''' painted before this blocking work.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()

        ' The temporary file is written in the original's format, so after it is copied over the
        ' original the content still matches the file's extension.
        mainpb.Image.Save(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ROTATED.jpg", RotatedFormat(GlobalVariables.path1))
        mainpb.ImageLocation = ""

        GC.Collect()
        Dim info As System.IO.FileInfo = New System.IO.FileInfo(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ROTATED.jpg")
        mainpb.BackgroundImage = Nothing

        ' Clearing rotate lets the next navigation click move again.
        rotate = ""
        GlobalVariables.deleted = False
        Panel9.Hide()

        ' FileInfo.CopyTo without the overwrite flag throws when the target exists, so the
        ' original is deleted first.
        System.IO.File.Delete(GlobalVariables.path1)
        info.CopyTo(GlobalVariables.path1)
        mainpb.Image = rotatebitmap


        Panel9.Hide()
        RIS()

    End Sub
    ''' <summary>
    ''' Opens a picture chosen in a file dialog: rebuilds lst for its folder, loads it, fills the
    ''' details used by the info dialog and shows the panels that need a loaded picture. Any
    ''' exception from the dialog or the load is shown with its message.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Dim d As New OpenFileDialog

        Try

            d.Filter = "Joint Photographic Experts Group (*.jpg, *.jpeg, *.jpe)|*.jpg; *.jpeg; *.jpe|Windows Bitmap (*.bmp)|*.bmp|Graphics Interchange Format (*.gif)|*.gif|Tagged Image File Format (*.tiff, *.tif)|*.tiff; *.tif|Portable Network Graphics (*.png)|*.png|Scalable Vector Graphics (*.svg)|*.svg|All supported formats (*.jpg, *.jpeg, *.jpe, *.bmp, *.gif, *.tiff, *.tif, *.png, *.svg)|*.jpg; *.jpeg; *.jpe; *.bmp; *.gif; *.tiff; *.tif; *.png; *.svg"
            ' FilterIndex is 1-based, so 7 selects the seventh pair in Filter, the all-formats
            ' entry.
            d.FilterIndex = 7 'Show All as Default
            Try

                ' directory.dir, when present, holds the folder the dialog starts in; a missing or
                ' unreadable file leaves the dialog's default folder.
                d.InitialDirectory = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\directory.dir")


            Catch ex As Exception

            End Try

            If d.ShowDialog() = DialogResult.OK Then
                dirpath = System.IO.Path.GetDirectoryName(d.FileName)
                imgpath = d.FileName
                Me.GetFiles(Me.dirpath)


                Dim info As IO.FileInfo = New IO.FileInfo(d.FileName)


                Me.Text = "ZalneVan - " & info.Name
                windowstatep.Show()

                path = d.FileName
                GlobalVariables.path1 = d.FileName

                Using fs As IO.FileStream = New IO.FileStream(d.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                    Me.mainpb.Image = New System.Drawing.Bitmap(Image.FromStream(fs))
                End Using
                If mainpb.Image.Size.Height > mainpb.Size.Height Then
                    mainpb.SizeMode = PictureBoxSizeMode.Zoom
                ElseIf mainpb.Image.Size.Width > mainpb.Size.Width Then
                    mainpb.SizeMode = PictureBoxSizeMode.Zoom
                Else
                    mainpb.SizeMode = PictureBoxSizeMode.CenterImage
                End If


                Dim infoa As IO.FileInfo = New System.IO.FileInfo(GlobalVariables.path1)
                If lst.Count = 1 Then

                    prevbutton.Enabled = False
                    nextbutton.Enabled = False
                Else

                    prevbutton.Enabled = True
                    nextbutton.Enabled = True
                End If
                filep.Hide()
                thisimagep.Show()
                thisimageb.ForeColor = SystemColors.HotTrack
                windowstatep.Visible = True
                Dim openextensionkey As RegistryKey = Registry.ClassesRoot.OpenSubKey(infoa.Extension)
                Dim extensiondescription As String = openextensionkey?.GetValue(Nothing)
                openextensionkey?.Close()
                GlobalVariables.extensiondescription = "File type description: " & extensiondescription
                GlobalVariables.fifiletype = "File extension: " & infoa.Extension
                GlobalVariables.datecreated = "Date Created: " & infoa.CreationTime
                GlobalVariables.datemodified = "Date Modified: " & infoa.LastWriteTime
                Dim size As Integer = infoa.Length / 1024
                GlobalVariables.fisize = "Image size: " & size.ToString & " KiloBytes"
                windowstatep.Visible = True
                maximiseb.Visible = True

                thisimageb.Visible = True
                advancedb.Visible = True
                mainpb.ContextMenuStrip = ContextMenuStrip1

            End If

        Catch Ex As Exception
            MessageBox.Show("An error was occured when we tried to open your image. Please check the image file to be valid (for example, that it wasn't opened from a corrupted memory stick). The error details: " & Ex.Message & " We're sorry.", "Reading image error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try


    End Sub
    ''' <summary>
    ''' Leaves full screen: restores the fixed border and the window state kept in iwfs, shows the
    ''' menus again and removes the context menu from mainpb; thisimagep is toggled as in
    ''' thisimageb_Click.
    ''' </summary>
    Private Sub minimiseb_Click(sender As Object, e As EventArgs) Handles minimiseb.Click
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        If iwfs = True Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If


        minimiseb.Visible = False
        maximiseb.Show()
        menup.Show()
        mainpb.ContextMenuStrip = Nothing
        If thisimagep.Visible = False Then
            filep.Hide()
            thisimagep.Show()
            thisimageb.ForeColor = SystemColors.HotTrack
        Else
            thisimagep.Hide()
            thisimageb.ForeColor = SystemColors.HotTrack

        End If
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        downloadimagedialog.Show()

    End Sub
    ''' <summary>
    ''' Set by Increment once the running opacity reaches 1; Show1 loops until then.
    ''' </summary>
    Public done As Boolean = False

    ''' <summary>
    ''' Static newOpacity keeps its value between calls and starts at 0, so it rises 0.05, 0.1, 0.15
    ''' and so on, about twenty steps to 1. Each call scales the alpha of the picture already shown,
    ''' so the factors multiply rather than replace one another.
    ''' </summary>
    Public Sub Increment()
        Static newOpacity As Single
        newOpacity += 0.05

        Me.mainpb.Image = MainWindow.ChangeOpacity(mainpb.Image, mainpb.Image.Width, mainpb.Image.Height, newOpacity)


        SyncLock Me
            done = (newOpacity >= 1)
        End SyncLock
    End Sub
    ''' <summary>
    ''' Runs Increment on the form's thread through Invoke every 100 ms until done is set, waits 1.5
    ''' seconds, then closes the form; Finally closes it even if a step throws. Because of the Sleep
    ''' calls, running it on the form's own thread would block the window for the whole sequence.
    ''' </summary>
    Public Sub Show1()

        Try
            While (Not done)
                Me.Invoke(New MethodInvoker(AddressOf Me.Increment))
                Threading.Thread.Sleep(100)
            End While
            Threading.Thread.Sleep(1500)
        Finally
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same save as Timer2_Tick, reached from the rotate-left handlers, and it also sets re.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()

        mainpb.Image.Save(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ROTATED.jpg", RotatedFormat(GlobalVariables.path1))
        mainpb.ImageLocation = ""

        GC.Collect()
        Dim info As System.IO.FileInfo = New System.IO.FileInfo(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ROTATED.jpg")
        mainpb.BackgroundImage = Nothing

        rotate = ""
        GlobalVariables.deleted = False
        Panel9.Hide()
        re = True
        System.IO.File.Delete(GlobalVariables.path1)
        info.CopyTo(GlobalVariables.path1)

        Panel9.Hide()
        mainpb.Image = rotatebitmap

        RIS()
    End Sub
    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs)

    End Sub

    ''' <summary>
    ''' Builds lst with one Directory.GetFiles pass per pattern, so the list is grouped by extension
    ''' in pattern order rather than sorted by name. A three-letter pattern such as *.tif also
    ''' matches longer extensions that start with it, so files already listed are skipped and a
    ''' .tiff file is added once.
    ''' </summary>
    Sub GetFiles(ByVal dirpath As String)
        Dim exten As String = "*.jpg;*.jpeg;*.png;*.bmp;*.tif;*.tiff;*.gif"
        Dim ext() As String = exten.Split(New [Char]() {";"c})
        lst.Clear()
        For Each str As String In ext
            If Not System.IO.Directory.Exists(dirpath) Then
                Throw New ArgumentException()
            End If
            lst.AddRange(System.IO.Directory.GetFiles(dirpath, str, System.IO.SearchOption.TopDirectoryOnly).Except(lst).ToArray())
        Next str

    End Sub
    ''' <summary>
    ''' One slideshow step: it either starts the save of a pending rotation or moves to the next
    ''' picture through Timer4. Exceptions are swallowed so the slideshow keeps running.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            If lst Is Nothing Or lst.Count = 0 Then
                MessageBox.Show("Please load an image.")
                Exit Sub
            Else
            End If
            If rotate = "yes" Then

                pb.Image = mainpb.Image
                Panel9.Visible = True
                mainpb.BackgroundImage = mainpb.InitialImage
                info = Nothing
                GlobalVariables.path1 = path
                Timer2.Start()
            Else
                ShowNextImage()

                If mainpb.Image.Size.Height > mainpb.Size.Height Then

                    mainpb.SizeMode = PictureBoxSizeMode.Zoom
                ElseIf mainpb.Image.Size.Width > mainpb.Size.Width Then
                    mainpb.SizeMode = PictureBoxSizeMode.Zoom
                Else

                    mainpb.SizeMode = PictureBoxSizeMode.CenterImage
                End If
                GlobalVariables.deleted = False
                ' path is still the picture on screen here, since Timer4 loads the next one on its
                ' own tick.
                info = New System.IO.FileInfo(path)

                Me.Text = "ZalneVan - " & info.Name
            End If

        Catch ex As Exception

        End Try

        ' Stop then Start restarts the countdown, so the full Interval is counted from the end of
        ' this tick.
        Timer1.Stop()
        Timer1.Start()

    End Sub
    ''' <summary>
    ''' Loads lst(nextint). Past the end the index throws and the catch loads lst(0), so with five
    ''' files the step from the fifth (index 4, nextint 5) wraps to the first. effectint is reset to
    ''' 0, so the next Previous loads without fading. The outer catch is reached only when lst(0)
    ''' also fails.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        Try
            Dim info As System.IO.FileInfo
            Try
                nextimg = lst(nextint)
                GlobalVariables.path1 = nextimg
                ShowImage(nextimg, mainpb)
                effectint = 0
            Catch ex1 As Exception
                nextimg = lst(0)
                GlobalVariables.path1 = nextimg
                ShowImage(nextimg, mainpb)
                effectint = 0
            End Try
            imgpath = nextimg
            info = New System.IO.FileInfo(nextimg)
            Me.Text = "ZalneVan - " & info.Name
        Catch ex As Exception
            MsgBox("Sorry, there was an error when we tried to open the next image. Please report it by clicking ""Questions? Problems? Suggestions?"" and sending the report. We're sorry.")
        End Try
    End Sub
    ''' <summary>
    ''' Loads lst(prevint), using lst(0) when prevint is out of range and the last entry when that
    ''' also fails. With the effect on, a Previous at effectint 0 loads at once and sets 100; the
    ''' next Previous runs ten fading ticks at 100, 90, ... 10, each restarting Timer5 and scaling
    ''' the alpha of what is shown, and the tick after them, at 0, loads the picture. A Next in
    ''' between resets effectint to 0.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        Try
            Try
                If effect = "true" Then
                    If effectint = 0 Then
                        Try
                            previmg = lst(prevint)
                            GlobalVariables.path1 = previmg
                            ShowImage(previmg, mainpb)
                            effectint = 100
                            Dim info As System.IO.FileInfo = New System.IO.FileInfo(previmg)
                            Me.Text = "ZalneVan - " & info.Name
                        Catch ex3 As Exception
                            previmg = lst(0)
                            GlobalVariables.path1 = previmg
                            ShowImage(previmg, mainpb)
                            effectint = 100
                            Dim infoa As System.IO.FileInfo = New System.IO.FileInfo(previmg)
                            Me.Text = "ZalneVan - " & infoa.Name
                        End Try
                    Else
                        Dim fade As Single = effectint
                        mainpb.Image = ChangeOpacity(mainpb.Image, mainpb.Image.Width, mainpb.Image.Height, fade / 100)
                        effectint = fade - 10
                        Timer5.Start()
                    End If
                Else
                    Try
                        previmg = lst(prevint)
                        GlobalVariables.path1 = previmg
                        ShowImage(previmg, mainpb)
                        effectint = 0
                        Dim info As System.IO.FileInfo = New System.IO.FileInfo(previmg)
                        Me.Text = "ZalneVan - " & info.Name
                    Catch ex3 As Exception
                        previmg = lst(0)
                        GlobalVariables.path1 = previmg
                        ShowImage(previmg, mainpb)
                        effectint = 0
                        Dim infoa As System.IO.FileInfo = New System.IO.FileInfo(previmg)
                        Me.Text = "ZalneVan - " & infoa.Name
                    End Try
                End If
            Catch ex2 As Exception
                previmg = lst(lst.Count - 1)
                GlobalVariables.path1 = previmg
                ShowImage(previmg, mainpb)
                effectint = 0
                Dim info As System.IO.FileInfo = New System.IO.FileInfo(previmg)
                Me.Text = "ZalneVan - " & info.Name
            End Try
        Catch ex As Exception
            MsgBox("Sorry, there was an error when we tried to open the previous image. Please report it by clicking ""Questions? Problems? Suggestions?"" and sending the report. We're sorry.")
        End Try
    End Sub
    ''' <summary>
    ''' Same as deleteb_Click.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs)
        Dim info As System.IO.FileInfo = New System.IO.FileInfo(GlobalVariables.path1)

        BLUEDELETEPANEL.Visible = True
        DELETEPANEL.Visible = True
        Label13.Text = "Name: " & info.Name
        Dim size As Integer = info.Length / 1024
        Label12.Text = "Size: " & size.ToString & " KiloBytes"
        Label11.Text = "Date Created: " & info.CreationTime
        Label4.Text = "Date modified: " & info.LastWriteTime
        delete2picturebox.Image = mainpb.Image
    End Sub
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Timer6.Stop()
    End Sub
    ''' <summary>
    ''' Applies the size-mode rule to whatever mainpb shows; it is called after rotations, on resize
    ''' and when settings are reloaded.
    ''' </summary>
    Public Sub RIS()
        If mainpb.Image.Size.Height > mainpb.Size.Height Then
            mainpb.SizeMode = PictureBoxSizeMode.Zoom
        ElseIf mainpb.Image.Size.Width > mainpb.Size.Width Then
            mainpb.SizeMode = PictureBoxSizeMode.Zoom
        Else

            mainpb.SizeMode = PictureBoxSizeMode.CenterImage
        End If
    End Sub
    ''' <summary>
    ''' A resize can change whether the picture is larger than mainpb, so the rule is applied again.
    ''' </summary>
    Private Sub MainWindow_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        RIS()
    End Sub
    Private Sub deletecancelb_Click(sender As Object, e As EventArgs) Handles deletecancelb.Click
        DELETEPANEL.Visible = False
    End Sub
    ''' <summary>
    ''' The file is removed before lst is rebuilt, and ShowNextImageAfterDelete relies on that.
    ''' </summary>
    Private Sub finaldeleteb_Click(sender As Object, e As EventArgs) Handles finaldeleteb.Click
        System.IO.File.Delete(GlobalVariables.path1)
        ShowNextImageAfterDelete()
        DELETEPANEL.Visible = False
    End Sub
    ''' <summary>
    ''' Makes the current file the desktop wallpaper. The style values are written under
    ''' HKEY_CURRENT_USER\Control Panel\Desktop, opened for writing, before SystemParametersInfo is
    ''' called, so they are in place when Windows applies the new wallpaper.
    ''' </summary>
    Private Sub btnSet_Click(sender As Object, e As EventArgs)

        Dim regkey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
        regkey.SetValue("WallpaperStyle", "1")
        regkey.SetValue("TileWallpaper", "1")
        regkey.Flush()
        regkey.Close()
        SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, GlobalVariables.path1, SPIF_UPDATEINIFILE)
    End Sub
    ''' <summary>
    ''' Starts OIE.exe from the application folder with the current path as its argument when path
    ''' has been set.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs)
        If path IsNot "" And path IsNot Nothing Then
            Process.Start(Application.StartupPath & "/OIE.exe", path)
        Else

        End If
    End Sub

    ''' <summary>
    ''' Opens the delete confirmation with the current file's name, size, dates and picture; the
    ''' file itself is deleted by finaldeleteb_Click. The size is rounded as in ShowImage.
    ''' </summary>
    Private Sub deleteb_Click(sender As Object, e As EventArgs) Handles deleteb.Click
        Dim info As System.IO.FileInfo = New System.IO.FileInfo(GlobalVariables.path1)

        BLUEDELETEPANEL.Visible = True
        DELETEPANEL.Visible = True
        Label13.Text = "Name: " & info.Name
        Dim size As Integer = info.Length / 1024
        Label12.Text = "Size: " & size.ToString & " KiloBytes"
        Label11.Text = "Date Created: " & info.CreationTime
        Label4.Text = "Date modified: " & info.LastWriteTime
        delete2picturebox.Image = mainpb.Image


    End Sub

    ''' <summary>
    ''' Rotates the shown picture 90 degrees counterclockwise in place, marks the rotation pending
    ''' and copies path into GlobalVariables.path1; Timer3's tick then saves it after Panel9 has
    ''' been shown.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Panel9.Show()
        rotatebitmap = DirectCast(mainpb.Image, System.Drawing.Bitmap)
        rotatebitmap.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipNone)
        mainpb.Image = mainpb.Image
        rotate = "yes"

        info = Nothing

        GlobalVariables.path1 = path
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' The clockwise counterpart of Button1_Click; the save runs in Timer2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Panel9.Show()
        rotatebitmap = DirectCast(mainpb.Image, System.Drawing.Bitmap)
        rotatebitmap.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)
        mainpb.Image = mainpb.Image
        rotate = "yes"

        info = Nothing

        GlobalVariables.path1 = path
        Timer2.Start()


    End Sub
    ''' <summary>
    ''' Starts or pauses Timer1, and delete is disabled while it runs. The menu item toggles the
    ''' same timer but updates only its own text and icon, so the button and the menu item can show
    ''' different states.
    ''' </summary>
    Private Sub slideshowb_Click(sender As Object, e As EventArgs) Handles slideshowb.Click

        If Timer1.Enabled = True Then

            Timer1.Stop()
            Timer1.Enabled = False

            slideshowb.Text = "Start slideshow"
            slideshowb.Image = My.Resources.play1
            deleteb.Enabled = True
        Else
            Timer1.Enabled = True
            Timer1.Start()
            slideshowb.Text = "Playing Slideshow. Click to pause."
            deleteb.Enabled = False
            slideshowb.Image = My.Resources.pause1

        End If

    End Sub

    ''' <summary>
    ''' Shows filep and hides thisimagep, or hides filep; thisimageb is greyed in both cases.
    ''' </summary>
    Private Sub fileb_Click(sender As Object, e As EventArgs) Handles fileb.Click
        If filep.Visible = False Then
            filep.Show()
            thisimagep.Hide()
            thisimageb.ForeColor = System.Drawing.Color.Gray
        Else
            filep.Hide()
            thisimageb.ForeColor = System.Drawing.Color.Gray

        End If
    End Sub
    Private Sub thisimageb_Click(sender As Object, e As EventArgs) Handles thisimageb.Click
        If thisimagep.Visible = False Then
            filep.Hide()
            thisimagep.Show()
            thisimageb.ForeColor = SystemColors.HotTrack
        Else
            thisimagep.Hide()
            thisimageb.ForeColor = SystemColors.HotTrack

        End If
    End Sub


    Private Sub StartSlideshowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartSlideshowToolStripMenuItem.Click
        If Timer1.Enabled = True Then

            Timer1.Stop()
            Timer1.Enabled = False

            StartSlideshowToolStripMenuItem.Text = "Start slideshow"
            StartSlideshowToolStripMenuItem.Image = My.Resources.play1
            deleteb.Enabled = True
        Else
            Timer1.Enabled = True
            Timer1.Start()
            StartSlideshowToolStripMenuItem.Text = "Playing Slideshow. Click to pause."
            deleteb.Enabled = False
            StartSlideshowToolStripMenuItem.Image = My.Resources.pause1

        End If


    End Sub


    ''' <summary>
    ''' Same as Button2_Click: clockwise, saved by Timer2.
    ''' </summary>
    Private Sub RotateRightToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateRightToolStripMenuItem.Click
        Panel9.Show()
        rotatebitmap = DirectCast(mainpb.Image, System.Drawing.Bitmap)
        rotatebitmap.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)
        mainpb.Image = mainpb.Image
        rotate = "yes"

        info = Nothing

        GlobalVariables.path1 = path
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Same as Button1_Click: counterclockwise, saved by Timer3.
    ''' </summary>
    Private Sub RotateLeftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateLeftToolStripMenuItem.Click
        Panel9.Show()
        rotatebitmap = DirectCast(mainpb.Image, System.Drawing.Bitmap)
        rotatebitmap.RotateFlip(System.Drawing.RotateFlipType.Rotate270FlipNone)
        mainpb.Image = mainpb.Image
        rotate = "yes"

        info = Nothing

        GlobalVariables.path1 = path
        Timer3.Start()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim info As System.IO.FileInfo = New System.IO.FileInfo(GlobalVariables.path1)

        BLUEDELETEPANEL.Visible = True
        DELETEPANEL.Visible = True
        Label13.Text = "Name: " & info.Name
        Dim size As Integer = info.Length / 1024
        Label12.Text = "Size: " & size.ToString & " KiloBytes"
        Label11.Text = "Date Created: " & info.CreationTime
        Label4.Text = "Date modified: " & info.LastWriteTime
        delete2picturebox.Image = mainpb.Image
    End Sub

    Private Sub RotateRightToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Shows the info dialog with the strings set when a file was last loaded by ShowImage, the
    ''' constructor or the open dialog, so they describe that load.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        fileinfodialog.Show()
        fileinfodialog.filesizelabel.Text = GlobalVariables.fisize
        fileinfodialog.filetypelabel.Text = GlobalVariables.fifiletype
        fileinfodialog.extensiondescriptionlabel.Text = GlobalVariables.extensiondescription
        fileinfodialog.datecreatedlabel.Text = GlobalVariables.datecreated
        fileinfodialog.datemodifiedlabel.Text = GlobalVariables.datemodified
    End Sub

    ''' <summary>
    ''' interval.pvsf holds milliseconds and the control shows seconds: 5000 gives 5, and 2500 gives
    ''' 2.5.
    ''' </summary>
    Private Sub advancedb_Click(sender As Object, e As EventArgs) Handles advancedb.Click
        settingsdialog.Show()
        settingsdialog.NumericUpDown1.Value = Integer.Parse(System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\interval.pvsf")) / 1000

    End Sub

    ''' <summary>
    ''' Waits about three seconds in cmd, then starts OIE.exe on the current file, while this
    ''' application exits at once. choice /D Y /T 3 answers Y by itself after the timeout. /V:ON
    ''' enables delayed expansion, so !OIEPATH! and !IMGPATH! are filled from the environment
    ''' variables set below instead of being written into the command text, and UseShellExecute must
    ''' be False for EnvironmentVariables to apply.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Dim psi As New ProcessStartInfo("cmd.exe", "/V:ON /C choice /C Y /N /D Y /T 3 & " & Chr(34) & "!OIEPATH!" & Chr(34) & " " & Chr(34) & "!IMGPATH!" & Chr(34))
        psi.UseShellExecute = False
        psi.EnvironmentVariables("OIEPATH") = Application.StartupPath & "/OIE.exe"
        psi.EnvironmentVariables("IMGPATH") = GlobalVariables.path1
        Process.Start(psi)
        Application.Exit()
    End Sub

    Private Sub FileInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileInfoToolStripMenuItem.Click
        fileinfodialog.Show()
        fileinfodialog.filesizelabel.Text = GlobalVariables.fisize
        fileinfodialog.filetypelabel.Text = GlobalVariables.fifiletype
        fileinfodialog.extensiondescriptionlabel.Text = GlobalVariables.extensiondescription
        fileinfodialog.datecreatedlabel.Text = GlobalVariables.datecreated
        fileinfodialog.datemodifiedlabel.Text = GlobalVariables.datemodified
    End Sub

    ''' <summary>
    ''' Opens Explorer on the file's folder with the current file selected.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        Process.Start("explorer.exe", "/select," & GlobalVariables.path1)
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        printimage()
    End Sub
End Class
