namespace AxIxbeVel {
    using IxbeVel;

    /// <summary>
    /// With no class interface generated, COM sees only the event interface this class implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxAlviRixOfficeViewerEventMulticaster : _DEDRAWOFFICEVIEWEREvents {

        private AxAlviRixOfficeViewer parent;

        public AxAlviRixOfficeViewerEventMulticaster(AxAlviRixOfficeViewer parent) {
            this.parent = parent;
        }

        public virtual void OnFileCommand(FileCommandType item, ref object cancel) {
            // The event starts with the viewer's own cancel value, so if no handler changes it,
            // the viewer gets that value back unchanged.
            _DEDRAWOFFICEVIEWEREvents_OnFileCommandEvent e = new _DEDRAWOFFICEVIEWEREvents_OnFileCommandEvent(item, cancel);
            // The sender is the hosting control, not this sink, so host handlers see the control
            // raise the event.
            this.parent.RaiseOnOnFileCommand(parent, e);
            // Copy the handlers' answer back only after they have all run, or a veto set by the
            // host never reaches the viewer. BeforeDocumentClosed and BeforeDocumentSaved rely on
            // the same order.
            cancel = e.cancel;
        }

        public virtual void OnDocumentOpened(string fileName, object document) {
            _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEvent e = new _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEvent(fileName, document);
            this.parent.RaiseOnOnDocumentOpened(parent, e);
        }

        public virtual void OnDocumentClosed() {
            // Events without data still get a new EventArgs for each call.
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnDocumentClosed(parent, e);
        }

        public virtual void OnActivationChange(object goingActive) {
            _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEvent e = new _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEvent(goingActive);
            this.parent.RaiseOnOnActivationChange(parent, e);
        }

        public virtual void BeforeDocumentClosed(object document, ref object cancel) {
            _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEvent e = new _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEvent(document, cancel);
            this.parent.RaiseOnBeforeDocumentClosed(parent, e);
            cancel = e.cancel;
        }

        public virtual void BeforeDocumentSaved(object document, string location, ref object cancel) {
            _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEvent e = new _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEvent(document, location, cancel);
            this.parent.RaiseOnBeforeDocumentSaved(parent, e);
            cancel = e.cancel;
        }

        public virtual void OnPrintPreviewExit() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnPrintPreviewExit(parent, e);
        }

        public virtual void BeforeDocumentPrint() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnBeforeDocumentPrint(parent, e);
        }

        public virtual void OnWindowBeforeRightClick() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnWindowBeforeRightClick(parent, e);
        }

        public virtual void OnWindowBeforeDoubleClick() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnWindowBeforeDoubleClick(parent, e);
        }

        public virtual void NotifyCtrlReady() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnNotifyCtrlReady(parent, e);
        }
    }
}
