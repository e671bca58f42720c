<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.AxAlviRixOfficeViewer1 = New AxIxbeVel.AxAlviRixOfficeViewer()
        Me.btnCreateWord = New System.Windows.Forms.Button()
        Me.btnCreateExcel = New System.Windows.Forms.Button()
        Me.btnCreatePpt = New System.Windows.Forms.Button()
        Me.btnOpenLocal = New System.Windows.Forms.Button()
        Me.btnOpenServer = New System.Windows.Forms.Button()
        Me.btnShowToolbars = New System.Windows.Forms.Button()
        Me.btnShowTitlebar = New System.Windows.Forms.Button()
        Me.btnIsDirty = New System.Windows.Forms.Button()
        Me.btnPrintOut = New System.Windows.Forms.Button()
        Me.btnPrintPreview = New System.Windows.Forms.Button()
        Me.btnExitPreview = New System.Windows.Forms.Button()
        Me.btnProtect = New System.Windows.Forms.Button()
        Me.btnUnprotect = New System.Windows.Forms.Button()
        Me.btnPlaySlide = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSaveAs = New System.Windows.Forms.Button()
        Me.btnAbout = New System.Windows.Forms.Button()
        CType(Me.AxAlviRixOfficeViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxAlviRixOfficeViewer1
        '
        Me.AxAlviRixOfficeViewer1.Enabled = True
        Me.AxAlviRixOfficeViewer1.Location = New System.Drawing.Point(6, 109)
        Me.AxAlviRixOfficeViewer1.Name = "AxAlviRixOfficeViewer1"
        Me.AxAlviRixOfficeViewer1.OcxState = CType(resources.GetObject("AxAlviRixOfficeViewer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAlviRixOfficeViewer1.Size = New System.Drawing.Size(772, 479)
        Me.AxAlviRixOfficeViewer1.TabIndex = 0
        '
        'btnCreateWord
        '
        Me.btnCreateWord.Location = New System.Drawing.Point(9, 11)
        Me.btnCreateWord.Name = "btnCreateWord"
        Me.btnCreateWord.Size = New System.Drawing.Size(99, 24)
        Me.btnCreateWord.TabIndex = 1
        Me.btnCreateWord.Text = "Create Word"
        Me.btnCreateWord.UseVisualStyleBackColor = True
        '
        'btnCreateExcel
        '
        Me.btnCreateExcel.Location = New System.Drawing.Point(114, 12)
        Me.btnCreateExcel.Name = "btnCreateExcel"
        Me.btnCreateExcel.Size = New System.Drawing.Size(97, 23)
        Me.btnCreateExcel.TabIndex = 2
        Me.btnCreateExcel.Text = "Create Excel"
        Me.btnCreateExcel.UseVisualStyleBackColor = True
        '
        'btnCreatePpt
        '
        Me.btnCreatePpt.Location = New System.Drawing.Point(217, 12)
        Me.btnCreatePpt.Name = "btnCreatePpt"
        Me.btnCreatePpt.Size = New System.Drawing.Size(124, 23)
        Me.btnCreatePpt.TabIndex = 3
        Me.btnCreatePpt.Text = "Create PowerPoint"
        Me.btnCreatePpt.UseVisualStyleBackColor = True
        '
        'btnOpenLocal
        '
        Me.btnOpenLocal.Location = New System.Drawing.Point(347, 12)
        Me.btnOpenLocal.Name = "btnOpenLocal"
        Me.btnOpenLocal.Size = New System.Drawing.Size(110, 23)
        Me.btnOpenLocal.TabIndex = 4
        Me.btnOpenLocal.Text = "Open Local File"
        Me.btnOpenLocal.UseVisualStyleBackColor = True
        '
        'btnOpenServer
        '
        Me.btnOpenServer.Location = New System.Drawing.Point(463, 12)
        Me.btnOpenServer.Name = "btnOpenServer"
        Me.btnOpenServer.Size = New System.Drawing.Size(114, 23)
        Me.btnOpenServer.TabIndex = 5
        Me.btnOpenServer.Text = "Open From Server"
        Me.btnOpenServer.UseVisualStyleBackColor = True
        '
        'btnShowToolbars
        '
        Me.btnShowToolbars.Location = New System.Drawing.Point(583, 12)
        Me.btnShowToolbars.Name = "btnShowToolbars"
        Me.btnShowToolbars.Size = New System.Drawing.Size(140, 23)
        Me.btnShowToolbars.TabIndex = 6
        Me.btnShowToolbars.Text = "Show/Hide Toolbars"
        Me.btnShowToolbars.UseVisualStyleBackColor = True
        '
        'btnShowTitlebar
        '
        Me.btnShowTitlebar.Location = New System.Drawing.Point(9, 41)
        Me.btnShowTitlebar.Name = "btnShowTitlebar"
        Me.btnShowTitlebar.Size = New System.Drawing.Size(134, 23)
        Me.btnShowTitlebar.TabIndex = 7
        Me.btnShowTitlebar.Text = "Show/Hide Titlebar"
        Me.btnShowTitlebar.UseVisualStyleBackColor = True
        '
        'btnIsDirty
        '
        Me.btnIsDirty.Location = New System.Drawing.Point(152, 41)
        Me.btnIsDirty.Name = "btnIsDirty"
        Me.btnIsDirty.Size = New System.Drawing.Size(86, 23)
        Me.btnIsDirty.TabIndex = 8
        Me.btnIsDirty.Text = "Is Dirty"
        Me.btnIsDirty.UseVisualStyleBackColor = True
        '
        'btnPrintOut
        '
        Me.btnPrintOut.Location = New System.Drawing.Point(244, 41)
        Me.btnPrintOut.Name = "btnPrintOut"
        Me.btnPrintOut.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintOut.TabIndex = 9
        Me.btnPrintOut.Text = "PrintOut"
        Me.btnPrintOut.UseVisualStyleBackColor = True
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(325, 41)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(101, 23)
        Me.btnPrintPreview.TabIndex = 10
        Me.btnPrintPreview.Text = "Print Preview"
        Me.btnPrintPreview.UseVisualStyleBackColor = True
        '
        'btnExitPreview
        '
        Me.btnExitPreview.Location = New System.Drawing.Point(432, 41)
        Me.btnExitPreview.Name = "btnExitPreview"
        Me.btnExitPreview.Size = New System.Drawing.Size(99, 23)
        Me.btnExitPreview.TabIndex = 11
        Me.btnExitPreview.Text = "Exit Preview"
        Me.btnExitPreview.UseVisualStyleBackColor = True
        '
        'btnProtect
        '
        Me.btnProtect.Location = New System.Drawing.Point(9, 70)
        Me.btnProtect.Name = "btnProtect"
        Me.btnProtect.Size = New System.Drawing.Size(134, 23)
        Me.btnProtect.TabIndex = 12
        Me.btnProtect.Text = "Protect Word/Excel"
        Me.btnProtect.UseVisualStyleBackColor = True
        '
        'btnUnprotect
        '
        Me.btnUnprotect.Location = New System.Drawing.Point(152, 70)
        Me.btnUnprotect.Name = "btnUnprotect"
        Me.btnUnprotect.Size = New System.Drawing.Size(167, 23)
        Me.btnUnprotect.TabIndex = 13
        Me.btnUnprotect.Text = "Unprotect Word/Excel"
        Me.btnUnprotect.UseVisualStyleBackColor = True
        '
        'btnPlaySlide
        '
        Me.btnPlaySlide.Location = New System.Drawing.Point(325, 70)
        Me.btnPlaySlide.Name = "btnPlaySlide"
        Me.btnPlaySlide.Size = New System.Drawing.Size(132, 23)
        Me.btnPlaySlide.TabIndex = 14
        Me.btnPlaySlide.Text = "Play SlideShow"
        Me.btnPlaySlide.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(618, 41)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSaveAs
        '
        Me.btnSaveAs.Location = New System.Drawing.Point(537, 41)
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveAs.TabIndex = 16
        Me.btnSaveAs.Text = "SaveAs"
        Me.btnSaveAs.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(463, 70)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(68, 23)
        Me.btnAbout.TabIndex = 17
        Me.btnAbout.Text = "About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 600)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnSaveAs)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPlaySlide)
        Me.Controls.Add(Me.btnUnprotect)
        Me.Controls.Add(Me.btnProtect)
        Me.Controls.Add(Me.btnExitPreview)
        Me.Controls.Add(Me.btnPrintPreview)
        Me.Controls.Add(Me.btnPrintOut)
        Me.Controls.Add(Me.btnIsDirty)
        Me.Controls.Add(Me.btnShowTitlebar)
        Me.Controls.Add(Me.btnShowToolbars)
        Me.Controls.Add(Me.btnOpenServer)
        Me.Controls.Add(Me.btnOpenLocal)
        Me.Controls.Add(Me.btnCreatePpt)
        Me.Controls.Add(Me.btnCreateExcel)
        Me.Controls.Add(Me.btnCreateWord)
        Me.Controls.Add(Me.AxAlviRixOfficeViewer1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.AxAlviRixOfficeViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxAlviRixOfficeViewer1 As AxIxbeVel.AxAlviRixOfficeViewer
    Friend WithEvents btnCreateWord As System.Windows.Forms.Button
    Friend WithEvents btnCreateExcel As System.Windows.Forms.Button
    Friend WithEvents btnCreatePpt As System.Windows.Forms.Button
    Friend WithEvents btnOpenLocal As System.Windows.Forms.Button
    Friend WithEvents btnOpenServer As System.Windows.Forms.Button
    Friend WithEvents btnShowToolbars As System.Windows.Forms.Button
    Friend WithEvents btnShowTitlebar As System.Windows.Forms.Button
    Friend WithEvents btnIsDirty As System.Windows.Forms.Button
    Friend WithEvents btnPrintOut As System.Windows.Forms.Button
    Friend WithEvents btnPrintPreview As System.Windows.Forms.Button
    Friend WithEvents btnExitPreview As System.Windows.Forms.Button
    Friend WithEvents btnProtect As System.Windows.Forms.Button
    Friend WithEvents btnUnprotect As System.Windows.Forms.Button
    Friend WithEvents btnPlaySlide As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSaveAs As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button

End Class
