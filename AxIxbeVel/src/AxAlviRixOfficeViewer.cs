/*
 * Hosts the viewer's ActiveX control on a Windows Forms surface. AxHost creates the control from
 * the class ID passed to the base constructor, and AttachInterfaces stores its _DEDRAWOFFICEVIEWER
 * interface in ocx. Every public method and property then forwards straight to ocx. CreateSink
 * advises an AxAlviRixOfficeViewerEventMulticaster on the control's event connection point; the
 * multicaster calls the internal RaiseOn methods, which invoke this class's public events. ocx is
 * assigned only in AttachInterfaces and in the fallback in CreateHandle, so a forwarding member
 * called before either runs dereferences null.
 */
namespace AxIxbeVel {
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using IxbeVel;

    /// <summary>
    /// Windows Forms wrapper of the viewer control. Each method forwards to the control, and the
    /// multicaster raises the control's events here with this wrapper as their sender.
    /// </summary>
    [System.Windows.Forms.AxHost.Clsid("{053afeba-d968-435f-b557-19ff76372b1b}")]
    public class AxAlviRixOfficeViewer : System.Windows.Forms.AxHost {

        /// <summary>
        /// The control's main interface. It stays null until AxHost attaches the control or the
        /// CreateHandle fallback makes it; every forwarding member below reads it.
        /// </summary>
        private _DEDRAWOFFICEVIEWER ocx;

        /// <summary>
        /// Holds the sink for as long as it is advised; DetachSink drops the reference after
        /// unadvising.
        /// </summary>
        private AxAlviRixOfficeViewerEventMulticaster eventMulticaster;

        /// <summary>
        /// Together with cookie, this identifies the one connection CreateSink made, and DetachSink
        /// needs both to undo it.
        /// </summary>
        private IConnectionPoint connectionPoint;

        /// <summary>
        /// Written directly by Advise through the out argument in CreateSink.
        /// </summary>
        private int cookie;

        /// <summary>
        /// The same class ID as the Clsid attribute, written without braces; AxHost creates the
        /// control from it.
        /// </summary>
        public AxAlviRixOfficeViewer() :
                base("053afeba-d968-435f-b557-19ff76372b1b") {
        }

        /// <summary>
        /// Each event here is raised only by its matching RaiseOn method below, with the sender the
        /// multicaster passes in, which is this wrapper.
        /// </summary>
        public event _DEDRAWOFFICEVIEWEREvents_OnFileCommandEventHandler OnFileCommand;

        public event _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler OnDocumentOpened;

        public event System.EventHandler OnDocumentClosed;

        public event _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEventHandler OnActivationChange;

        public event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler BeforeDocumentClosed;

        public event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler BeforeDocumentSaved;

        public event System.EventHandler OnPrintPreviewExit;

        public event System.EventHandler BeforeDocumentPrint;

        public event System.EventHandler OnWindowBeforeRightClick;

        public event System.EventHandler OnWindowBeforeDoubleClick;

        public event System.EventHandler NotifyCtrlReady;

        /// <summary>
        /// Reads and writes go to the control each time; nothing is cached in this wrapper.
        /// </summary>
        public virtual bool Toolbars {
            get {
                return this.ocx.Toolbars;
            }
            set {
                this.ocx.Toolbars = value;
            }
        }

        public virtual bool Titlebar {
            get {
                return this.ocx.Titlebar;
            }
            set {
                this.ocx.Titlebar = value;
            }
        }

        public virtual void AboutBox() {
            this.ocx.AboutBox();
        }

        public virtual bool CreateNew(string progIdOrTemplate) {
            return this.ocx.CreateNew(progIdOrTemplate);
        }

        public virtual bool CallOpenFileDialog([Optional] object filter) {
            return this.ocx.CallOpenFileDialog(filter);
        }

        public virtual void BeginWait() {
            this.ocx.BeginWait();
        }

        public virtual bool Open(object document, [Optional] object progId) {
            return this.ocx.Open(document, progId);
        }

        public virtual void EndWait() {
            this.ocx.EndWait();
        }

        public virtual bool IsOpen() {
            return this.ocx.IsOpen();
        }

        public virtual bool IsDirty() {
            return this.ocx.IsDirty();
        }

        /// <summary>
        /// Each optional argument left out reaches the control as Type.Missing rather than null. A
        /// caller can therefore name only, say, copies and leave the other settings to the control.
        /// </summary>
        public virtual bool PrintOut([Optional] object promptUser, [Optional] object printerName, [Optional] object copies, [Optional] object fromPage, [Optional] object toPage, [Optional] object outputFile) {
            return this.ocx.PrintOut(promptUser, printerName, copies, fromPage, toPage, outputFile);
        }

        public virtual bool PrintPreview() {
            return this.ocx.PrintPreview();
        }

        public virtual bool PrintPreviewExit() {
            return this.ocx.PrintPreviewExit();
        }

        public virtual bool ShowDialog(ShowDialogType dlgType) {
            return this.ocx.ShowDialog(dlgType);
        }

        public virtual bool Close() {
            return this.ocx.Close();
        }

