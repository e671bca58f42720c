/*
 * Implements the .NET events of _DEDRAWOFFICEVIEWEREvents_Event over the control's COM connection
 * point. Each add makes a sink helper holding one delegate, advises it, and lists it; each remove
 * finds the helper holding that delegate and unadvises it. The connection point is looked up on
 * the first add and then kept. All list and connection work runs under a lock on the sinks list.
 * The control raises the events by calling the helpers; this class never invokes a delegate
 * itself.
 */
namespace IxbeVel
{
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Made with the control's object when a handler is added to _DEDRAWOFFICEVIEWEREvents_Event.
    /// Each handler gets its own sink helper, advised on the control's connection point, whose
    /// m_dwCookie keeps the cookie that removing the handler unadvises.
    /// </summary>
    internal sealed class _DEDRAWOFFICEVIEWEREvents_EventProvider : _DEDRAWOFFICEVIEWEREvents_Event
    {
        private readonly IConnectionPointContainer container;
        /// <summary>
        /// One entry per added handler, in the order added; adding the same delegate twice gives
        /// two entries and two connections.
        /// </summary>
        private readonly List<_DEDRAWOFFICEVIEWEREvents_SinkHelper> sinks = new List<_DEDRAWOFFICEVIEWEREvents_SinkHelper>();
        /// <summary>
        /// Found on the first Add, so no lookup happens if no handler is ever added.
        /// </summary>
        private IConnectionPoint connectionPoint;

        public _DEDRAWOFFICEVIEWEREvents_EventProvider(object obj)
        {
            // The cast throws InvalidCastException if obj has no IConnectionPointContainer, so
            // such an object fails here rather than on the first add.
            this.container = (IConnectionPointContainer)obj;
        }

        private void Add(Action<_DEDRAWOFFICEVIEWEREvents_SinkHelper> hold)
        {
            lock (this.sinks)
            {
                if (this.connectionPoint == null)
                {
                    Guid iid = typeof(_DEDRAWOFFICEVIEWEREvents).GUID;
                    this.container.FindConnectionPoint(ref iid, out this.connectionPoint);
                }
                _DEDRAWOFFICEVIEWEREvents_SinkHelper sink = new _DEDRAWOFFICEVIEWEREvents_SinkHelper();
                // The delegate is stored before Advise, so the helper can already pass on an event
                // raised during Advise itself, as the stub does with NotifyCtrlReady.
                hold(sink);
                this.connectionPoint.Advise(sink, out sink.m_dwCookie);
                // A helper is listed only after Advise has returned; if Advise throws, nothing is
                // recorded.
                this.sinks.Add(sink);
            }
        }

        /// <summary>
        /// held reads this event's delegate field. A helper made for another event holds null there
        /// and doesn't match a non-null handler. Find takes the first match, so when one delegate
        /// was added twice, each remove disconnects one copy. A handler that was never added is
        /// ignored.
        /// </summary>
        private void Remove(Func<_DEDRAWOFFICEVIEWEREvents_SinkHelper, Delegate> held, Delegate handler)
        {
            lock (this.sinks)
            {
                // Delegate equality compares target and method, so a new delegate made from the
                // same method on the same object removes one added earlier, even though they are
                // different objects.
                _DEDRAWOFFICEVIEWEREvents_SinkHelper sink = this.sinks.Find(s => Equals(held(s), handler));
                if (sink != null)
                {
                    this.sinks.Remove(sink);
                    this.connectionPoint.Unadvise(sink.m_dwCookie);
                }
            }
        }

        /// <summary>
        /// Every event below follows this pattern; only the helper field it sets and reads differs.
        /// </summary>
        public event _DEDRAWOFFICEVIEWEREvents_OnFileCommandEventHandler OnFileCommand
        {
            add { this.Add(s => s.m_OnFileCommandDelegate = value); }
            remove { this.Remove(s => s.m_OnFileCommandDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler OnDocumentOpened
        {
            add { this.Add(s => s.m_OnDocumentOpenedDelegate = value); }
            remove { this.Remove(s => s.m_OnDocumentOpenedDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_OnDocumentClosedEventHandler OnDocumentClosed
        {
            add { this.Add(s => s.m_OnDocumentClosedDelegate = value); }
            remove { this.Remove(s => s.m_OnDocumentClosedDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEventHandler OnActivationChange
        {
            add { this.Add(s => s.m_OnActivationChangeDelegate = value); }
            remove { this.Remove(s => s.m_OnActivationChangeDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler BeforeDocumentClosed
        {
            add { this.Add(s => s.m_BeforeDocumentClosedDelegate = value); }
            remove { this.Remove(s => s.m_BeforeDocumentClosedDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler BeforeDocumentSaved
        {
            add { this.Add(s => s.m_BeforeDocumentSavedDelegate = value); }
            remove { this.Remove(s => s.m_BeforeDocumentSavedDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_OnPrintPreviewExitEventHandler OnPrintPreviewExit
        {
            add { this.Add(s => s.m_OnPrintPreviewExitDelegate = value); }
            remove { this.Remove(s => s.m_OnPrintPreviewExitDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentPrintEventHandler BeforeDocumentPrint
        {
            add { this.Add(s => s.m_BeforeDocumentPrintDelegate = value); }
            remove { this.Remove(s => s.m_BeforeDocumentPrintDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeRightClickEventHandler OnWindowBeforeRightClick
        {
            add { this.Add(s => s.m_OnWindowBeforeRightClickDelegate = value); }
            remove { this.Remove(s => s.m_OnWindowBeforeRightClickDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeDoubleClickEventHandler OnWindowBeforeDoubleClick
        {
            add { this.Add(s => s.m_OnWindowBeforeDoubleClickDelegate = value); }
            remove { this.Remove(s => s.m_OnWindowBeforeDoubleClickDelegate, value); }
        }

        public event _DEDRAWOFFICEVIEWEREvents_NotifyCtrlReadyEventHandler NotifyCtrlReady
        {
            add { this.Add(s => s.m_NotifyCtrlReadyDelegate = value); }
            remove { this.Remove(s => s.m_NotifyCtrlReadyDelegate, value); }
        }
    }
}
