/*
 * Receives callbacks from the viewer control through the _DEDRAWOFFICEVIEWEREvents interface and
 * passes each one on to a matching Raise method on the owning AxAlviRixOfficeViewer. Each
 * callback's arguments are wrapped in an event-argument object, or a plain EventArgs when there
 * are none. For callbacks with a ref cancel parameter, the value goes into the argument object and
 * is copied back after the handlers run.
 */
namespace AxIxbeVel {
    using IxbeVel;

    /// <summary>
    /// With ClassInterfaceType.None, COM sees only the implemented event interface, not a generated
    /// class interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxAlviRixOfficeViewerEventMulticaster : _DEDRAWOFFICEVIEWEREvents {

        /// <summary>
        /// Set once by the constructor; every callback dereferences it, so a null parent makes each
        /// callback throw.
        /// </summary>
        private AxAlviRixOfficeViewer parent;

        public AxAlviRixOfficeViewerEventMulticaster(AxAlviRixOfficeViewer parent) {
            this.parent = parent;
        }

        public virtual void OnFileCommand(FileCommandType item, ref object cancel) {
            _DEDRAWOFFICEVIEWEREvents_OnFileCommandEvent e = new _DEDRAWOFFICEVIEWEREvents_OnFileCommandEvent(item, cancel);
            this.parent.RaiseOnOnFileCommand(parent, e);
            // Copying e.cancel back is what lets a handler veto the command; without it the caller
            // would only see its original value.
            cancel = e.cancel;
        }

        public virtual void OnDocumentOpened(string fileName, object document) {
            this.parent.RaiseOnOnDocumentOpened(parent, new _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEvent(fileName, document));
        }

        public virtual void OnDocumentClosed() {
            // Fresh EventArgs per call, as this event carries no data.
            this.parent.RaiseOnOnDocumentClosed(parent, new System.EventArgs());
        }

        public virtual void OnActivationChange(object goingActive) {
            this.parent.RaiseOnOnActivationChange(parent, new _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEvent(goingActive));
        }

        public virtual void BeforeDocumentClosed(object document, ref object cancel) {
            _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEvent e = new _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEvent(document, cancel);
            this.parent.RaiseOnBeforeDocumentClosed(parent, e);
            cancel = e.cancel;
        }

        public virtual void BeforeDocumentSaved(object document, string location, ref object cancel) {
            _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEvent e = new _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEvent(document, location, cancel);
            this.parent.RaiseOnBeforeDocumentSaved(parent, e);
            // Same cancel round trip as OnFileCommand, applied to the save request.
            cancel = e.cancel;
        }

        public virtual void OnPrintPreviewExit() {
            this.parent.RaiseOnOnPrintPreviewExit(parent, new System.EventArgs());
        }

        public virtual void BeforeDocumentPrint() {
            this.parent.RaiseOnBeforeDocumentPrint(parent, new System.EventArgs());
        }

        public virtual void OnWindowBeforeRightClick() {
            this.parent.RaiseOnOnWindowBeforeRightClick(parent, new System.EventArgs());
        }

        public virtual void OnWindowBeforeDoubleClick() {
            this.parent.RaiseOnOnWindowBeforeDoubleClick(parent, new System.EventArgs());
        }

        public virtual void NotifyCtrlReady() {
            this.parent.RaiseOnNotifyCtrlReady(parent, new System.EventArgs());
        }
    }
}
