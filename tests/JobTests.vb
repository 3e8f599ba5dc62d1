Imports Microsoft.Win32

Public Class JobTests

    ''' <summary>
    ''' Sample uses LF line endings, and OpenFileWritesPageAndTitle turns them into CRLF. The
    ''' expected headings and list items are the same in both cases, so the conversion must not
    ''' depend on the line-ending style.
    ''' </summary>
    Private Const Sample As String = "# Notes" & vbLf & vbLf & "Some *text*." & vbLf & vbLf & "- one" & vbLf & "- two" & vbLf

    Private Shared Function NewFolder() As String
        ' GetRandomFileName only returns a random name and creates nothing, so the folder must be
        ' created explicitly. Each test gets its own folder, so runs never clash on notes.md or
        ' its page.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Content defaults to Sample. Passing other text overwrites the same notes.md in place, which
    ''' the refresh test relies on to check that disk changes are picked up.
    ''' </summary>
    Private Shared Function WriteNotes(folder As String, Optional content As String = Sample) As String
        Dim file As String = Path.Combine(folder, "notes.md")
        IO.File.WriteAllText(file, content)
        Return file
    End Function

    ' Runs MDViewApp.Main in this process and returns the main window's title once it is idle.
    Private Shared Function TitleAfterMain() As String
        Dim title As String = Nothing
        ' Application.Idle fires once the message loop has no pending work, so the main form is up
        ' by then. Closing form 0 ends the loop, so Main returns. The Count check skips idle
        ' events that arrive when no form is open.
        Dim closeWhenIdle As EventHandler = Sub(sender, e)
                                                If Application.OpenForms.Count > 0 Then
                                                    title = Application.OpenForms(0).Text
                                                    Application.OpenForms(0).Close()
                                                End If
                                            End Sub
        AddHandler Application.Idle, closeWhenIdle
        Try
            MDViewApp.Main()
        Finally
            ' Removing the handler in Finally keeps it from closing forms in later tests, even if
            ' Main throws.
            RemoveHandler Application.Idle, closeWhenIdle
        End Try
        Return title
    End Function

    <Fact>
    Public Sub StartWithRelativePathWritesPageBesideFile()
        Dim folder As String = NewFolder()
        ' The expected page is the markdown path with "-md.htm" appended, so notes.md becomes
        ' notes.md-md.htm in the same folder.
        Dim page As String = WriteNotes(folder) & "-md.htm"
        ' The app runs as a separate mono process with its working directory set to folder, so the
        ' bare argument notes.md resolves there. CodeBase is a URI, and LocalPath turns it into a
        ' file path.
        Dim info As New ProcessStartInfo("mono", """" & New Uri(GetType(MDViewApp).Assembly.CodeBase).LocalPath & """ notes.md")
        info.WorkingDirectory = folder
        info.UseShellExecute = False
        Using program As Process = Process.Start(info)
            Dim html As String = ""
            ' Polls up to 300 times at 100 ms, about 30 seconds. It stops early once the page ends
            ' with its closing tags, so a half-written file gets re-read, or once the process has
            ' exited.
            For wait As Integer = 1 To 300
                If IO.File.Exists(page) Then html = IO.File.ReadAllText(page)
                If html.EndsWith("</div></body></html>") OrElse program.HasExited Then Exit For
                Threading.Thread.Sleep(100)
            Next
            If Not program.HasExited Then program.Kill()
            Assert.StartsWith("<!DOCTYPE html>", html)
            Assert.Contains("<meta charset=""utf-8"">", html)
            Assert.Contains("<h1>Notes</h1>", html)
            Assert.Contains("<em>text</em>", html)
            Assert.Contains("<li>two</li>", html)
            Assert.EndsWith("</div></body></html>", html)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithNoFileShowsSplash()
        Dim config As String = NewFolder()
        ' Pointing XDG_CONFIG_HOME at an empty folder means no splash.md exists at first. Writing
        ' one under MarkDownReaderLT is then expected to put its full path in the title and
        ' convert it beside itself.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", config)
        Assert.Equal("Splash - MarkDown Reader LT v1.0.0", TitleAfterMain())

        Directory.CreateDirectory(Path.Combine(config, "MarkDownReaderLT"))
        Dim splash As String = Path.Combine(config, "MarkDownReaderLT", "splash.md")
        IO.File.WriteAllText(splash, "# My splash")
        Assert.Equal(splash & " - MarkDown Reader LT v1.0.0", TitleAfterMain())
        Assert.Contains("<h1>My splash</h1>", IO.File.ReadAllText(splash & "-md.htm"))
    End Sub

    <Fact>
    Public Sub OpenFileWritesPageAndTitle()
        Dim app As New MDViewApp
        Dim file As String = WriteNotes(NewFolder(), Sample.Replace(vbLf, vbCrLf))
        app.OpenFile(file)
        Assert.Contains("<h1>Notes</h1>", IO.File.ReadAllText(file & "-md.htm"))
        Assert.Contains("<li>two</li>", IO.File.ReadAllText(file & "-md.htm"))
        Assert.Equal(file & " - MarkDown Reader LT v1.0.0", app.MainForm.Text)

        Dim missing As String = Path.Combine(NewFolder(), "missing.md")
        ' A missing file must produce no page and must leave the title of the previously opened
        ' file unchanged.
        app.OpenFile(missing)
        Assert.False(IO.File.Exists(missing & "-md.htm"))
        Assert.Equal(file & " - MarkDown Reader LT v1.0.0", app.MainForm.Text)
    End Sub

    <Fact>
    Public Sub RefreshConvertsTheFileAgain()
        Dim app As New MDViewApp
        Dim file As String = WriteNotes(NewFolder())
        ' Refresh before any file has been opened must not write a page for notes.md.
        app.MainForm.RefreshToolStripMenuItem.PerformClick()
        Assert.False(IO.File.Exists(file & "-md.htm"))

        app.CurrentFilePath = file
        app.OpenFile(file)
        WriteNotes(Path.GetDirectoryName(file), "# Edited")
        app.MainForm.RefreshToolStripMenuItem.PerformClick()
        Assert.Contains("<h1>Edited</h1>", IO.File.ReadAllText(file & "-md.htm"))

        WriteNotes(Path.GetDirectoryName(file), "# Reloaded")
        app.MainForm.ToolStripButton1.PerformClick()
        Assert.Contains("<h1>Reloaded</h1>", IO.File.ReadAllText(file & "-md.htm"))
    End Sub

    <Fact>
    Public Sub PrintPreviewWritesPageSetup()
        Dim pageSetup As String = "Software\Microsoft\Internet Explorer\PageSetup"
        ' Passing False means no error if the key is absent. Clearing it first ensures the values
        ' read back were written by SetupReportHeaders.
        Registry.CurrentUser.DeleteSubKeyTree(pageSetup, False)
        Dim app As New MDViewApp
        app.MainForm.SetupReportHeaders()
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(pageSetup)
            Assert.Equal(" &bMarkDown Reader LT v1.0.0&b&p / &P", key.GetValue("footer"))
            Assert.Equal("0.5", key.GetValue("margin_top"))
            Assert.Equal("0.5", key.GetValue("margin_left"))
            Assert.Contains("font-size: 10pt", CStr(key.GetValue("font")))
        End Using
    End Sub

End Class
