''' <summary>
''' Form1 as the program makes it, shown, its buttons clicked, with the stand-in of the viewer
''' control beside it. A dialog that a click opens is answered from a timer on this thread.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()
    Private ReadOnly viewer As AxIxbeVel.AxAlviRixOfficeViewer
    Private ReadOnly opened As New List(Of String)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a fresh form, a fresh
    ''' viewer and an empty list of opened names. Showing the form first creates the window handles
    ''' of its controls, so the buttons can be clicked and the viewer can open documents.
    ''' </summary>
    Public Sub New()
        form.Show()
        viewer = form.AxAlviRixOfficeViewer1
        ' Records the name of each document the viewer reports as opened, in order, so tests can
        ' check both which file opened and its position, as in opened(1).
        AddHandler viewer.OnDocumentOpened, Sub(sender, e) opened.Add(e.fileName)
    End Sub

    ''' <summary>
    ''' Runs after each test and takes the form and its viewer down, so no document or window
    ''' carries over into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>Clicks the button and hands the dialog that it opens, if any, to answer.</summary>
    Private Function Click(button As Button, Optional answer As Action(Of Form) = Nothing) As Boolean
        Dim answered = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' Only a modal form counts, so the test's own form and any other open form are
                    ' skipped.
                    Dim dialog = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Modal)
                    If dialog IsNot Nothing Then
                        ' Stopping the timer before answering keeps a second tick from answering
                        ' the same dialog again while the answer runs.
                        timer.Stop()
                        answered = True
                        ' With no answer given, the dialog is simply closed, which is enough for
                        ' tests that only need to know whether a dialog appeared.
                        If answer Is Nothing Then dialog.Close() Else answer(dialog)
                    End If
                End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return answered
    End Function

    ''' <summary>
    ''' Returns Nothing if the click opens no dialog.
    ''' </summary>
    Private Function MessageOf(button As Button) As String
        Dim text As String = Nothing
        Click(button, Sub(box)
                          ' Reads the text of the message dialog from its private instance field
                          ' msgbox_text by reflection, and then closes the dialog so the click can
                          ' return.
                          text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                          box.Close()
                      End Sub)
        Return text
    End Function

    ''' <summary>Types the path as the file name in the file dialog and accepts it.</summary>
    Private Shared Sub Choose(dialog As Form, path As String)
        ' Single expects exactly one editable combo box in the file dialog and throws otherwise.
        ' Its text becomes the file name that the accept button takes.
        dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        CType(dialog.AcceptButton, Button).PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsForm1WithTheViewerAndItsButtons()
        ' Runs the application's own startup on a new instance. Run blocks until its main form
        ' closes.
        Dim application As New Global.OfficeViewer.My.MyApplication()
        Dim main As Form1 = Nothing
        Dim shown = False
        Dim buttons = 0
        ' The tick is handled inside Run's message loop 200 ms after startup. It reads the main
        ' form's state and then closes that form, which ends Run.
        Using timer As New Timer With {.Interval = 200, .Enabled = True}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       ' The test's own Form1 is open too, so it is excluded to
                                       ' find the one the application started.
                                       main = application.OpenForms.OfType(Of Form1)().Single(Function(f) f IsNot form)
                                       shown = main.Visible
                                       buttons = main.Controls.OfType(Of Button)().Count()
                                       main.Close()
                                   End Sub
            application.Run(New String() {})
        End Using
        Assert.True(shown)
        Assert.Equal(17, buttons)
        Assert.False(main.AxAlviRixOfficeViewer1.IsOpen())
    End Sub

    <Fact>
    Public Sub CreateButtonsOpenNewDocumentsOfTheirKind()
        form.btnCreateWord.PerformClick()
        form.btnCreateExcel.PerformClick()
        form.btnCreatePpt.PerformClick()
        ' The names arrive in click order, so the extensions must match the Word, Excel and
        ' PowerPoint buttons in that sequence.
        Assert.Equal({".doc", ".xls", ".ppt"}, opened.Select(Function(name) IO.Path.GetExtension(name)))
        Assert.True(viewer.IsOpen())
    End Sub

    <Fact>
    Public Sub OpenLocalFileOpensTheChosenFileAndCancelOpensNothing()
        Dim path = IO.Path.GetTempFileName()
        ' Answering nothing closes the file dialog, which counts as a cancel. The viewer must stay
        ' closed after it.
        Assert.True(Click(form.btnOpenLocal))
        Assert.False(viewer.IsOpen())
        Assert.True(Click(form.btnOpenLocal, Sub(dialog) Choose(dialog, path)))
        Assert.Equal({path}, opened)
    End Sub

    <Fact>
    Public Sub OpenFromServerOpensTheDownloadedDocument()
        ' Listening on port 0 lets the system pick a free port. The listener is stopped at once so
        ' that port can be reused below.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Try
            ' Every web request that uses the default proxy now goes to the loopback port. The
            ' first click then finds nothing listening there and must open no document.
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", port)
            form.btnOpenServer.PerformClick()
            Assert.False(viewer.IsOpen())
            Using server As New Net.HttpListener()
                server.Prefixes.Add("http://*:" & port & "/")
                server.Start()
                server.BeginGetContext(Sub(result)
                                           Dim context = server.EndGetContext(result)
                                           ' The reply body is the path that was asked for, so the
                                           ' downloaded file's contents show which URL the form
                                           ' requested.
                                           Dim body = Text.Encoding.ASCII.GetBytes(context.Request.Url.AbsolutePath)
                                           context.Response.OutputStream.Write(body, 0, body.Length)
                                           context.Response.Close()
                                       End Sub, Nothing)
                form.btnOpenServer.PerformClick()
            End Using
        Finally
            ' Restoring the original proxy in Finally keeps the redirect from reaching other
            ' tests, even when an assertion fails.
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        Assert.Equal({"http://www.docs.example/demo/sample.doc"}, opened)
        ' The download is saved in the temp folder under the document's file name.
        Assert.Equal("/demo/sample.doc", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath(), "sample.doc")))
    End Sub

    <Fact>
    Public Sub ShowHideToolbarsFlipsOnlyWhileADocumentIsOpen()
        ' With no document open, the click leaves Toolbars at its starting value of True.
        form.btnShowToolbars.PerformClick()
        Assert.True(viewer.Toolbars)
        form.btnCreateWord.PerformClick()
        form.btnShowToolbars.PerformClick()
        Assert.False(viewer.Toolbars)
        form.btnShowToolbars.PerformClick()
        Assert.True(viewer.Toolbars)
    End Sub

    <Fact>
    Public Sub ShowHideTitlebarFlipsWithoutADocument()
        form.btnShowTitlebar.PerformClick()
        Assert.False(viewer.Titlebar)
        form.btnShowTitlebar.PerformClick()
        Assert.True(viewer.Titlebar)
    End Sub

    <Fact>
    Public Sub IsDirtySaysWhetherTheDocumentWasModified()
        form.btnCreateWord.PerformClick()
        Assert.Equal("The document hasn't been modified.", MessageOf(form.btnIsDirty))
        ' Protecting the document counts as a change, so it serves as the edit that makes the
        ' document dirty.
        form.btnProtect.PerformClick()
        Assert.Equal("The document has been modified.", MessageOf(form.btnIsDirty))
    End Sub

    <Fact>
    Public Sub PrintOutPrintsTheOpenDocument()
        Dim printed = 0
        AddHandler viewer.BeforeDocumentPrint, Sub(sender, e) printed += 1
        form.btnCreateWord.PerformClick()
        form.btnPrintOut.PerformClick()
        Assert.Equal(1, printed)
    End Sub

    <Fact>
    Public Sub ExitPreviewLeavesThePreviewThatPrintPreviewEntered()
        Dim exits = 0
        AddHandler viewer.OnPrintPreviewExit, Sub(sender, e) exits += 1
        form.btnCreateWord.PerformClick()
        ' An exit before any preview raises no OnPrintPreviewExit event, so the single exit
        ' counted comes from the click after PrintPreview.
        form.btnExitPreview.PerformClick()
        form.btnPrintPreview.PerformClick()
        form.btnExitPreview.PerformClick()
        Assert.Equal(1, exits)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheDocumentWhereChosenUnlessTheHostVetoes()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".doc")
        ' Setting cancel in BeforeDocumentSaved is the host's veto, so the first Save As must
        ' leave no file behind.
        Dim veto As AxIxbeVel._DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler = Sub(sender, e) e.cancel = True
        form.btnCreateWord.PerformClick()
        ' The document is changed first, so the check that IsDirty is False after a save shows
        ' that saving cleared the change.
        form.btnProtect.PerformClick()
        AddHandler viewer.BeforeDocumentSaved, veto
        Assert.True(Click(form.btnSaveAs, Sub(dialog) Choose(dialog, path)))
        Assert.False(IO.File.Exists(path))
        RemoveHandler viewer.BeforeDocumentSaved, veto
        Assert.True(Click(form.btnSaveAs, Sub(dialog) Choose(dialog, path)))
        Assert.True(IO.File.Exists(path))
        Assert.False(viewer.IsDirty())
    End Sub

    <Fact>
    Public Sub CloseClosesTheDocumentUnlessTheHostVetoes()
        Dim veto As AxIxbeVel._DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler = Sub(sender, e) e.cancel = True
        form.btnCreateWord.PerformClick()
        AddHandler viewer.BeforeDocumentClosed, veto
        form.btnClose.PerformClick()
        Assert.True(viewer.IsOpen())
        RemoveHandler viewer.BeforeDocumentClosed, veto
        form.btnClose.PerformClick()
        Assert.False(viewer.IsOpen())
    End Sub

    <Fact>
    Public Sub ProtectAndUnprotectSetAndRemoveProtection()
        form.btnCreateExcel.PerformClick()
        form.btnProtect.PerformClick()
        ' After Protect, the viewer's ProtectDocument() reports False; after Unprotect it reports
        ' True.
        Assert.False(viewer.ProtectDocument())
        form.btnUnprotect.PerformClick()
        Assert.True(viewer.ProtectDocument())
    End Sub

    <Fact>
    Public Sub PlaySlideShowPlaysOnlyAPresentation()
        Dim output As New IO.StringWriter()
        Dim standard = Console.Out
        ' The slide show is seen only through console output, which is captured here and restored
        ' in Finally.
        Console.SetOut(output)
        Try
            form.btnCreateWord.PerformClick()
            form.btnPlaySlide.PerformClick()
            Assert.DoesNotContain("slide show", output.ToString())
            form.btnCreatePpt.PerformClick()
            form.btnPlaySlide.PerformClick()
        Finally
            Console.SetOut(standard)
        End Try
        ' opened(1) is the presentation, since the Word document opened before it is at index 0.
        Assert.Contains("slide show of " & opened(1), output.ToString())
    End Sub

    <Fact>
    Public Sub AboutShowsTheControlsAboutBox()
        Assert.Contains("viewer control", MessageOf(form.btnAbout))
    End Sub

    <Fact>
    Public Sub ButtonsWithNoDocumentOpenDoNothingAndShowNothing()
        Dim events = 0
        AddHandler viewer.BeforeDocumentPrint, Sub(sender, e) events += 1
        AddHandler viewer.OnFileCommand, Sub(sender, e) events += 1
        AddHandler viewer.BeforeDocumentClosed, Sub(sender, e) events += 1
        ' With no document open, none of these buttons may show a dialog or raise a print, file
        ' command or close event.
        For Each button In {form.btnIsDirty, form.btnPrintOut, form.btnPrintPreview, form.btnExitPreview, form.btnSaveAs, form.btnClose, form.btnProtect, form.btnUnprotect, form.btnPlaySlide}
            Assert.False(Click(button), button.Text)
        Next
        Assert.Equal(0, events)
    End Sub
End Class
