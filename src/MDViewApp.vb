Imports MarkdownSharp
Imports System.Environment


Public Class MDViewApp

    ''' <summary>
    ''' Created in the constructor with this instance passed in, and run by Main as the
    ''' application's main window.
    ''' </summary>
    Public WithEvents MainForm As scrMain
    Public CurrentFilePath As String
    Public IsSaved As Boolean


    'MAIN
    Public Shared Sub Main()
        Dim MDView As New MDViewApp
        Dim args As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Application.CommandLineArgs()

        ' Each argument that contains a dot and names an existing file overwrites CurrentFilePath,
        ' so the last matching argument is used.
        For i As Integer = 0 To args.Count - 1
            If args.Item(i).Contains(".") Then
                If IO.File.Exists(args.Item(i)) Then
                    MDView.CurrentFilePath = args.Item(i)
                End If
            End If
        Next


        Application.EnableVisualStyles()

        If MDView.CurrentFilePath <> "" Then

            Dim fInfo As New IO.FileInfo(MDView.CurrentFilePath)

            ' Only .md or .mdf files, in any letter case, are rendered at startup; any other
            ' existing file shows the splash page, but CurrentFilePath keeps that file.
            If fInfo.Extension.ToLower = ".md" Or fInfo.Extension.ToLower = ".mdf" Then
                MDView.OpenFile(MDView.CurrentFilePath)
            Else
                MDView.LoadSplash()
            End If
        Else
            MDView.LoadSplash()
        End If

        Application.Run(MDView.MainForm)


    End Sub

    Public Sub New()
        MainForm = New scrMain(Me)
    End Sub

    'Open a file
    Public Sub OpenFile()
        ' The brackets let the keyword Of serve as a variable name.
        Dim [OF] As New OpenFileDialog

        [OF].DefaultExt = ".md"
        [OF].Filter = "MarkDown Files (*.md)|*.md|All Files (*.*)|*.*"

        If [OF].ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The chosen path is stored before loading so that Refresh can reload the same file
            ' later.
            Me.CurrentFilePath = [OF].FileName

            OpenFile(Me.CurrentFilePath)
        End If


    End Sub


    Public Sub OpenFile(loadFile As String)

        ' A path that no longer exists is ignored, and the window keeps its current page and
        ' title.
        If IO.File.Exists(loadFile) Then

            Dim fileContent As String

            fileContent = IO.File.ReadAllText(loadFile)

            Dim MD As New Markdown

            'Convert doc to browser formatted
            Dim MDcontent As String = fileContent.Replace(ControlChars.CrLf, ControlChars.Cr).Replace(ControlChars.Cr, ControlChars.CrLf)

            'Begin HTML for Browser
            Dim MDheader As String = My.Resources.template

            Dim MDfooter As String = "</div></body></html>"
            ' The %PAGETITLE% placeholder is replaced only in the converted body; the header
            ' template is added afterwards as it stands.
            Dim MDHTML As String = MD.Transform(MDcontent).Replace("%PAGETITLE%", loadFile)
            Dim MDCompleteDoc As String = MDheader & MDHTML & MDfooter

            ' The HTML is written next to the source file, so C:\docs\notes.md becomes
            ' C:\docs\notes.md-md.htm, and it is overwritten on every load or refresh.
            Dim tmpFile As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(loadFile)) & "/" & IO.Path.GetFileName(loadFile) & "-md.htm"

            System.IO.File.WriteAllText(tmpFile, MDCompleteDoc)

            MainForm.WebBrowser1.Navigate(tmpFile)

            MainForm.Text = loadFile & " - MarkDown Reader LT " & MDConstants.APP_VERSION
        End If
    End Sub

    ''' <summary>
    ''' Re-reads and re-renders the stored file, and does nothing until a path has been set.
    ''' </summary>
    Public Sub Refresh()
        If Me.CurrentFilePath <> "" Then
            OpenFile(Me.CurrentFilePath)
        End If

    End Sub

    Private Sub LoadSplash()

        Dim appDataFolder As String = Environment.GetFolderPath(SpecialFolder.ApplicationData) & System.IO.Path.DirectorySeparatorChar & "MarkDownReaderLT"
        Dim splashFile As String = appDataFolder & System.IO.Path.DirectorySeparatorChar & "splash.md"

        ' A splash.md in the user's application-data folder replaces the built-in page and goes
        ' through OpenFile, so its HTML copy is written beside it.
        If IO.Directory.Exists(appDataFolder) Then
            If IO.File.Exists(splashFile) Then
                OpenFile(splashFile)
                Exit Sub
            End If
        End If

        Dim fileContent As String = "<h1>MarkDown Reader LT 1.0</h1><p class='lead'>View markdown files with style!</p>"

        'Begin HTML for Browser
        Dim MDheader As String = My.Resources.template


        Dim MDfooter As String = "</div></body></html>"

        Dim MDCompleteDoc As String = MDheader & fileContent & MDfooter

        'Blank Page
        MainForm.WebBrowser1.Navigate("about:blank")
        If MainForm.WebBrowser1.Document IsNot Nothing Then
            MainForm.WebBrowser1.Document.Write(String.Empty)
        End If

        ' The built-in splash page is set from memory, so no HTML file is written, and
        ' CurrentFilePath is not changed.
        MainForm.WebBrowser1.DocumentText = MDCompleteDoc

        MainForm.Text = "Splash - MarkDown Reader LT " & MDConstants.APP_VERSION
    End Sub

End Class
