/*
 * Declares the outgoing dispatch interface the control calls to raise its events, each method
 * keyed by a DispId from 1 to 11, and a .NET interface that exposes the same eleven notifications
 * as events. A host subscribes through the event interface, and the event provider named in its
 * attribute connects a sink to the control so that the control's Invoke calls reach the handlers.
 * Three notifications carry a by-reference Cancel VARIANT that a handler can change before the
 * call returns.
 */
namespace IxbeVel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// As a source interface, its member order does not matter because the control finds each
    /// handler by DispId, so those numbers have to stay unchanged.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("E48635FF-86B0-490C-BD5E-D5395490069D"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DEDRAWOFFICEVIEWEREvents
    {
        /// <summary>
        /// Cancel is a by-reference VARIANT, so whatever the handler stores in it is copied back to
        /// the control when the call returns.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnFileCommand([In] FileCommandType Item, [MarshalAs(UnmanagedType.Struct), In, Out] ref object Cancel);
        /// <summary>
        /// Document arrives as IDispatch, so handlers use it late-bound, alongside the FileName
        /// BSTR.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDocumentOpened([MarshalAs(UnmanagedType.BStr), In] string FileName, [In, MarshalAs(UnmanagedType.IDispatch)] object Document);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDocumentClosed();
        /// <summary>
        /// GoingActive is a VARIANT rather than a bool, so handlers receive it as an object and
        /// must convert it themselves.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnActivationChange([In, MarshalAs(UnmanagedType.Struct)] object GoingActive);
        /// <summary>
        /// This carries the same by-reference Cancel as OnFileCommand, passed together with the
        /// document that is about to close.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeDocumentClosed([In, MarshalAs(UnmanagedType.IDispatch)] object Document, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Cancel);
        /// <summary>
        /// Location is a BSTR, and Cancel is again returned to the control after the handler runs.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeDocumentSaved([MarshalAs(UnmanagedType.IDispatch), In] object Document, [MarshalAs(UnmanagedType.BStr), In] string Location, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object Cancel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        void OnPrintPreviewExit();
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeDocumentPrint();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        void OnWindowBeforeRightClick();
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnWindowBeforeDoubleClick();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        void NotifyCtrlReady();
    }

    /// <summary>
    /// The _DEDRAWOFFICEVIEWEREvents members as .NET events. Adding a handler goes through the
    /// event provider, which connects a sink helper to the control's connection point.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComEventInterface(typeof(_DEDRAWOFFICEVIEWEREvents), typeof(_DEDRAWOFFICEVIEWEREvents_EventProvider))]
    public interface _DEDRAWOFFICEVIEWEREvents_Event
    {
        /// <summary>
        /// Each event pairs with the sink member of the same name and takes a delegate with the
        /// same parameters, so a signature change has to be made in both places.
        /// </summary>
        event _DEDRAWOFFICEVIEWEREvents_OnFileCommandEventHandler OnFileCommand;
        event _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler OnDocumentOpened;
        event _DEDRAWOFFICEVIEWEREvents_OnDocumentClosedEventHandler OnDocumentClosed;
        event _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEventHandler OnActivationChange;
        event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler BeforeDocumentClosed;
        event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler BeforeDocumentSaved;
        event _DEDRAWOFFICEVIEWEREvents_OnPrintPreviewExitEventHandler OnPrintPreviewExit;
        event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentPrintEventHandler BeforeDocumentPrint;
        event _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeRightClickEventHandler OnWindowBeforeRightClick;
        event _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeDoubleClickEventHandler OnWindowBeforeDoubleClick;
        event _DEDRAWOFFICEVIEWEREvents_NotifyCtrlReadyEventHandler NotifyCtrlReady;
    }
}
