#pragma warning disable 1591

namespace IxbeVel
{
    using System.Runtime.InteropServices;
    using System.Security.Permissions;

    /// <summary>
    /// Hidden in the type library, and with no generated class interface, so COM clients see this
    /// class only through the event interface it implements.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DEDRAWOFFICEVIEWEREvents_SinkHelper : _DEDRAWOFFICEVIEWEREvents
    {
        /// <summary>
        /// Each delegate field holds the handler for one event, possibly a multicast chain, and is
        /// assigned from outside. Null means that event is silently dropped.
        /// </summary>
        public _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler m_BeforeDocumentClosedDelegate;
        public _DEDRAWOFFICEVIEWEREvents_BeforeDocumentPrintEventHandler m_BeforeDocumentPrintDelegate;
        public _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler m_BeforeDocumentSavedDelegate;
        /// <summary>
        /// Cookie field stored alongside the handlers; the constructor sets it to 0 and nothing
        /// else here reads it.
        /// </summary>
        public int m_dwCookie;
        public _DEDRAWOFFICEVIEWEREvents_NotifyCtrlReadyEventHandler m_NotifyCtrlReadyDelegate;
        public _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEventHandler m_OnActivationChangeDelegate;
        public _DEDRAWOFFICEVIEWEREvents_OnDocumentClosedEventHandler m_OnDocumentClosedDelegate;
        public _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler m_OnDocumentOpenedDelegate;
        public _DEDRAWOFFICEVIEWEREvents_OnFileCommandEventHandler m_OnFileCommandDelegate;
        public _DEDRAWOFFICEVIEWEREvents_OnPrintPreviewExitEventHandler m_OnPrintPreviewExitDelegate;
        public _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeDoubleClickEventHandler m_OnWindowBeforeDoubleClickDelegate;
        public _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeRightClickEventHandler m_OnWindowBeforeRightClickDelegate;

        /// <summary>
        /// Internal, so only code in this assembly can create a sink. It explicitly resets the
        /// cookie and every delegate to the values a new object would already have.
        /// </summary>
        internal _DEDRAWOFFICEVIEWEREvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnFileCommandDelegate = null;
            this.m_OnDocumentOpenedDelegate = null;
            this.m_OnDocumentClosedDelegate = null;
            this.m_OnActivationChangeDelegate = null;
            this.m_BeforeDocumentClosedDelegate = null;
            this.m_BeforeDocumentSavedDelegate = null;
            this.m_OnPrintPreviewExitDelegate = null;
            this.m_BeforeDocumentPrintDelegate = null;
            this.m_OnWindowBeforeRightClickDelegate = null;
            this.m_OnWindowBeforeDoubleClickDelegate = null;
            this.m_NotifyCtrlReadyDelegate = null;
        }

        /// <summary>
        /// Cancel is passed by reference to the handler, so whatever the handler stores in it is
        /// what the caller sees after the call. With no handler attached, cancel comes back exactly
        /// as passed in.
        /// </summary>
        public void OnFileCommand(FileCommandType commandType, ref object cancel)
        {
            if (this.m_OnFileCommandDelegate != null)
            {
                this.m_OnFileCommandDelegate(commandType, ref cancel);
            }
        }

        public void OnDocumentOpened(string fileName, object document)
        {
            if (this.m_OnDocumentOpenedDelegate != null)
            {
                this.m_OnDocumentOpenedDelegate(fileName, document);
            }
        }

        public void OnDocumentClosed()
        {
            if (this.m_OnDocumentClosedDelegate != null)
            {
                this.m_OnDocumentClosedDelegate();
            }
        }

        /// <summary>
        /// The active flag arrives as an untyped object rather than a bool and is handed on
        /// unchanged, so handlers must do their own conversion.
        /// </summary>
        public void OnActivationChange(object isActive)
        {
            if (this.m_OnActivationChangeDelegate != null)
            {
                this.m_OnActivationChangeDelegate(isActive);
            }
        }

        /// <summary>
        /// Same ref-cancel pattern as file commands: the handler can set cancel before the document
        /// is closed.
        /// </summary>
        public void BeforeDocumentClosed(object document, ref object cancel)
        {
            if (this.m_BeforeDocumentClosedDelegate != null)
            {
                this.m_BeforeDocumentClosedDelegate(document, ref cancel);
            }
        }

        /// <summary>
        /// The document, location and cancel values are forwarded unchanged, including a null
        /// location.
        /// </summary>
        public void BeforeDocumentSaved(object document, string location, ref object cancel)
        {
            if (this.m_BeforeDocumentSavedDelegate != null)
            {
                this.m_BeforeDocumentSavedDelegate(document, location, ref cancel);
            }
        }

        public void OnPrintPreviewExit()
        {
            if (this.m_OnPrintPreviewExitDelegate != null)
            {
                this.m_OnPrintPreviewExitDelegate();
            }
        }

        public void BeforeDocumentPrint()
        {
            if (this.m_BeforeDocumentPrintDelegate != null)
            {
                this.m_BeforeDocumentPrintDelegate();
            }
        }

        public void OnWindowBeforeRightClick()
        {
            if (this.m_OnWindowBeforeRightClickDelegate != null)
            {
                this.m_OnWindowBeforeRightClickDelegate();
            }
        }

        public void OnWindowBeforeDoubleClick()
        {
            if (this.m_OnWindowBeforeDoubleClickDelegate != null)
            {
                this.m_OnWindowBeforeDoubleClickDelegate();
            }
        }

        /// <summary>
        /// Like the other events, a missing handler makes this a no-op rather than an error.
        /// </summary>
        public void NotifyCtrlReady()
        {
            if (this.m_NotifyCtrlReadyDelegate != null)
            {
                this.m_NotifyCtrlReadyDelegate();
            }
        }
    }

    /// <summary>
    /// Each member has an explicit number from 0 to 3, so stored or marshalled values stay the same
    /// if members are reordered.
    /// </summary>
    public enum BorderStyle
    {
        BorderNone = 0,
        BorderFlat = 1,
        Border3D = 2,
        Border3DThin = 3
    }
}

#pragma warning restore 1591
