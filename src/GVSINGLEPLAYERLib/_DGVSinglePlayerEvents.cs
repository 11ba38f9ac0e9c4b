/*
 * Declares the event contract of an embedded single-player video control, along with a matching
 * .NET delegate for each event. The COM control raises events by calling the dispatch interface
 * `_DGVSinglePlayerEvents` on a sink object the host supplies. Each call is matched by its DispId
 * and its arguments are marshaled into managed types. Each delegate copies one interface method's
 * parameters and marshaling attributes, so host code can write typed handlers for the same
 * notifications. The interface and the delegates are kept in step only by hand.
 */
namespace GVSINGLEPLAYERLib {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// `ComImport` with `InterfaceIsIDispatch` means the control reaches a sink only through
    /// `IDispatch::Invoke`. Calls are routed by DispId, not by method name or slot order. The Guid
    /// must equal the source interface the control advertises, or the sink will not be accepted.
    /// </summary>
    [ComImport]
    [Guid("FE34BF30-E646-4B30-8F23-33DF5F7E75C5")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DGVSinglePlayerEvents {
        /// <summary>
        /// `PreserveSig` stops the runtime from turning a returned HRESULT into an exception.
        /// `InternalCall` lets the interop layer supply the body, which is why none is written
        /// here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void LoginOK();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        void LoginFail(int nStatus);

        /// <summary>
        /// The three times arrive as BSTRs and become managed strings. Their text format is not
        /// fixed here, so handlers must parse whatever the control sends.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        void Search(bool bOK, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime, [MarshalAs(UnmanagedType.BStr)] string lpNowTime);

        /// <summary>
        /// Takes no arguments, so a handler learns only that the connection ended, not why.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        void Disconnect();

        /// <summary>
        /// The pixel data is typed as a BSTR, so it reaches .NET as a string of UTF-16 characters
        /// rather than a byte array. A handler has to reinterpret it using `nWidth`, `nHeight` and
        /// `nBitCount`.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        void Bitmap(int nWidth, int nHeight, int nBitCount, [MarshalAs(UnmanagedType.BStr)] string lpData);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        void VideoInfo(int iWidth, int iHeight, int iReserve1, int iReserve2);

        /// <summary>
        /// `nFiles` and `lpFileName` come with a single success flag, so one call may stand for a
        /// whole batch.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        void Download(bool bSuccess, int nFiles, [MarshalAs(UnmanagedType.BStr)] string lpFileName);

        /// <summary>
        /// Address, port, ID and password all come back as managed strings, and the password stays
        /// in managed memory until it is collected.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        void KeyInLoginOK([MarshalAs(UnmanagedType.BStr)] string strAddress, int iPort, [MarshalAs(UnmanagedType.BStr)] string strID, [MarshalAs(UnmanagedType.BStr)] string strPassword);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        void KeyInLoginCancel();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        void NowTime([MarshalAs(UnmanagedType.BStr)] string lpNowTime);

        /// <summary>
        /// `iTotalFiles` and `iTotalSize` are 32-bit ints, so any total above `int.MaxValue` cannot
        /// be carried in this call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        void DownloadStart(int iTotalFiles, int iTotalSize);

        /// <summary>
        /// `iDownloadSize` and `iTotalSize` are passed together with `iFileNumber`, which lets a
        /// handler work out per-file progress against the total.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        void DownloadSingleStart(int iFileNumber, int iDownloadSize, int iTotalSize, [MarshalAs(UnmanagedType.BStr)] string lpFileName);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        void DownloadSingleEnd(bool bSuccess);

        /// <summary>
        /// The image arrives as a COM interface reference wrapped in a runtime callable wrapper,
        /// not as managed pixels. Date and time come as separate strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        void Picture([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture lpPicture, [MarshalAs(UnmanagedType.BStr)] string lpDate, [MarshalAs(UnmanagedType.BStr)] string lpTime);

        /// <summary>
        /// The event list arrives as one BSTR, and its length is given separately in
        /// `lpEventLength` instead of being derived from the string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        void SearchList(int iStatus, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime, [MarshalAs(UnmanagedType.BStr)] string lpNowTime, [MarshalAs(UnmanagedType.BStr)] string lpEventList, int lpEventLength);

        /// <summary>
        /// `iPercent` is a plain int, and this signature places no bound on its range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(16)]
        void Merging(int iPercent);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(17)]
        void Merged();

        /// <summary>
        /// Event, start and end times all arrive as strings, in the same way as in `Search`.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(18)]
        void EventTime([MarshalAs(UnmanagedType.BStr)] string m_pEventTime, [MarshalAs(UnmanagedType.BStr)] string m_pStartTime, [MarshalAs(UnmanagedType.BStr)] string m_pEndTime);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(19)]
        void ResizingWnd(int iWidth, int iHeight);

