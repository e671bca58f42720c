#pragma warning disable 1591

namespace AxIxbeVel {
    
    
    /// <summary>
    ///Event args para- interop: "OnFileCommand".
    ///</summary>
    public class _DEDRAWOFFICEVIEWEREvents_OnFileCommandEvent {
        
        /// <summary>
        /// Corresponde al parámetro "item" de eventos.
        ///</summary>        
        public IxbeVel.FileCommandType item;
        
        /// <summary>
        /// Corresponde al parámetro "cancel" de eventos.
        ///</summary>        
        public object cancel;
        
        /// <summary>
        ///Constructor por defecto para interop de "OnFileCommand".
        ///</summary>
        public _DEDRAWOFFICEVIEWEREvents_OnFileCommandEvent(IxbeVel.FileCommandType item, object cancel) {
            /// <summary>
            /// Corresponde al parámetro "item" de eventos.
            ///</summary>                    
            this.item = item;
            /// <summary>
            /// Corresponde al parámetro "cancel" de eventos.
            ///</summary>                    
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    ///Event args para- interop: "OnDocumentOpened".
    ///</summary>
    public class _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEvent {
        
        /// <summary>
        /// Corresponde al parámetro "fileName" de eventos.
        ///</summary>        
        public string fileName;
        
        /// <summary>
        /// Corresponde al parámetro "document" de eventos.
        ///</summary>        
        public object document;
        
        /// <summary>
        ///Constructor por defecto para interop de "OnDocumentOpened".
        ///</summary>
        public _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEvent(string fileName, object document) {
            /// <summary>
            /// Corresponde al parámetro "fileName" de eventos.
            ///</summary>                    
            this.fileName = fileName;
            /// <summary>
            /// Corresponde al parámetro "document" de eventos.
            ///</summary>                    
            this.document = document;
        }
    }
    
    /// <summary>
    ///Event args para- interop: "OnActivationChange".
    ///</summary>
    public class _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEvent {
        
        /// <summary>
        /// Corresponde al parámetro "goingActive" de eventos.
        ///</summary>        
        public object goingActive;
        
        /// <summary>
        ///Constructor por defecto para interop de "OnActivationChange".
        ///</summary>
        public _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEvent(object goingActive) {
            /// <summary>
            /// Corresponde al parámetro "goingActive" de eventos.
            ///</summary>                    
            this.goingActive = goingActive;
        }
    }
    
    /// <summary>
    ///Event args para- interop: "BeforeDocumentClosed".
    ///</summary>
    public class _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEvent {
        
        /// <summary>
        /// Corresponde al parámetro "document" de eventos.
        ///</summary>        
        public object document;
        
        /// <summary>
        /// Corresponde al parámetro "cancel" de eventos.
        ///</summary>        
        public object cancel;
        
        /// <summary>
        ///Constructor por defecto para interop de "BeforeDocumentClosed".
        ///</summary>
        public _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEvent(object document, object cancel) {
            /// <summary>
            /// Corresponde al parámetro "document" de eventos.
            ///</summary>                    
            this.document = document;
            /// <summary>
            /// Corresponde al parámetro "cancel" de eventos.
            ///</summary>                    
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    ///Event args para- interop: "BeforeDocumentSaved".
    ///</summary>
    public class _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEvent {
        
        /// <summary>
        /// Corresponde al parámetro "document" de eventos.
        ///</summary>        
        public object document;
        
        /// <summary>
        /// Corresponde al parámetro "location" de eventos.
        ///</summary>        
        public string location;
        
        /// <summary>
        /// Corresponde al parámetro "cancel" de eventos.
        ///</summary>        
        public object cancel;
        
        /// <summary>
        ///Constructor por defecto para interop de "BeforeDocumentSaved".
        ///</summary>
        public _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEvent(object document, string location, object cancel) {
            /// <summary>
            /// Corresponde al parámetro "document" de eventos.
            ///</summary>                    
            this.document = document;
            /// <summary>
            /// Corresponde al parámetro "location" de eventos.
            ///</summary>                    
            this.location = location;
            /// <summary>
            /// Corresponde al parámetro "cancel" de eventos.
            ///</summary>                    
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Delegado para manejar el evento "AxIxbeVel._DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler".
    ///</summary>
    public delegate void _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler(object sender, _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEvent e);
    
    /// <summary>
    /// Delegado para manejar el evento "AxIxbeVel._DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler".
    ///</summary>
    public delegate void _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler(object sender, _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEvent e);
    
    /// <summary>
    /// Delegado para manejar el evento "AxIxbeVel._DEDRAWOFFICEVIEWEREvents_OnActivationChangeEventHandler".
    ///</summary>
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEventHandler(object sender, _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEvent e);
    
    /// <summary>
    /// Delegado para manejar el evento "AxIxbeVel._DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler".
    ///</summary>
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler(object sender, _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEvent e);
    
    /// <summary>
    /// Delegado para manejar el evento "AxIxbeVel._DEDRAWOFFICEVIEWEREvents_OnFileCommandEventHandler".
    ///</summary>
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnFileCommandEventHandler(object sender, _DEDRAWOFFICEVIEWEREvents_OnFileCommandEvent e);
}
#pragma warning restore 1591
