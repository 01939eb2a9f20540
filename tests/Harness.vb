''' <summary>
''' Runs each test on the UI thread, with a fresh profile folder and a fresh viewer, and answers
''' the modal dialogs that the viewer opens: a message box is read and closed, a file dialog is
''' given the file name that the test has set. Ends with "N passed, N failed".
''' </summary>
Module Harness
    Private passed As Integer
    Private failed As Integer
    ''' <summary>Each message box met, as "caption: text", or its text alone where it has no caption.</summary>
    Public messages As New List(Of String)
    ''' <summary>The full path that the next file dialog gets; Nothing cancels it.</summary>
    Public fileanswer As String
    ''' <summary>The file name that the last file dialog offered before it was answered.</summary>
    Public fileoffered As String
    Private WithEvents answerer As New Timer With {.Interval = 50}

    <STAThread()>
    Sub Main()
        If Environment.GetEnvironmentVariable("TESTS_CHILD") = "start" Then
            ReportStartWithPicture()
            Return
        End If
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", NewFolder())
        answerer.Start()
        For Each test In ViewerTests.All()
            Run(test.Method.Name, test)
        Next
        Run("EveryInstallChoiceBeginsUnselected", AddressOf InstallinfoTests.EveryInstallChoiceBeginsUnselected)
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Environment.Exit(If(failed = 0, 0, 1))
    End Sub

    Private Sub Run(name As String, test As Action)
        messages.Clear()
        fileanswer = Nothing
        Try
            test()
            passed += 1
            Console.WriteLine("pass: " & name)
        Catch ex As Exception
            failed += 1
            Console.WriteLine("FAIL: " & name & ": " & ex.Message)
        End Try
        For Each f In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
        Next
        ZalneVan.My.MyProject.Forms.MainWindow = Nothing
        Pump(100)
    End Sub

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                messages.Add(If(f.Text = "", "", f.Text & ": ") & text)
                f.Close()
            ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                Dim name = f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                fileoffered = name.Text
                If fileanswer Is Nothing Then
                    CType(f.CancelButton, Button).PerformClick()
                Else
                    name.Text = fileanswer
                    CType(f.AcceptButton, Button).PerformClick()
                End If
            End If
        Next
    End Sub

    ''' <summary>Lets the message loop run, and with it the viewer's timers, for ms milliseconds.</summary>
    Public Sub Pump(ms As Integer, Optional watch As Action = Nothing)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < until
            Application.DoEvents()
            If watch IsNot Nothing Then watch()
            Threading.Thread.Sleep(2)
        End While
    End Sub

    ''' <summary>Pumps until the condition holds, or fails after ms milliseconds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean), what As String, Optional ms As Integer = 5000)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        While Not condition()
            If DateTime.Now > until Then Throw New Exception("timed out waiting for " & what)
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    Public Sub Check(condition As Boolean, what As String)
        If Not condition Then Throw New Exception(what)
    End Sub

    Public Sub Same(expected As Object, actual As Object, what As String)
        If Not Object.Equals(expected, actual) Then Throw New Exception(String.Format("{0}: expected <{1}> but was <{2}>", what, expected, actual))
    End Sub

    Public Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "zalnevan-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' The child process of StartWithAPicturePath: started with a picture path as its command
    ''' line, it opens the viewer as the program does and prints what the window shows.
    ''' </summary>
    Private Sub ReportStartWithPicture()
        Dim mw = ZalneVan.My.MyProject.Forms.MainWindow
        mw.Show()
        Pump(300)
        Console.WriteLine(String.Join("|", mw.Text, mw.mainpb.Image.Size, mw.thisimagep.Visible, mw.advancedb.Visible, mw.prevbutton.Enabled, mw.nextbutton.Enabled))
    End Sub
End Module