        /// <summary>
        /// Unlike `LoginOK` and `LoginFail`, this event carries the address, port, a connection ID
        /// and a status all in one call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(20)]
        void Login([MarshalAs(UnmanagedType.BStr)] string lpAddress, int iPort, int iConnectID, int iStatus);
    }

    /// <summary>
    /// `ComVisible(false)` keeps every delegate out of COM type export. Each delegate repeats the
    /// parameter list and `MarshalAs` attributes of the interface method with the same suffix.
    /// Editing one side without the other breaks that match.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_LoginOKEventHandler();

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_LoginFailEventHandler(int nStatus);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_SearchEventHandler(bool bOK, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime, [MarshalAs(UnmanagedType.BStr)] string lpNowTime);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_DisconnectEventHandler();

    /// <summary>
    /// This delegate keeps the pixel data as a BSTR string, just like the interface method, so
    /// handlers receive the same string.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_BitmapEventHandler(int nWidth, int nHeight, int nBitCount, [MarshalAs(UnmanagedType.BStr)] string lpData);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_VideoInfoEventHandler(int iWidth, int iHeight, int iReserve1, int iReserve2);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_DownloadEventHandler(bool bSuccess, int nFiles, [MarshalAs(UnmanagedType.BStr)] string lpFileName);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_KeyInLoginOKEventHandler([MarshalAs(UnmanagedType.BStr)] string strAddress, int iPort, [MarshalAs(UnmanagedType.BStr)] string strID, [MarshalAs(UnmanagedType.BStr)] string strPassword);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_KeyInLoginCancelEventHandler();

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_NowTimeEventHandler([MarshalAs(UnmanagedType.BStr)] string lpNowTime);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_DownloadStartEventHandler(int iTotalFiles, int iTotalSize);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_DownloadSingleStartEventHandler(int iFileNumber, int iDownloadSize, int iTotalSize, [MarshalAs(UnmanagedType.BStr)] string lpFileName);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_DownloadSingleEndEventHandler(bool bSuccess);

    /// <summary>
    /// `MarshalAs(UnmanagedType.Interface)` is repeated here so handlers receive the same COM
    /// picture reference that the sink got.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_PictureEventHandler([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture lpPicture, [MarshalAs(UnmanagedType.BStr)] string lpDate, [MarshalAs(UnmanagedType.BStr)] string lpTime);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_SearchListEventHandler(int iStatus, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime, [MarshalAs(UnmanagedType.BStr)] string lpNowTime, [MarshalAs(UnmanagedType.BStr)] string lpEventList, int lpEventLength);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_MergingEventHandler(int iPercent);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_MergedEventHandler();

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_EventTimeEventHandler([MarshalAs(UnmanagedType.BStr)] string m_pEventTime, [MarshalAs(UnmanagedType.BStr)] string m_pStartTime, [MarshalAs(UnmanagedType.BStr)] string m_pEndTime);

    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_ResizingWndEventHandler(int iWidth, int iHeight);

    /// <summary>
    /// The last delegate pairs with DispId 20, which completes a one-to-one set with the twenty
    /// interface methods.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGVSinglePlayerEvents_LoginEventHandler([MarshalAs(UnmanagedType.BStr)] string lpAddress, int iPort, int iConnectID, int iStatus);

    /// <summary>
    /// One .NET event per method of `_DGVSinglePlayerEvents`, typed by the delegates above. Search,
    /// Download and Login take the suffix Event, as in the Ax wrapper, since GVSinglePlayerClass has
    /// methods of those names. ComEventInterface names the provider that advises a sink helper for
    /// each handler added.
    /// </summary>
    [ComEventInterface(typeof(_DGVSinglePlayerEvents), typeof(_DGVSinglePlayerEvents_EventProvider))]
    [ComVisible(false)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _DGVSinglePlayerEvents_Event {
        event _DGVSinglePlayerEvents_LoginOKEventHandler LoginOK;
        event _DGVSinglePlayerEvents_LoginFailEventHandler LoginFail;
        event _DGVSinglePlayerEvents_SearchEventHandler SearchEvent;
        event _DGVSinglePlayerEvents_DisconnectEventHandler Disconnect;
        event _DGVSinglePlayerEvents_BitmapEventHandler Bitmap;
        event _DGVSinglePlayerEvents_VideoInfoEventHandler VideoInfo;
        event _DGVSinglePlayerEvents_DownloadEventHandler DownloadEvent;
        event _DGVSinglePlayerEvents_KeyInLoginOKEventHandler KeyInLoginOK;
        event _DGVSinglePlayerEvents_KeyInLoginCancelEventHandler KeyInLoginCancel;
        event _DGVSinglePlayerEvents_NowTimeEventHandler NowTime;
        event _DGVSinglePlayerEvents_DownloadStartEventHandler DownloadStart;
        event _DGVSinglePlayerEvents_DownloadSingleStartEventHandler DownloadSingleStart;
        event _DGVSinglePlayerEvents_DownloadSingleEndEventHandler DownloadSingleEnd;
        event _DGVSinglePlayerEvents_PictureEventHandler Picture;
        event _DGVSinglePlayerEvents_SearchListEventHandler SearchList;
        event _DGVSinglePlayerEvents_MergingEventHandler Merging;
        event _DGVSinglePlayerEvents_MergedEventHandler Merged;
        event _DGVSinglePlayerEvents_EventTimeEventHandler EventTime;
        event _DGVSinglePlayerEvents_ResizingWndEventHandler ResizingWnd;
        event _DGVSinglePlayerEvents_LoginEventHandler LoginEvent;
    }
}
