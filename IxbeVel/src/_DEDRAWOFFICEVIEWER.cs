/*
 * Declares a late-bound COM contract for a document viewer control, where each member is a
 * dispatch call identified by its DispId, so the runtime routes calls through IDispatch::Invoke
 * rather than through vtable slots. Documents and the host application come back as untyped
 * IDispatch objects for further late-bound use. Optional parameters are VARIANTs typed as object,
 * and most members return a bool. The control's events are declared separately in the events
 * interface.
 */
namespace IxbeVel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With FDispatchable and InterfaceIsIDispatch, member order carries no meaning; only each
    /// DispId and its parameter list must match the control. The DispIds run without gaps from 24
    /// to 61, written partly in hex and partly in decimal (30, 40, 50, 60), plus -552 for AboutBox.
    /// FHidden only hides the interface from type browsers.
    /// </summary>
    [ComImport, Guid("C3C81C45-3BC4-4525-8ED3-16394FC8BC48"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DEDRAWOFFICEVIEWER
    {
        /// <summary>
        /// The result is an IDispatch, so callers reach the document's members through dynamic or
        /// reflection, because no typed wrapper is declared for it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x18)]
        object GetActiveDocument();
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object GetApplication();
        /// <summary>
        /// ProgIdOrTemplate crosses as a BSTR, and a null string arrives as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1a)]
        bool CreateNew([In][MarshalAs(UnmanagedType.BStr)] string ProgIdOrTemplate);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b)]
        void Activate();
        /// <summary>
        /// Document and ProgId are VARIANTs, so any value the interop marshaler can turn into a
        /// VARIANT compiles, and the control decides which kinds it accepts. To leave ProgId out
        /// explicitly, pass Type.Missing, which arrives as a missing optional argument; null would
        /// arrive as an empty VARIANT instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1c)]
        bool Open([In][MarshalAs(UnmanagedType.Struct)] object Document, [MarshalAs(UnmanagedType.Struct), In, Optional] object ProgId);
        /// <summary>
        /// All three arguments are optional VARIANTs, and the credentials travel only with this
        /// call, in the same form that HttpPost and FtpConnect take them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1d)]
        bool Save([MarshalAs(UnmanagedType.Struct), Optional, In] object SaveAsDocument, [Optional, In, MarshalAs(UnmanagedType.Struct)] object WebUsername, [Optional, MarshalAs(UnmanagedType.Struct), In] object WebPassword);
        /// <summary>
        /// FilePath is a required BSTR, while FileFormat stays an optional VARIANT whose accepted
        /// values are up to the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
        bool SaveAs([MarshalAs(UnmanagedType.BStr), In] string FilePath, [MarshalAs(UnmanagedType.Struct), In, Optional] object FileFormat);
        /// <summary>
        /// Filter is optional here and in CallSaveFileDialog, and the bool result is converted by
        /// the marshaler from the control's VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)]
        bool CallOpenFileDialog([Optional, In, MarshalAs(UnmanagedType.Struct)] object Filter);
        [DispId(0x20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CallSaveFileDialog([Optional, MarshalAs(UnmanagedType.Struct), In] object Filter);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21)]
        bool ShowDialog([In] ShowDialogType DlgType);
        /// <summary>
        /// Each of the six arguments is optional and independent, so a caller can pass, for
        /// example, only FromPage and ToPage as named arguments and leave the other four missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x22)]
        bool PrintOut([MarshalAs(UnmanagedType.Struct), Optional, In] object PromptUser, [MarshalAs(UnmanagedType.Struct), Optional, In] object PrinterName, [MarshalAs(UnmanagedType.Struct), In, Optional] object Copies, [MarshalAs(UnmanagedType.Struct), Optional, In] object FromPage, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ToPage, [MarshalAs(UnmanagedType.Struct), In, Optional] object OutputFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x23)]
        bool IsDirty();
        [DispId(0x24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsOpen();
        [DispId(0x25), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Close();
        [DispId(0x26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HttpInit();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x27)]
        bool HttpAddpostString([MarshalAs(UnmanagedType.BStr), In] string Name, [MarshalAs(UnmanagedType.BStr), In] string Value);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(40)]
        bool HttpAddPostFile([MarshalAs(UnmanagedType.BStr), In] string LocalFilePath, [MarshalAs(UnmanagedType.BStr), In] string NewFileName);
        [DispId(0x29), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HttpPost([MarshalAs(UnmanagedType.BStr), In] string WebUrl, [In, Optional, MarshalAs(UnmanagedType.Struct)] object WebUsername, [Optional, MarshalAs(UnmanagedType.Struct), In] object WebPassword);
        [DispId(0x2a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HttpDownloadFile([MarshalAs(UnmanagedType.BStr), In] string WebUrl, [MarshalAs(UnmanagedType.BStr), In] string LocalFile);
        /// <summary>
        /// FtpDownloadFile, FtpUploadFile and FtpDisConnect take no server address or credentials,
        /// so this call is the only FTP member that passes them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2b)]
        bool FtpConnect([MarshalAs(UnmanagedType.BStr), In] string WebUrl, [Optional, MarshalAs(UnmanagedType.Struct), In] object WebUsername, [MarshalAs(UnmanagedType.Struct), In, Optional] object WebPassword);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2c)]
        bool FtpDownloadFile([MarshalAs(UnmanagedType.BStr), In] string RemoteFile, [MarshalAs(UnmanagedType.BStr), In] string LocalFile);
        [DispId(0x2d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool FtpUploadFile([MarshalAs(UnmanagedType.BStr), In] string LocalFile, [MarshalAs(UnmanagedType.BStr), In] string RemoteFile, [In, MarshalAs(UnmanagedType.Struct), Optional] object OverWrite);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2e)]
        bool FtpDisConnect();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2f)]
        bool DeleteLocalFile([In, MarshalAs(UnmanagedType.BStr)] string FilePath);
        /// <summary>
        /// The path comes back as a BSTR, which the marshaler copies into a managed string and then
        /// frees.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30)]
        string GetTempFilePath();
        /// <summary>
        /// vInParam and vInOutParam are by-reference VARIANTs, so the control can overwrite either
        /// one and callers should read them after the call. dwOleCmdID is a plain int, while
        /// dwOptions is an optional VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x31)]
        bool ExecOleCommand([In] int dwOleCmdID, [Optional, In, MarshalAs(UnmanagedType.Struct)] object dwOptions, [In, Optional, Out, MarshalAs(UnmanagedType.Struct)] ref object vInParam, [In, Optional, Out, MarshalAs(UnmanagedType.Struct)] ref object vInOutParam);
        /// <summary>
        /// Item has the same FileCommandType as GetEnableFileCommand and the OnFileCommand event,
        /// so a single enum value names the same item in all three.
        /// </summary>
        [DispId(50), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetEnableFileCommand([In] FileCommandType Item, [In] bool bNewValue);
        [DispId(0x33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool GetEnableFileCommand([In] FileCommandType Item);
        [DispId(0x34), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeginWait();
        [DispId(0x35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EndWait();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x36)]
        bool ProgramIsInstalled([MarshalAs(UnmanagedType.BStr), In] string ProgIdOrTemplate);
        /// <summary>
        /// Password is an optional VARIANT both here and in UnprotectDocument.
        /// </summary>
        [DispId(0x37), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ProtectDocument([MarshalAs(UnmanagedType.Struct), Optional, In] object Password);
        [DispId(0x38), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool UnprotectDocument([In, Optional, MarshalAs(UnmanagedType.Struct)] object Password);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x39)]
        bool PlaySlideShow([In] bool SameWindow);
        /// <summary>
        /// ViewType is a plain int with no enum attached, so its valid values are whatever the
        /// control accepts.
        /// </summary>
        [DispId(0x3a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ShowView([In] int ViewType);
        [DispId(0x3b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ShowRevisions([In] bool ShowRevisions);
        [DispId(60), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PrintPreview();
        [DispId(0x3d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool PrintPreviewExit();
        /// <summary>
        /// -552 is the standard DISPID_ABOUTBOX value that COM controls use for their About dialog,
        /// so this member is bound by that fixed id rather than by the sequence above.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
    }
}
