' Main window form that passes open and refresh commands from menus, toolbar buttons and keyboard
' shortcuts to the MDViewApp given to its constructor. It also shows a print preview of the
' embedded WebBrowser. Before each preview it writes Internet Explorer page-setup values under the
' current user's registry hive, which the browser control reads for fonts, header, footer and
' margins. The parameterless constructor leaves _app unset, so handlers that call into the app
' rely on the other constructor.
Imports Microsoft.Win32

Public Class scrMain
    ''' <summary>
    ''' Assigned only by the constructor that takes an app; the open, refresh and text-changed
    ''' handlers all dereference it.
    ''' </summary>
    Private _app As MDViewApp
    Dim isCtrlDown As Boolean

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub New(app As MDViewApp)
        InitializeComponent()
        _app = app
    End Sub

    Private Sub GotoDorviviacomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GotoDorviviacomToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://product.example/")
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        _app.OpenFile()
    End Sub
    Private Sub btnOpenFile_Click(sender As Object, e As EventArgs) Handles btnOpenFile.Click
        _app.OpenFile()
    End Sub
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        _app.Refresh()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        _app.Refresh()
    End Sub

    ''' <summary>
    ''' F5 refreshes whatever modifiers are held, while P and R act only with Ctrl, giving Ctrl+P
    ''' for preview and Ctrl+R for refresh; plain P or R does nothing here.
    ''' </summary>
    Private Sub WebBrowser1_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles WebBrowser1.PreviewKeyDown
        ' Browser shortcuts are disabled, so these keys are handled here.
        If e.KeyValue = Keys.F5 Then
            _app.Refresh()
        ElseIf e.KeyValue = Keys.P Then 'print
            If e.Control = True Then
                ' The registry values have to be in place before the dialog opens, because the
                ' preview reads page setup when it starts.
                SetupReportHeaders()
                WebBrowser1.ShowPrintPreviewDialog()
            End If
        ElseIf e.KeyValue = Keys.R Then
            If e.Control = True Then
                _app.Refresh()
            End If
        End If
    End Sub


    Private Sub txtEditor_KeyDown(sender As Object, e As KeyEventArgs)

    End Sub

    Private Sub txtEditor_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub txtEditor_KeyUp(sender As Object, e As KeyEventArgs)

    End Sub

    Private Sub txtEditor_TextChanged(sender As Object, e As EventArgs)
        ' Any edit clears the app's saved flag.
        Me._app.IsSaved = False

    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        SetupReportHeaders()
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub
    ''' <summary>
    ''' Footer codes follow IE page setup: &amp;b splits the left, center and right sections, &amp;p
    ''' is the current page and &amp;P the total, so page 3 of 7 ends in "3 / 7".
    ''' </summary>
    Sub SetupReportHeaders()
        Dim PageSetup As String = "Software\Microsoft\Internet Explorer\PageSetup"
        ModifyRegKey(PageSetup, "font", "font-family: Arial; font-size: 10pt; color: rgb(100,100,100);")
        ModifyRegKey(PageSetup, "footer", " &bMarkDown Reader LT " + MDConstants.APP_VERSION + "&b&p / &P")
        ModifyRegKey(PageSetup, "header", "&b&b")
        ModifyRegKey(PageSetup, "margin_top", "0.5")
        ModifyRegKey(PageSetup, "margin_right", "0.5")
        ModifyRegKey(PageSetup, "margin_bottom", "0.5")
        ModifyRegKey(PageSetup, "margin_left", "0.5")
        ModifyRegKey(PageSetup, "Print_Background", "yes")
        ModifyRegKey(PageSetup, "Shrink_To_Fit", "yes")
    End Sub

    ''' <summary>
    ''' CreateSubKey opens the key or creates it if absent, so repeated calls simply overwrite each
    ''' value, and Close releases the handle after every write.
    ''' </summary>
    Private Sub ModifyRegKey(ByVal path As String, ByVal name As String, ByVal value As String)
        Dim key As RegistryKey
        key = Registry.CurrentUser.CreateSubKey(path)
        key.SetValue(name, value)
        key.Close()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub

    Private Sub DonateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DonateToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://product.example/donate/")
    End Sub

    Private Sub scrMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        System.Diagnostics.Process.Start("http://product.example/")
    End Sub
End Class
