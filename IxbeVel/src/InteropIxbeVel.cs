/*
 * Declares the managed view of a COM document-viewer control so that C# can create it, call its
 * methods and receive its events. The AlviRixOfficeViewer interface combines the dispatch
 * interface with the event interface and points at the coclass AlviRixOfficeViewerClass. Every
 * member of that coclass is extern, and the interop layer supplies each one at run time by
 * forwarding the call to the COM object. The enums give names to integer codes that callers pass
 * in. FileCommandType and ShowDialogType map directly onto typed parameters. The save-format and
 * view enums must be cast or boxed by the caller, because they travel through the untyped
 * FileFormat object or the int ViewType.
 */
namespace IxbeVel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    /// <summary>
    /// The CoClass attribute lets callers write "new AlviRixOfficeViewer()" even though this is an
    /// interface. The runtime then creates AlviRixOfficeViewerClass, which carries the same Guid. If
    /// the Guid or the CoClass target changes, that construction no longer reaches the same COM
    /// object.
    /// </summary>
    [Guid("053AFEBA-D968-435F-B557-19FF76372B1B")]
    [CoClass(typeof(AlviRixOfficeViewerClass))]
    [ComImport]
    public interface AlviRixOfficeViewer : _DEDRAWOFFICEVIEWER, _DEDRAWOFFICEVIEWEREvents_Event
    {
    }

    /// <summary>
    /// Calls on this interface are matched by their DispId values, not by the order of the methods.
    /// Reordering or renaming methods is harmless, but a changed DispId sends the call to a
    /// different member of the control.
    /// </summary>
    [Guid("C9AB2EA0-FB8F-4013-9F38-4B10EFF164DF")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    [SuppressUnmanagedCodeSecurity, ComImport]
    public interface _DEDRAWOFFICEVIEWER
    {
        /// <summary>
        /// The DispIds run without a gap from 0x16 to 0x3d, even though some are written in
        /// decimal: 30, 40, 50 and 60 are 0x1e, 0x28, 0x32 and 0x3c.
        /// </summary>
        [DispId(0x16)]
        bool Toolbars { get; set; }
        [DispId(0x17)]
        bool Titlebar { get; set; }
        /// <summary>
        /// The document comes back as a bare IDispatch wrapped in object, with no managed type
        /// bound to it, so its members can only be reached late-bound, for example through dynamic
        /// or reflection.
        /// </summary>
        [DispId(0x18)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetActiveDocument();
        /// <summary>
        /// As with GetActiveDocument, only the IDispatch pointer is marshaled. The attributes are
        /// listed in a different order than above, but attribute order carries no meaning.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x19)]
        object GetApplication();
        /// <summary>
        /// None of the interface members carries PreserveSig, so a failing HRESULT from the control
        /// surfaces as a COMException, and the returned bool is the control's own success flag.
        /// </summary>
        [DispId(0x1a)]
        bool CreateNew([MarshalAs(UnmanagedType.BStr)] [In] string ProgIdOrTemplate);
        [DispId(0x1b)]
        void Activate();
        /// <summary>
        /// Document is marshaled as a VARIANT, so it is not limited to a string. When a C# caller
        /// omits ProgId, the compiler passes Type.Missing, which arrives as an omitted-argument
        /// VARIANT rather than as null.
        /// </summary>
        [DispId(0x1c)]
        bool Open([MarshalAs(UnmanagedType.Struct)] [In] object Document, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ProgId);
        /// <summary>
        /// Calling Save() with no arguments sends three omitted VARIANTs. Passing null explicitly
        /// sends an empty VARIANT instead, which is a different value on the native side.
        /// </summary>
        [DispId(0x1d)]
        bool Save([In, MarshalAs(UnmanagedType.Struct), Optional] object SaveAsDocument, [In, MarshalAs(UnmanagedType.Struct), Optional] object WebUsername, [In, MarshalAs(UnmanagedType.Struct), Optional] object WebPassword);
        /// <summary>
        /// FileFormat is an object, so a value from any of the save-format enums below, or a plain
        /// int, fits here. Nothing in this declaration checks that the code suits the document that
        /// is open.
        /// </summary>
        [DispId(30)]
        bool SaveAs([MarshalAs(UnmanagedType.BStr)] [In] string FilePath, [Optional, In, MarshalAs(UnmanagedType.Struct)] object FileFormat);
        [DispId(0x1f)]
        bool CallOpenFileDialog([In, Optional, MarshalAs(UnmanagedType.Struct)] object Filter);
        [DispId(0x20)]
        bool CallSaveFileDialog([Optional, In, MarshalAs(UnmanagedType.Struct)] object Filter);
        /// <summary>
        /// ShowDialogType is marshaled as its underlying int, so DialogPrint reaches the control as
        /// 4. Reordering that enum's members changes the number each name sends.
        /// </summary>
        [DispId(0x21)]
        bool ShowDialog([In] ShowDialogType DlgType);
        /// <summary>
        /// All six arguments are optional VARIANTs. With named arguments a caller can set, say,
        /// only Copies and ToPage, and the other four go as omitted.
        /// </summary>
        [DispId(0x22)]
        bool PrintOut([In, Optional, MarshalAs(UnmanagedType.Struct)] object PromptUser, [Optional, MarshalAs(UnmanagedType.Struct), In] object PrinterName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Copies, [In, MarshalAs(UnmanagedType.Struct), Optional] object FromPage, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ToPage, [In, MarshalAs(UnmanagedType.Struct), Optional] object OutputFile);
        [DispId(0x23)]
        bool IsDirty();
        [DispId(0x24)]
        bool IsOpen();
        [DispId(0x25)]
        bool Close();
        [DispId(0x26)]
        bool HttpInit();
        /// <summary>
        /// Both strings are marshaled as BSTRs, and a null string becomes a null BSTR rather than
        /// an empty one.
        /// </summary>
        [DispId(0x27)]
        bool HttpAddpostString([In, MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr), In] string Value);
        [DispId(40)]
        bool HttpAddPostFile([MarshalAs(UnmanagedType.BStr), In] string LocalFilePath, [MarshalAs(UnmanagedType.BStr), In] string NewFileName);
        /// <summary>
        /// The URL is a required BSTR while the credentials are optional VARIANTs. FtpConnect and
        /// Save follow the same pattern.
        /// </summary>
        [DispId(0x29)]
        bool HttpPost([In, MarshalAs(UnmanagedType.BStr)] string WebUrl, [In, Optional, MarshalAs(UnmanagedType.Struct)] object WebUsername, [In, Optional, MarshalAs(UnmanagedType.Struct)] object WebPassword);
        [DispId(0x2a)]
        bool HttpDownloadFile([In, MarshalAs(UnmanagedType.BStr)] string WebUrl, [In, MarshalAs(UnmanagedType.BStr)] string LocalFile);
        [DispId(0x2b)]
        bool FtpConnect([In, MarshalAs(UnmanagedType.BStr)] string WebUrl, [Optional, In, MarshalAs(UnmanagedType.Struct)] object WebUsername, [Optional, MarshalAs(UnmanagedType.Struct), In] object WebPassword);
        [DispId(0x2c)]
        bool FtpDownloadFile([MarshalAs(UnmanagedType.BStr), In] string RemoteFile, [MarshalAs(UnmanagedType.BStr), In] string LocalFile);
        /// <summary>
        /// OverWrite is an optional VARIANT, so the caller either boxes a value or leaves it out
        /// and lets an omitted VARIANT go through.
        /// </summary>
        [DispId(0x2d)]
        bool FtpUploadFile([MarshalAs(UnmanagedType.BStr), In] string LocalFile, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFile, [Optional, In, MarshalAs(UnmanagedType.Struct)] object OverWrite);
        [DispId(0x2e)]
        bool FtpDisConnect();
        [DispId(0x2f)]
        bool DeleteLocalFile([MarshalAs(UnmanagedType.BStr), In] string FilePath);
        /// <summary>
        /// The marshaler turns the returned BSTR into a managed string and frees the native BSTR,
        /// so the caller owns nothing that needs releasing.
        /// </summary>
        [DispId(0x30)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTempFilePath();
        /// <summary>
        /// The two ref parameters are in/out VARIANTs, and whatever the control writes into them is
        /// copied back into the caller's variables after the call. C# lets COM callers drop "ref"
        /// or leave these arguments out. An omitted argument is sent as Type.Missing and its output
        /// goes to a temporary.
        /// </summary>
        [DispId(0x31)]
        bool ExecOleCommand([In] int dwOleCmdID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object dwOptions, [MarshalAs(UnmanagedType.Struct), In, Out, Optional] ref object vInParam, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vInOutParam);
        /// <summary>
        /// Item is marshaled as the enum's int value, so FileCommandType.FilePrint is sent as 5.
        /// </summary>
        [DispId(50)]
        void SetEnableFileCommand([In] FileCommandType Item, [In] bool bNewValue);
        /// <summary>
        /// This reads back the flag for the same int code that SetEnableFileCommand writes.
        /// </summary>
        [DispId(0x33)]
        bool GetEnableFileCommand([In] FileCommandType Item);
        [DispId(0x34)]
        void BeginWait();
        [DispId(0x35)]
        void EndWait();
        [DispId(0x36)]
        bool ProgramIsInstalled([MarshalAs(UnmanagedType.BStr), In] string ProgIdOrTemplate);
        [DispId(0x37)]
        bool ProtectDocument([Optional, In, MarshalAs(UnmanagedType.Struct)] object Password);
        [DispId(0x38)]
        bool UnprotectDocument([In, MarshalAs(UnmanagedType.Struct), Optional] object Password);
        [DispId(0x39)]
        bool PlaySlideShow([In] bool SameWindow);
        /// <summary>
        /// ViewType is a plain int, not one of the view enums, so PpViewType, WdViewType and
        /// XlViewType values must be cast. The compiler cannot catch a value taken from the wrong
        /// enum. For example, (int)WdViewType.wdPrintView and (int)PpViewType.ppViewNotesPage both
        /// send 3.
        /// </summary>
        [DispId(0x3a)]
        bool ShowView([In] int ViewType);
        [DispId(0x3b)]
        bool ShowRevisions([In] bool ShowRevisions);
        [DispId(60)]
        bool PrintPreview();
        [DispId(0x3d)]
        bool PrintPreviewExit();
        /// <summary>
        /// -552 is the standard OLE dispatch id for an about box. It lies outside the 0x16 to 0x3d
        /// range the other members use.
        /// </summary>
        [DispId(-552)]
        void AboutBox();
    }

    /// <summary>
    /// The members take implicit values from 0: FileNew is 0 and FilePrintPreview is 8. Inserting
    /// or reordering a member shifts every later code sent to SetEnableFileCommand and
    /// GetEnableFileCommand.
    /// </summary>
    public enum FileCommandType
    {
        FileNew,
        FileOpen,
        FileClose,
        FileSave,
        FileSaveAs,
        FilePrint,
        FilePageSetup,
        FileProperties,
        FilePrintPreview
    }

    /// <summary>
    /// There are no managed bodies. Each extern member marked InternalCall with
    /// MethodCodeType.Runtime is provided by COM interop and forwards to the created COM object.
    /// ClassInterfaceType.None means no extra class interface is generated, so the object is
    /// reached only through the interfaces listed. The Guid equals the one on AlviRixOfficeViewer,
    /// and the CoClass construction relies on that match.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("053AFEBA-D968-435F-B557-19FF76372B1B"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ComSourceInterfaces(typeof(_DEDRAWOFFICEVIEWEREvents)), ComImport]
    public class AlviRixOfficeViewerClass : _DEDRAWOFFICEVIEWER, AlviRixOfficeViewer, _DEDRAWOFFICEVIEWEREvents_Event
    {
        /// <summary>
        /// Each member here repeats the DispId of its namesake in _DEDRAWOFFICEVIEWER. Keeping the
        /// pairs equal makes a call through the class and a call through the interface reach the
        /// same control member.
        /// </summary>
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x18)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetActiveDocument();
        /// <summary>
        /// The property accessors each carry their own InternalCall attribute, because the runtime
        /// supplies the getter and setter separately.
        /// </summary>
        [DispId(0x16)]
        public virtual extern bool Toolbars { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x17)]
        public virtual extern bool Titlebar { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x19)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetApplication();
        [DispId(0x1a), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CreateNew([MarshalAs(UnmanagedType.BStr), In] string ProgIdOrTemplate);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b), PreserveSig]
        public virtual extern void Activate();
        [DispId(0x1c), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool Open([In, MarshalAs(UnmanagedType.Struct)] object Document, [Optional, In, MarshalAs(UnmanagedType.Struct)] object ProgId);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x1d)]
        public virtual extern bool Save([MarshalAs(UnmanagedType.Struct), In, Optional] object SaveAsDocument, [MarshalAs(UnmanagedType.Struct), In, Optional] object WebUsername, [MarshalAs(UnmanagedType.Struct), In, Optional] object WebPassword);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
        public virtual extern bool SaveAs([In, MarshalAs(UnmanagedType.BStr)] string FilePath, [MarshalAs(UnmanagedType.Struct), Optional, In] object FileFormat);
        [DispId(0x1f), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CallOpenFileDialog([Optional, MarshalAs(UnmanagedType.Struct), In] object Filter);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20)]
        public virtual extern bool CallSaveFileDialog([MarshalAs(UnmanagedType.Struct), Optional, In] object Filter);
        /// <summary>
        /// The enum argument is sent as its int value, exactly as through the interface
        /// declaration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21), PreserveSig]
        public virtual extern bool ShowDialog([In] ShowDialogType DlgType);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x22)]
        public virtual extern bool PrintOut([MarshalAs(UnmanagedType.Struct), In, Optional] object PromptUser, [MarshalAs(UnmanagedType.Struct), In, Optional] object PrinterName, [MarshalAs(UnmanagedType.Struct), In, Optional] object Copies, [MarshalAs(UnmanagedType.Struct), In, Optional] object FromPage, [MarshalAs(UnmanagedType.Struct), In, Optional] object ToPage, [MarshalAs(UnmanagedType.Struct), In, Optional] object OutputFile);
        [DispId(0x23), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsDirty();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x24)]
        public virtual extern bool IsOpen();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25), PreserveSig]
        public virtual extern bool Close();
        [PreserveSig, DispId(0x26), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HttpInit();
        [PreserveSig, DispId(0x27), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HttpAddpostString([MarshalAs(UnmanagedType.BStr), In] string Name, [MarshalAs(UnmanagedType.BStr), In] string Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(40)]
        public virtual extern bool HttpAddPostFile([In, MarshalAs(UnmanagedType.BStr)] string LocalFilePath, [In, MarshalAs(UnmanagedType.BStr)] string NewFileName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x29), PreserveSig]
        public virtual extern bool HttpPost([In, MarshalAs(UnmanagedType.BStr)] string WebUrl, [Optional, In, MarshalAs(UnmanagedType.Struct)] object WebUsername, [Optional, In, MarshalAs(UnmanagedType.Struct)] object WebPassword);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x2a)]
        public virtual extern bool HttpDownloadFile([MarshalAs(UnmanagedType.BStr), In] string WebUrl, [MarshalAs(UnmanagedType.BStr), In] string LocalFile);
        [DispId(0x2b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool FtpConnect([MarshalAs(UnmanagedType.BStr), In] string WebUrl, [In, MarshalAs(UnmanagedType.Struct), Optional] object WebUsername, [MarshalAs(UnmanagedType.Struct), Optional, In] object WebPassword);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2c)]
        public virtual extern bool FtpDownloadFile([In, MarshalAs(UnmanagedType.BStr)] string RemoteFile, [MarshalAs(UnmanagedType.BStr), In] string LocalFile);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x2d)]
        public virtual extern bool FtpUploadFile([In, MarshalAs(UnmanagedType.BStr)] string LocalFile, [In, MarshalAs(UnmanagedType.BStr)] string RemoteFile, [MarshalAs(UnmanagedType.Struct), In, Optional] object OverWrite);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2e)]
        public virtual extern bool FtpDisConnect();
        [DispId(0x2f), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DeleteLocalFile([MarshalAs(UnmanagedType.BStr), In] string FilePath);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTempFilePath();
        /// <summary>
        /// The ref VARIANTs are copied back here just as in the interface declaration, so any
        /// change to their direction attributes must be made in both places.
        /// </summary>
        [DispId(0x31), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool ExecOleCommand([In] int dwOleCmdID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object dwOptions, [Optional, MarshalAs(UnmanagedType.Struct), In, Out] ref object vInParam, [MarshalAs(UnmanagedType.Struct), Optional, In, Out] ref object vInOutParam);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(50)]
        public virtual extern void SetEnableFileCommand([In] FileCommandType Item, [In] bool bNewValue);
        [DispId(0x33), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool GetEnableFileCommand([In] FileCommandType Item);
        [DispId(0x34), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern void BeginWait();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x35)]
        public virtual extern void EndWait();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x36)]
        public virtual extern bool ProgramIsInstalled([In, MarshalAs(UnmanagedType.BStr)] string ProgIdOrTemplate);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x37)]
        public virtual extern bool ProtectDocument([MarshalAs(UnmanagedType.Struct), In, Optional] object Password);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x38), PreserveSig]
        public virtual extern bool UnprotectDocument([MarshalAs(UnmanagedType.Struct), Optional, In] object Password);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x39)]
        public virtual extern bool PlaySlideShow([In] bool SameWindow);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x3a)]
        public virtual extern bool ShowView([In] int ViewType);
        [DispId(0x3b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool ShowRevisions([In] bool ShowRevisions);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(60), PreserveSig]
        public virtual extern bool PrintPreview();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3d)]
        public virtual extern bool PrintPreviewExit();
        /// <summary>
        /// AboutBox keeps the same reserved -552 id as the interface member.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// Subscribing with += makes the runtime advise a sink on the source interface named in
        /// ComSourceInterfaces. The control raises these events by calling that sink.
        /// </summary>
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_OnFileCommandEventHandler OnFileCommand;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_OnDocumentOpenedEventHandler OnDocumentOpened;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_OnDocumentClosedEventHandler OnDocumentClosed;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_OnActivationChangeEventHandler OnActivationChange;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentClosedEventHandler BeforeDocumentClosed;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentSavedEventHandler BeforeDocumentSaved;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_OnPrintPreviewExitEventHandler OnPrintPreviewExit;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_BeforeDocumentPrintEventHandler BeforeDocumentPrint;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeRightClickEventHandler OnWindowBeforeRightClick;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_OnWindowBeforeDoubleClickEventHandler OnWindowBeforeDoubleClick;
        public virtual extern event _DEDRAWOFFICEVIEWEREvents_NotifyCtrlReadyEventHandler NotifyCtrlReady;
    }

    /// <summary>
    /// The values are explicit and 9 is skipped, so the sequence jumps from 8 to 10. The hex
    /// entries 0x10 to 0x13 are 16 to 19 and continue on from 15. The numbers reach the control
    /// only through SaveAs's object parameter.
    /// </summary>
    public enum PpSaveAsFileType
    {
        ppSaveAsPresentation = 1,
        ppSaveAsPowerPoint7 = 2,
        ppSaveAsPowerPoint4 = 3,
        ppSaveAsPowerPoint3 = 4,
        ppSaveAsTemplate = 5,
        ppSaveAsRTF = 6,
        ppSaveAsShow = 7,
        ppSaveAsAddIn = 8,
        ppSaveAsPowerPoint4FarEast = 10,
        ppSaveAsDefault = 11,
        ppSaveAsHTML = 12,
        ppSaveAsHTMLv3 = 13,
        ppSaveAsHTMLDual = 14,
        ppSaveAsMetaFile = 15,
        ppSaveAsGIF = 0x10,
        ppSaveAsJPG = 0x11,
        ppSaveAsPNG = 0x12,
        ppSaveAsBMP = 0x13
    }

    /// <summary>
    /// The members are not in numeric order, but every value is explicit, so moving lines changes
    /// nothing. The values 1 through 12 each appear exactly once.
    /// </summary>
    public enum PpViewType
    {
        ppViewHandoutMaster = 4,
        ppViewMasterThumbnails = 12,
        ppViewNormal = 9,
        ppViewNotesMaster = 5,
        ppViewNotesPage = 3,
        ppViewOutline = 6,
        ppViewPrintPreview = 10,
        ppViewSlide = 1,
        ppViewSlideMaster = 2,
        ppViewSlideSorter = 7,
        ppViewThumbnails = 11,
        ppViewTitleMaster = 8
    }

    /// <summary>
    /// The values are implicit, from DialogNew as 0 to DialogProperties as 6, and the marshaler
    /// sends them as ints. Inserting or reordering a member shifts the codes.
    /// </summary>
    public enum ShowDialogType
    {
        DialogNew,
        DialogOpen,
        DialogSave,
        DialogSaveCopy,
        DialogPrint,
        DialogPageSetup,
        DialogProperties
    }

    /// <summary>
    /// Implicit numbering makes wdFormatUnicodeText 7, and wdFormatEncodedText is then set to 7
    /// explicitly, so both names share one value. wdFormatHTML follows at 8. Because of the shared
    /// value, Enum.ToString on 7 may return either name, and a switch cannot list both as separate
    /// cases.
    /// </summary>
    public enum WdSaveFormat
    {
        wdFormatDocument,
        wdFormatTemplate,
        wdFormatText,
        wdFormatTextLineBreaks,
        wdFormatDOSText,
        wdFormatDOSTextLineBreaks,
        wdFormatRTF,
        wdFormatUnicodeText,
        wdFormatEncodedText = 7,
        wdFormatHTML
    }

    /// <summary>
    /// The values are explicit and listed out of order, and 1 through 7 each appear exactly once.
    /// They must be cast to int for ShowView.
    /// </summary>
    public enum WdViewType
    {
        wdMasterView = 5,
        wdNormalView = 1,
        wdOutlineView = 2,
        wdPrintPreview = 4,
        wdPrintView = 3,
        wdReadingView = 7,
        wdWebView = 6
    }

    /// <summary>
    /// Hex and decimal are mixed, and two values are negative (-4143 and -4158). xlExcel5 and
    /// xlExcel7 are both 0x27 (39), so either name sends the same number through SaveAs.
    /// Enum.ToString on 39 may give either name.
    /// </summary>
    public enum XlFileFormat
    {
        xlAddIn = 0x12,
        xlCSV = 6,
        xlCSVMac = 0x16,
        xlCSVMSDOS = 0x18,
        xlCSVWindows = 0x17,
        xlDBF2 = 7,
        xlDBF3 = 8,
        xlDBF4 = 11,
        xlDIF = 9,
        xlExcel2 = 0x10,
        xlExcel2FarEast = 0x1b,
        xlExcel3 = 0x1d,
        xlExcel4 = 0x21,
        xlExcel5 = 0x27,
        xlExcel7 = 0x27,
        xlExcel9795 = 0x2b,
        xlExcel4Workbook = 0x23,
        xlIntlAddIn = 0x1a,
        xlIntlMacro = 0x19,
        xlWorkbookNormal = -4143,
        xlSYLK = 2,
        xlTemplate = 0x11,
        xlCurrentPlatformText = -4158,
        xlTextMac = 0x13,
        xlTextMSDOS = 0x15,
        xlTextPrinter = 0x24,
        xlTextWindows = 20,
        xlWJ2WD1 = 14,
        xlWK1 = 5,
        xlWK1ALL = 0x1f,
        xlWK1FMT = 30,
        xlWK3 = 15,
        xlWK4 = 0x26,
        xlWK3FM3 = 0x20,
        xlWKS = 4,
        xlWorks2FarEast = 0x1c,
        xlWQ1 = 0x22,
        xlWJ3 = 40,
        xlWJ3FJ3 = 0x29,
        xlUnicodeText = 0x2a,
        xlHtml = 0x2c
    }

    /// <summary>
    /// Only 1 and 2 are defined. Like the other view enums, these must be cast to int for ShowView.
    /// </summary>
    public enum XlViewType
    {
        xlNormalView = 1,
        xlPageBreakPreview = 2
    }
}