        public virtual bool ProtectDocument([Optional] object password) {
            return this.ocx.ProtectDocument(password);
        }

        public virtual bool UnprotectDocument([Optional] object password) {
            return this.ocx.UnprotectDocument(password);
        }

        public virtual bool PlaySlideShow(bool sameWindow) {
            return this.ocx.PlaySlideShow(sameWindow);
        }

        /// <summary>
        /// Only NotSupportedException is handled; any other exception from base.CreateHandle goes
        /// to the caller unchanged.
        /// </summary>
        protected override void CreateHandle() {
            try {
                base.CreateHandle();
            }
            catch (System.NotSupportedException) {
                // Off Windows, AxHost hosts no ActiveX control and makes nothing from the CLSID:
                // make the control by its ProgId instead, once, and connect its events.
                if (this.ocx == null) {
                    // CreateObject looks the class up by this ProgId and throws if it can't make
                    // it; in that case ocx stays null, so the next CreateHandle tries again.
                    this.ocx = (_DEDRAWOFFICEVIEWER)Microsoft.VisualBasic.Interaction.CreateObject("IxbeVel.AlviRixOfficeViewer");
                    // This must run after ocx is set, because CreateSink casts ocx to
                    // IConnectionPointContainer. The null check above means a recreated handle
                    // neither makes a second object nor advises a second sink.
                    this.CreateSink();
                }
            }
        }

        /// <summary>
        /// GetOcx returns the object AxHost created. The cast throws InvalidCastException if that
        /// object doesn't implement _DEDRAWOFFICEVIEWER.
        /// </summary>
        protected override void AttachInterfaces() {
            this.ocx = (_DEDRAWOFFICEVIEWER)this.GetOcx();
        }

        /// <summary>
        /// Makes a new multicaster on each call. The IID of _DEDRAWOFFICEVIEWEREvents selects the
        /// control's outgoing event interface, and Advise returns the cookie that DetachSink later
        /// passes to Unadvise.
        /// </summary>
        protected override void CreateSink() {
            this.eventMulticaster = new AxAlviRixOfficeViewerEventMulticaster(this);
            System.Guid iid = typeof(_DEDRAWOFFICEVIEWEREvents).GUID;
            ((IConnectionPointContainer)this.ocx).FindConnectionPoint(ref iid, out this.connectionPoint);
            // With Stubs.AlviRixOfficeViewer, Advise raises NotifyCtrlReady during this call, so
            // only handlers added before the sink is created receive that event.
            this.connectionPoint.Advise(this.eventMulticaster, out this.cookie);
        }

        /// <summary>
        /// Must follow a CreateSink, since it uses the connection point and cookie stored there.
        /// ocx is left as it is.
        /// </summary>
        protected override void DetachSink() {
            this.connectionPoint.Unadvise(this.cookie);
            this.connectionPoint = null;
            this.eventMulticaster = null;
        }

        /// <summary>
        /// An event with no handlers makes the null-conditional Invoke a no-op. Handlers get the
        /// multicaster's own event object, so any field they change is what the multicaster reads
        /// back.
        /// </summary>
        internal void RaiseOnOnFileCommand(object sender, _DEDRAWOFFICEVIEWEREvents_OnFileCommandEvent e) {
            this.OnFileCommand?.Invoke(sender, e);
        }

        internal void RaiseOnOnDocumentOpened(object sender, _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEvent e) {
            this.OnDocumentOpened?.Invoke(sender, e);
        }

        internal void RaiseOnOnDocumentClosed(object sender, System.EventArgs e) {
            this.OnDocumentClosed?.Invoke(sender, e);
        }

        internal void RaiseOnOnActivationChange(object sender, _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEvent e) {
            this.OnActivationChange?.Invoke(sender, e);
        }

        /// <summary>
        /// Handlers run one after another on the same e, so when several of them set cancel, the
        /// last one to write it decides what the control gets.
        /// </summary>
        internal void RaiseOnBeforeDocumentClosed(object sender, _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEvent e) {
            this.BeforeDocumentClosed?.Invoke(sender, e);
        }

        internal void RaiseOnBeforeDocumentSaved(object sender, _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEvent e) {
            this.BeforeDocumentSaved?.Invoke(sender, e);
        }

        internal void RaiseOnOnPrintPreviewExit(object sender, System.EventArgs e) {
            this.OnPrintPreviewExit?.Invoke(sender, e);
        }

        internal void RaiseOnBeforeDocumentPrint(object sender, System.EventArgs e) {
            this.BeforeDocumentPrint?.Invoke(sender, e);
        }

        internal void RaiseOnOnWindowBeforeRightClick(object sender, System.EventArgs e) {
            this.OnWindowBeforeRightClick?.Invoke(sender, e);
        }

        internal void RaiseOnOnWindowBeforeDoubleClick(object sender, System.EventArgs e) {
            this.OnWindowBeforeDoubleClick?.Invoke(sender, e);
        }

        internal void RaiseOnNotifyCtrlReady(object sender, System.EventArgs e) {
            this.NotifyCtrlReady?.Invoke(sender, e);
        }
    }
}
