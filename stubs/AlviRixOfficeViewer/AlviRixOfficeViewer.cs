// Stand-in for the ActiveX viewer control and the Office applications it embeds, which can't be
// had here. It holds at most one document, a file on disk, raises the control's events on every
// advised sink, and prints one line to standard output for each action: the printer, the slide
// show and the Office windows are not rebuilt.
namespace Stubs
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Net;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Windows.Forms;
    using IxbeVel;

    [ProgId("IxbeVel.AlviRixOfficeViewer")]
    public class AlviRixOfficeViewer : _DEDRAWOFFICEVIEWER, IConnectionPointContainer, IConnectionPoint
    {
        private static readonly Dictionary<string, string> NewDocuments = new Dictionary<string, string>
        {
            { "Word.Document", ".doc" }, { "Excel.Sheet", ".xls" }, { "PowerPoint.Show", ".ppt" }
        };

        private readonly Dictionary<int, _DEDRAWOFFICEVIEWEREvents> sinks = new Dictionary<int, _DEDRAWOFFICEVIEWEREvents>();
        private int lastCookie;
        private FileInfo document;
        private string password;
        private bool dirty, preview, toolbars = true, titlebar = true;

        public bool Toolbars
        {
            get { return this.toolbars; }
            set { this.toolbars = value; Say("toolbars " + (value ? "shown" : "hidden")); }
        }

        public bool Titlebar
        {
            get { return this.titlebar; }
            set { this.titlebar = value; Say("title bar " + (value ? "shown" : "hidden")); }
        }

        public bool CreateNew(string ProgIdOrTemplate)
        {
            string extension, path;
            if (NewDocuments.TryGetValue(ProgIdOrTemplate, out extension))
            {
                File.WriteAllBytes(path = NewFile(extension), new byte[0]);
            }
            else if (File.Exists(ProgIdOrTemplate))
            {
                File.Copy(ProgIdOrTemplate, path = NewFile(Path.GetExtension(ProgIdOrTemplate)));
            }
            else
            {
                return false;
            }
            return this.Load(path, path);
        }

        public bool Open(object Document, object ProgId)
        {
            string name = Document as string;
            Uri url;
            if (Uri.TryCreate(name, UriKind.Absolute, out url) && (url.Scheme == Uri.UriSchemeHttp || url.Scheme == Uri.UriSchemeHttps))
            {
                string local = Path.Combine(Path.GetTempPath(), Path.GetFileName(url.LocalPath));
                try
                {
                    using (WebClient client = new WebClient())
                    {
                        client.DownloadFile(url, local);
                    }
                }
                catch (WebException)
                {
                    return false;
                }
                return this.Load(local, name);
            }
            return File.Exists(name) && this.Load(name, name);
        }

        public bool CallOpenFileDialog(object Filter)
        {
            if (this.FileCommand(FileCommandType.FileOpen))
            {
                return false;
            }
            using (OpenFileDialog dialog = new OpenFileDialog())
            {
                if (Filter is string)
                {
                    dialog.Filter = (string)Filter;
                }
                return dialog.ShowDialog() == DialogResult.OK && this.Open(dialog.FileName, Type.Missing);
            }
        }

        public bool ShowDialog(ShowDialogType DlgType)
        {
            if (DlgType != ShowDialogType.DialogSave || this.document == null || this.FileCommand(FileCommandType.FileSaveAs))
            {
                return false;
            }
            using (SaveFileDialog dialog = new SaveFileDialog())
            {
                if (dialog.ShowDialog() != DialogResult.OK)
                {
                    return false;
                }
                object cancel = false;
                this.Raise(sink => sink.BeforeDocumentSaved(this.document, dialog.FileName, ref cancel));
                if (true.Equals(cancel))
                {
                    return false;
                }
                if (dialog.FileName != this.document.FullName)
                {
                    this.document = this.document.CopyTo(dialog.FileName, true);
                }
                this.dirty = false;
                Say("saved " + this.document.FullName);
                return true;
            }
        }

        public bool IsOpen()
        {
            return this.document != null;
        }

        public bool IsDirty()
        {
            return this.dirty;
        }

        public bool Close()
        {
            if (this.document == null)
            {
                return false;
            }
            object cancel = false;
            this.Raise(sink => sink.BeforeDocumentClosed(this.document, ref cancel));
            if (true.Equals(cancel))
            {
                Say("kept open " + this.document.FullName);
                return false;
            }
            Say("closed " + this.document.FullName);
            this.document = null;
            this.password = null;
            this.dirty = this.preview = false;
            this.Raise(sink => sink.OnDocumentClosed());
            return true;
        }

        public bool ProtectDocument(object Password)
        {
            if (!this.IsWordOrExcel() || this.password != null)
            {
                return false;
            }
            this.password = Password as string ?? "";
            this.dirty = true;
            Say("protected " + this.document.FullName);
            return true;
        }

        public bool UnprotectDocument(object Password)
        {
            if (!this.IsWordOrExcel() || this.password == null || this.password != (Password as string ?? ""))
            {
                return false;
            }
            this.password = null;
            this.dirty = true;
            Say("unprotected " + this.document.FullName);
            return true;
        }

        public bool PrintOut(object PromptUser, object PrinterName, object Copies, object FromPage, object ToPage, object OutputFile)
        {
            if (this.document == null)
            {
                return false;
            }
            this.Raise(sink => sink.BeforeDocumentPrint());
            Say("printed " + this.document.FullName);
            return true;
        }

        public bool PrintPreview()
        {
            if (this.document == null || this.preview)
            {
                return false;
            }
            this.preview = true;
            Say("print preview of " + this.document.FullName);
            return true;
        }

        public bool PrintPreviewExit()
        {
            if (!this.preview)
            {
                return false;
            }
            this.preview = false;
            Say("left the print preview");
            this.Raise(sink => sink.OnPrintPreviewExit());
            return true;
        }

        public bool PlaySlideShow(bool SameWindow)
        {
            if (!this.Is(".ppt"))
            {
                return false;
            }
            Say("played the slide show of " + this.document.FullName + (SameWindow ? " in the same window" : ""));
            return true;
        }

        public void BeginWait()
        {
            Cursor.Current = Cursors.WaitCursor;
            Say("wait cursor on");
        }

        public void EndWait()
        {
            Cursor.Current = Cursors.Default;
            Say("wait cursor off");
        }

        public void AboutBox()
        {
            Say("about box");
            MessageBox.Show("This is the stand-in for the viewer control: no Office application is behind it.", "About");
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            // Any other IID gives null here without an error, whereas a COM connection point
            // container fails with CONNECT_E_NOCONNECTION, seen from .NET as a COMException.
            ppCP = riid == typeof(_DEDRAWOFFICEVIEWEREvents).GUID ? this : null;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            // A sink lacking _DEDRAWOFFICEVIEWEREvents throws InvalidCastException here, whereas a
            // COM connection point fails Advise with CONNECT_E_CANNOTCONNECT.
            _DEDRAWOFFICEVIEWEREvents sink = (_DEDRAWOFFICEVIEWEREvents)pUnkSink;
            pdwCookie = ++this.lastCookie;
            this.sinks.Add(pdwCookie, sink);
            sink.NotifyCtrlReady();
        }

        public void Unadvise(int dwCookie)
        {
            // An unknown cookie is ignored here, whereas a COM connection point fails Unadvise for
            // it with CONNECT_E_NOCONNECTION, seen from .NET as a COMException.
            this.sinks.Remove(dwCookie);
        }

        public void GetConnectionInterface(out Guid pIID)
        {
            pIID = typeof(_DEDRAWOFFICEVIEWEREvents).GUID;
        }

        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
        {
            ppCPC = this;
        }

        private static string NewFile(string extension)
        {
            return Path.Combine(Path.GetTempPath(), "Document" + Guid.NewGuid().ToString("N") + extension);
        }

        private static void Say(string what)
        {
            Console.WriteLine("viewer stand-in: " + what);
        }

        /// <summary>
        /// Closes the open document first (a veto keeps it, and the load fails), then raises
        /// OnDocumentOpened with the name that was asked for.
        /// </summary>
        private bool Load(string path, string name)
        {
            if (this.document != null && !this.Close())
            {
                return false;
            }
            this.document = new FileInfo(path);
            Say("opened " + path);
            this.Raise(sink => sink.OnDocumentOpened(name, this.document));
            return true;
        }

        private bool FileCommand(FileCommandType item)
        {
            object cancel = false;
            this.Raise(sink => sink.OnFileCommand(item, ref cancel));
            return true.Equals(cancel);
        }

        private void Raise(Action<_DEDRAWOFFICEVIEWEREvents> call)
        {
            foreach (_DEDRAWOFFICEVIEWEREvents sink in this.sinks.Values.ToList())
            {
                call(sink);
            }
        }

        private bool Is(string extension)
        {
            return this.document != null && this.document.Extension.StartsWith(extension, StringComparison.OrdinalIgnoreCase);
        }

        private bool IsWordOrExcel()
        {
            return this.Is(".doc") || this.Is(".xls");
        }

        public object GetActiveDocument() { throw new NotImplementedException(); }
        public object GetApplication() { throw new NotImplementedException(); }
        public void Activate() { throw new NotImplementedException(); }
        public bool Save(object SaveAsDocument, object WebUsername, object WebPassword) { throw new NotImplementedException(); }
        public bool SaveAs(string FilePath, object FileFormat) { throw new NotImplementedException(); }
        public bool CallSaveFileDialog(object Filter) { throw new NotImplementedException(); }
        public bool HttpInit() { throw new NotImplementedException(); }
        public bool HttpAddpostString(string Name, string Value) { throw new NotImplementedException(); }
        public bool HttpAddPostFile(string LocalFilePath, string NewFileName) { throw new NotImplementedException(); }
        public bool HttpPost(string WebUrl, object WebUsername, object WebPassword) { throw new NotImplementedException(); }
        public bool HttpDownloadFile(string WebUrl, string LocalFile) { throw new NotImplementedException(); }
        public bool FtpConnect(string WebUrl, object WebUsername, object WebPassword) { throw new NotImplementedException(); }
        public bool FtpDownloadFile(string RemoteFile, string LocalFile) { throw new NotImplementedException(); }
        public bool FtpUploadFile(string LocalFile, string RemoteFile, object OverWrite) { throw new NotImplementedException(); }
        public bool FtpDisConnect() { throw new NotImplementedException(); }
        public bool DeleteLocalFile(string FilePath) { throw new NotImplementedException(); }
        public string GetTempFilePath() { throw new NotImplementedException(); }
        public bool ExecOleCommand(int dwOleCmdID, object dwOptions, ref object vInParam, ref object vInOutParam) { throw new NotImplementedException(); }
        public void SetEnableFileCommand(FileCommandType Item, bool bNewValue) { throw new NotImplementedException(); }
        public bool GetEnableFileCommand(FileCommandType Item) { throw new NotImplementedException(); }
        public bool ProgramIsInstalled(string ProgIdOrTemplate) { throw new NotImplementedException(); }
        public bool ShowView(int ViewType) { throw new NotImplementedException(); }
        public bool ShowRevisions(bool ShowRevisions) { throw new NotImplementedException(); }
        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotImplementedException(); }
    }
}
