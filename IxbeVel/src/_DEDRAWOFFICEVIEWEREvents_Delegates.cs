/*
 * Declares one delegate type per event of the viewer's event interface, each with the same
 * parameters and marshaling attributes as the matching sink method, so a handler sees exactly the
 * values the control sends. ComVisible(false) keeps these delegates out of any exported type
 * library, which leaves them for .NET callers only.
 */
namespace IxbeVel
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_NotifyCtrlReadyEventHandler();

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeRightClickEventHandler();

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeDoubleClickEventHandler();

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_BeforeDocumentPrintEventHandler();

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnPrintPreviewExitEventHandler();

    /// <summary>
    /// Cancel is passed by reference here, as in the closed and file-command delegates, so a
    /// handler's assignment to it is visible to the code that invoked the delegate.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler([MarshalAs(UnmanagedType.IDispatch), In] object Document, [MarshalAs(UnmanagedType.BStr), In] string Location, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Cancel);

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler([MarshalAs(UnmanagedType.IDispatch), In] object Document, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Cancel);

    /// <summary>
    /// GoingActive stays an object marshaled as a VARIANT, matching the sink method rather than
    /// narrowing it to bool.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEventHandler([In, MarshalAs(UnmanagedType.Struct)] object GoingActive);

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnDocumentClosedEventHandler();

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler([In, MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.IDispatch), In] object Document);

    [ComVisible(false)]
    public delegate void _DEDRAWOFFICEVIEWEREvents_OnFileCommandEventHandler([In] FileCommandType Item, [MarshalAs(UnmanagedType.Struct), Out, In] ref object Cancel);
}
