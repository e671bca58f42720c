''' <summary>
''' Each button on this form forwards to one call on the embedded document viewer control. The form
''' keeps no document state of its own: whether a document is open, whether it is modified and
''' whether toolbars or the titlebar are shown are all read back from the control. Most handlers
''' first ask IsOpen() and do nothing when no document is loaded. The create, open, about and
''' titlebar handlers skip that check and run in any state.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Nothing runs on load, so every action waits for a button click.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnAbout_Click(sender As System.Object, e As System.EventArgs) Handles btnAbout.Click
        AxAlviRixOfficeViewer1.AboutBox()
    End Sub

    Private Sub btnCreateWord_Click(sender As System.Object, e As System.EventArgs) Handles btnCreateWord.Click
        ' The argument is a COM ProgID that picks the kind of new document; the Excel and
        ' PowerPoint handlers differ only in this string.
        AxAlviRixOfficeViewer1.CreateNew("Word.Document")
    End Sub

    Private Sub btnCreateExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnCreateExcel.Click
        AxAlviRixOfficeViewer1.CreateNew("Excel.Sheet")
    End Sub

    Private Sub btnCreatePpt_Click(sender As System.Object, e As System.EventArgs) Handles btnCreatePpt.Click
        AxAlviRixOfficeViewer1.CreateNew("PowerPoint.Show")
    End Sub

    Private Sub btnOpenLocal_Click(sender As System.Object, e As System.EventArgs) Handles btnOpenLocal.Click
        ' This has no IsOpen guard, so the dialog can be raised whether or not a document is
        ' already loaded.
        AxAlviRixOfficeViewer1.CallOpenFileDialog()
    End Sub

    Private Sub btnOpenServer_Click(sender As System.Object, e As System.EventArgs) Handles btnOpenServer.Click
        ' BeginWait and EndWait bracket the Open of a remote address, so any further step of that
        ' load belongs between them.
        AxAlviRixOfficeViewer1.BeginWait()
        AxAlviRixOfficeViewer1.Open("http://www.docs.example/demo/sample.doc")
        AxAlviRixOfficeViewer1.EndWait()
    End Sub

    Private Sub btnShowToolbars_Click(sender As System.Object, e As System.EventArgs) Handles btnShowToolbars.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            ' The current Toolbars value is read and its opposite written, so each click flips
            ' visibility; with no document open the click is ignored.
            If AxAlviRixOfficeViewer1.Toolbars Then
                AxAlviRixOfficeViewer1.Toolbars = False
            Else
                AxAlviRixOfficeViewer1.Toolbars = True
            End If
        End If

    End Sub

    Private Sub btnShowTitlebar_Click(sender As System.Object, e As System.EventArgs) Handles btnShowTitlebar.Click
        ' Unlike the toolbar toggle, this is not guarded by IsOpen, so the titlebar flips even
        ' with no document loaded.
        If AxAlviRixOfficeViewer1.Titlebar Then
            AxAlviRixOfficeViewer1.Titlebar = False
        Else
            AxAlviRixOfficeViewer1.Titlebar = True
        End If
    End Sub

    Private Sub btnIsDirty_Click(sender As System.Object, e As System.EventArgs) Handles btnIsDirty.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            ' The message shown depends only on IsDirty; with no document open, neither message
            ' appears.
            If (AxAlviRixOfficeViewer1.IsDirty()) Then
                MsgBox("The document has been modified.")
            Else
                MsgBox("The document hasn't been modified.")
            End If
        End If

    End Sub

    Private Sub btnPrintOut_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintOut.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            AxAlviRixOfficeViewer1.PrintOut()
        End If
    End Sub

    Private Sub btnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintPreview.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            AxAlviRixOfficeViewer1.PrintPreview()
        End If
    End Sub

    Private Sub btnExitPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnExitPreview.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            AxAlviRixOfficeViewer1.PrintPreviewExit()
        End If
    End Sub

    Private Sub btnSaveAs_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveAs.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            ' Save As goes through the generic ShowDialog entry, choosing the save dialog by the
            ' enum member.
            AxAlviRixOfficeViewer1.ShowDialog(IxbeVel.ShowDialogType.DialogSave)
        End If
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            AxAlviRixOfficeViewer1.Close()
        End If
    End Sub

    Private Sub btnProtect_Click(sender As System.Object, e As System.EventArgs) Handles btnProtect.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            AxAlviRixOfficeViewer1.ProtectDocument()
        End If
    End Sub

    Private Sub btnUnprotect_Click(sender As System.Object, e As System.EventArgs) Handles btnUnprotect.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            AxAlviRixOfficeViewer1.UnprotectDocument()
        End If
    End Sub

    Private Sub btnPlaySlide_Click(sender As System.Object, e As System.EventArgs) Handles btnPlaySlide.Click
        If AxAlviRixOfficeViewer1.IsOpen() Then
            ' Only IsOpen is checked, not the document kind, so this call is made for any open
            ' document.
            AxAlviRixOfficeViewer1.PlaySlideShow(True)
        End If
    End Sub
End Class
