/*
 * Exposes a native COM playback control to managed code as one creatable class. Each method is an
 * extern stub: a call marshals its arguments, invokes the control member with the matching
 * dispatch id, and returns that member's result. Strings cross as BSTRs and booleans as COM
 * booleans. Every method except SetWndSize returns a bool from the control, so a failed call shows
 * up as a false value to check, not as a managed exception. The class holds no fields, so any
 * connection, search result, playback position or setting lives inside the wrapped control
 * instance and is shared by every call made on the same object.
 */
namespace GVSINGLEPLAYERLib {
    
    
    /// <summary>
    /// ComImport means the class has no managed implementation: constructing it creates the COM
    /// object registered under the Guid below, and every extern member is routed to that object.
    /// The TypeLibType flags FCanCreate and FControl mark a creatable control. The
    /// ComSourceInterfaces string is a list terminated by a
    /// double null, naming one event interface whose events reach managed handlers through
    /// _DGVSinglePlayerEvents_Event. ClassInterfaceType.None means callers reach the members
    /// through the implemented interfaces, not an automatic class interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.GuidAttribute("B3DA8307-568E-40FA-9415-6144C370D86B")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("GVSINGLEPLAYERLib._DGVSinglePlayerEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class GVSinglePlayerClass : _DGVSinglePlayer, GVSinglePlayer, _DGVSinglePlayerEvents_Event {
        
        /// <summary>
        /// The recorder's address, user and password that Login takes, kept in the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern string IPAddress { [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern string UserID { [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern string Password { [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// With PreserveSig, the declared bool is taken as the control's own return value instead
        /// of being unwrapped from an HRESULT. InternalCall leaves the body to the runtime's COM
        /// dispatch. The methods' DispId values run from 38 to 106 and must match the
        /// control's type library; renumbering one would send calls to a different member. This
        /// overload takes no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        public virtual extern bool Login();
        
        /// <summary>
        /// Address, user and password travel as separate arguments. Each managed string is
        /// marshaled into a BSTR for the duration of the call, and the int port is passed by value.
        /// A false return is the only failure signal, so check it before issuing searches on this
        /// connection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        public virtual extern bool Login2([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpIPAddress, int iPort, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpUserID, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpPassword);
        
        /// <summary>
        /// Takes no connection id and acts on the control as a whole, unlike LogoutOne, which names
        /// a single lConnectID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual extern bool Logout();
        
        /// <summary>
        /// Play, Stop and Pause take no arguments, so they act on whatever the control currently
        /// holds. Each reports acceptance only through its bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        public virtual extern bool Play();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        public virtual extern bool Stop();

        /// <summary>
        /// Pause has the same no-argument, bool-returning shape as Play and Stop.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        public virtual extern bool Pause();
        
        /// <summary>
        /// Members named Show… take no input and return only the control's bool; the control keeps
        /// any choice made through them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        public virtual extern bool ShowLoginMenu();
        
        /// <summary>
        /// The int mode passes through unchecked. The control decides which values it accepts, so
        /// an unknown value can surface only as a false return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        public virtual extern bool SetPlayMode(int nPlayMode);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        public virtual extern bool ShowPlayModeMenu();
        
        /// <summary>
        /// The language id is an unchecked int, handled the same way as the mode passed to
        /// SetPlayMode.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        public virtual extern bool SetLanguage(int nLanguageID);
        
        /// <summary>
        /// A bool marshals as a COM boolean, with true sent as -1 and false as 0. There is no
        /// absolute speed argument; ResetSpeed is the only other speed member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        public virtual extern bool SetSpeed(bool bSpeedUp);

        /// <summary>
        /// bEnableAudio is a single COM boolean; ShowAudioMenu is the argument-free counterpart.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        public virtual extern bool SetAudio(bool bEnableAudio);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        public virtual extern bool ShowAudioMenu();
        
        /// <summary>
        /// Paths are handed over as BSTRs with no managed-side check. A missing directory or a null
        /// string, which goes across as a null BSTR, shows up only in the control's result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        public virtual extern bool SetCachePath([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpCachePath);
        
        /// <summary>
        /// Takes a file path in the same form as SetCachePath, with no check on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        public virtual extern bool SetBlueScreenFile([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpBlueScreenFile);
        
        /// <summary>
        /// Same single-path shape as SetBlueScreenFile, under dispatch id 53.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        public virtual extern bool SetDisconnectFile([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDisconnectFile);
        
        /// <summary>
        /// Home, End, Prev and Next take no arguments and differ only in dispatch id, 54 to 57.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        public virtual extern bool Home();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        public virtual extern bool End();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        public virtual extern bool Prev();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        public virtual extern bool Next();
        
        /// <summary>
        /// Takes no search arguments, unlike Search and its variants, which pass every criterion in
        /// explicitly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        public virtual extern bool ShowSearchDlg();
        
        /// <summary>
        /// Searches at a single instant. nHostType, nDBType and nCamera go through as plain ints
        /// and lpDateTime as a BSTR. The time string is never parsed on the managed side, so its
        /// format is whatever the control expects.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        public virtual extern bool Search(int nHostType, int nDBType, int nCamera, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDateTime);
        
        /// <summary>
        /// Same leading ints as Search, but it replaces the single instant with an lpStartTime and
        /// lpEndTime pair. The two strings are passed in that order, so swapping them changes the
        /// range the control receives.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        public virtual extern bool Search2(int nHostType, int nDBType, int nCamera, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime);
        
        /// <summary>
        /// The four minute-step members differ only in dispatch id, 61 to 64. Exchanging their ids
        /// would silently swap the step size or direction the caller gets.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        public virtual extern bool Next1Min();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        public virtual extern bool Next5Min();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        public virtual extern bool Prev1Min();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        public virtual extern bool Prev5Min();
        
        /// <summary>
        /// Takes the same arguments in the same order as Search; only the dispatch id differs, so
        /// any difference in behaviour lies in the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        public virtual extern bool SearchAndPlay(int nHostType, int nDBType, int nCamera, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDateTime);
        
        /// <summary>
        /// Matches Search2's argument list exactly and differs only by dispatch id 66.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        public virtual extern bool SearchAndPlay2(int nHostType, int nDBType, int nCamera, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime);
        
        /// <summary>
        /// bShowDlg and lpDefaultFileName are both always marshaled. The file name string is sent
        /// even when the flag is false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        public virtual extern bool GetBitmap(bool bShowDlg, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDefaultFileName);
        
        /// <summary>
        /// Takes no arguments; any window state it changes is held by the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        public virtual extern bool FullScreen();
        
        /// <summary>
        /// Takes bAllFiles then lpDirectory. Download2 adds a leading bPopupDlg flag, so each
        /// argument sits one position later there.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        public virtual extern bool Download(bool bAllFiles, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDirectory);
        
        /// <summary>
        /// Drops the nHostType argument that Search takes and starts with nDBType, so a call copied
        /// from Search needs its first int removed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        public virtual extern bool SearchDVR(int nDBType, int nCamera, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDateTime);
        
        /// <summary>
        /// Range form of SearchDVR, with start and end strings in the same order as Search2.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        public virtual extern bool SearchDVR2(int nDBType, int nCamera, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime);
        
        /// <summary>
        /// Same argument shape as SearchDVR, dispatched under id 72.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        public virtual extern bool SearchVideoSvr(int nDBType, int nCamera, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDateTime);
        
        /// <summary>
        /// Range form of SearchVideoSvr, mirroring SearchDVR2.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        public virtual extern bool SearchVideoSvr2(int nDBType, int nCamera, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime);
        
        /// <summary>
        /// The argument order differs from Search: nDBType comes first and nHostType third,
        /// followed by an lpHostName string before the time. A call copied from Search with its
        /// positions unchanged would put the type values in the wrong slots.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(74)]
        public virtual extern bool SearchStorageSys(int nDBType, int nCamera, int nHostType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpHostName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDateTime);
        
        /// <summary>
        /// Same leading four arguments as SearchStorageSys, with the single time replaced by a
        /// start and end pair.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(75)]
        public virtual extern bool SearchStorageSys2(int nDBType, int nCamera, int nHostType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpHostName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime);
        
        /// <summary>
        /// Unlike every other member, this returns void, so the caller gets no success flag. The
        /// six arguments go by value in the order shown, with each bool directly before the pair of
        /// ints it precedes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(76)]
        public virtual extern void SetWndSize(bool bChangePos, int iPosX, int iPosY, bool bChangeSize, int iWidth, int iHeight);
        
        /// <summary>
        /// Replaces Login2's separate user and password with one lpIDandPWD string. The managed
        /// side does no splitting or joining, so the string must already be in the form the control
        /// reads.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(77)]
        public virtual extern bool Login3([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpAddress, int iPort, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpIDandPWD);
        
        /// <summary>
        /// Same four-argument shape as Login2, sent under a different dispatch id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(78)]
        public virtual extern bool Login2BackupSvr([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpAddress, int iPort, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpUserID, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpPassword);
        
        /// <summary>
        /// Combines the identity into one string, as Login3 does, but under the backup dispatch id
        /// 79.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(79)]
        public virtual extern bool Login2BackupSvr2([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpAddress, int iPort, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpIDandPWD);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(80)]
        public virtual extern bool ShowLoginDlg();
        
        /// <summary>
        /// The target time is an unparsed BSTR, like the search times, and any format error
        /// surfaces only as false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(81)]
        public virtual extern bool SeekTo([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpTime);
        
        /// <summary>
        /// Takes only a file name. GetBitmap, by contrast, also takes a flag that precedes its name
        /// argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(82)]
        public virtual extern bool SnapShot([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpFileName);
        
        /// <summary>
        /// A directory string followed by a start and end time, all marshaled as BSTRs in that
        /// order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(83)]
        public virtual extern bool SearchDirectory([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDirectory, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime);
        
        /// <summary>
        /// bPopupDlg comes first, then the same bAllFiles and lpDirectory as Download.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(84)]
        public virtual extern bool Download2(bool bPopupDlg, bool bAllFiles, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDirectory);
        
        /// <summary>
        /// A single COM boolean switch; the setting persists only inside this control instance.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(85)]
        public virtual extern bool Set2GetEveryFrame(bool bEnable);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        public virtual extern bool ResetSpeed();
        
        /// <summary>
        /// Rewind, like ResetSpeed, takes no arguments and returns only the control's bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        public virtual extern bool Rewind();

        /// <summary>
        /// lType, lpDecrypt and bAutoPlay go through unchanged, and the string is marshaled into a
        /// BSTR only for the duration of the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(88)]
        public virtual extern bool DecryptLandS(int lType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDecrypt, bool bAutoPlay);
        
        /// <summary>
        /// Although it takes a bool, it returns only a bool success flag; no list crosses back into
        /// managed code through this signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(89)]
        public virtual extern bool GetSerachList(bool bEnable);
        
        /// <summary>
        /// The key string is marshaled for the call, and no field keeps it on the managed side
        /// afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(90)]
        public virtual extern bool EnableBlowFishKey(bool bEnable, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpBlowFishKey);
        
        /// <summary>
        /// lpExportFileName and bAllFiles are followed by iReserve1 and iReserve2, which are plain
        /// ints passed straight through.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(91)]
        public virtual extern bool Merge([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpExportFileName, bool bAllFiles, int iReserve1, int iReserve2);
        
        /// <summary>
        /// Starts with bDST where the older searches start with nDBType, then takes iCamera,
        /// iHostType, lpHostName and one time string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(92)]
        public virtual extern bool SearchRecordingSvr(bool bDST, int iCamera, int iHostType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpHostName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDateTime);
        
        /// <summary>
        /// Range form of SearchRecordingSvr, with start and end strings after lpHostName.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(93)]
        public virtual extern bool SearchRecordingSvr2(bool bDST, int iCamera, int iHostType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpHostName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime);
        
        /// <summary>
        /// Both ints, iRemove then iAdd, are passed by value without a managed-side check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(94)]
        public virtual extern bool SetModify(int iRemove, int iAdd);
        
        /// <summary>
        /// m_pEventTime is an input BSTR, not a ref or out parameter, so any text the control
        /// writes cannot reach the caller through it; only the bool comes back. The three m_Reserve
        /// ints are passed as given.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(95)]
        public virtual extern bool GetEventTime([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string m_pEventTime, int m_Reserve1, int m_Reserve2, int m_Reserve3);
        
        /// <summary>
        /// Each call hands one entry's lConnectID, lSvrType, lCam1Base, lHostType and lpHostName to
        /// the control, with bClearArray as the leading flag. SearchArray names no entries of its
        /// own, so it can act only on entries the control already holds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(96)]
        public virtual extern bool Add2SearchArray(bool bClearArray, int lConnectID, int lSvrType, int lCam1Base, int lHostType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpHostName);
        
        /// <summary>
        /// Takes only bDST, a start and end time, and bPlay. The set of targets must already be
        /// inside the control, not passed here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(97)]
        public virtual extern bool SearchArray(bool bDST, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime, bool bPlay);
        
        /// <summary>
        /// Identifies one connection by lConnectID. The bRemoved flag is marshaled as a COM
        /// boolean.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(98)]
        public virtual extern bool LogoutOne(int lConnectID, bool bRemoved);
        
        /// <summary>
        /// Same argument shape as SearchRecordingSvr, dispatched under id 99.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(99)]
        public virtual extern bool SearchBackupCenter(bool bDST, int iCamera, int iHostType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpHostName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpDateTime);
        
        /// <summary>
        /// Range form of SearchBackupCenter, mirroring SearchRecordingSvr2.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        public virtual extern bool SearchBackupCenter2(bool bDST, int iCamera, int iHostType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpHostName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime);
        
        /// <summary>
        /// Init and UnInit each take a single int iReserve and return the control's bool. The
        /// wrapper enforces no pairing between them, so any required order is left to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        public virtual extern bool Init(int iReserve);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        public virtual extern bool UnInit(int iReserve);
        
        /// <summary>
        /// A single int property id is passed by value; the refreshed state stays in the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        public virtual extern bool RefreshProperty(int m_lProperty);
        
        /// <summary>
        /// Carries both an int lPropertyValue and a string lpPropertyValue for one lPropertyID.
        /// Both value slots are marshaled on every call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        public virtual extern bool SetPropertyEx(int lPropertyID, int lPropertyValue, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpPropertyValue);
        
        /// <summary>
        /// A generic entry point that takes a command id plus five ints and five strings, all
        /// marshaled on every call. Any meaning given to particular ids lives in the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        public virtual extern bool Command(int lCommandID, int lCmdProperty1, int lCmdProperty2, int lCmdProperty3, int lCmdProperty4, int lCmdProperty5, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpCmdProperty1, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpCmdProperty2, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpCmdProperty3, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpCmdProperty4, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpCmdProperty5);
        
        /// <summary>
        /// lGeneralCodec comes first, then the start and end time strings, with the output
        /// lpFileName last.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        public virtual extern bool Merge2(int lGeneralCodec, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpStartTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpEndTime, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpFileName);
        
        /// <summary>
        /// The events of _DGVSinglePlayerEvents_Event. Like the methods, they have no managed body:
        /// the runtime hands each add and remove to the event provider that interface names.
        /// </summary>
        public virtual extern event _DGVSinglePlayerEvents_LoginOKEventHandler LoginOK;
        
        public virtual extern event _DGVSinglePlayerEvents_LoginFailEventHandler LoginFail;
        
        public virtual extern event _DGVSinglePlayerEvents_SearchEventHandler SearchEvent;
        
        public virtual extern event _DGVSinglePlayerEvents_DisconnectEventHandler Disconnect;
        
        public virtual extern event _DGVSinglePlayerEvents_BitmapEventHandler Bitmap;
        
        public virtual extern event _DGVSinglePlayerEvents_VideoInfoEventHandler VideoInfo;
        
        public virtual extern event _DGVSinglePlayerEvents_DownloadEventHandler DownloadEvent;
        
        public virtual extern event _DGVSinglePlayerEvents_KeyInLoginOKEventHandler KeyInLoginOK;
        
        public virtual extern event _DGVSinglePlayerEvents_KeyInLoginCancelEventHandler KeyInLoginCancel;
        
        public virtual extern event _DGVSinglePlayerEvents_NowTimeEventHandler NowTime;
        
        public virtual extern event _DGVSinglePlayerEvents_DownloadStartEventHandler DownloadStart;
        
        public virtual extern event _DGVSinglePlayerEvents_DownloadSingleStartEventHandler DownloadSingleStart;
        
        public virtual extern event _DGVSinglePlayerEvents_DownloadSingleEndEventHandler DownloadSingleEnd;
        
        public virtual extern event _DGVSinglePlayerEvents_PictureEventHandler Picture;
        
        public virtual extern event _DGVSinglePlayerEvents_SearchListEventHandler SearchList;
        
        public virtual extern event _DGVSinglePlayerEvents_MergingEventHandler Merging;
        
        public virtual extern event _DGVSinglePlayerEvents_MergedEventHandler Merged;
        
        public virtual extern event _DGVSinglePlayerEvents_EventTimeEventHandler EventTime;
        
        public virtual extern event _DGVSinglePlayerEvents_ResizingWndEventHandler ResizingWnd;
        
        public virtual extern event _DGVSinglePlayerEvents_LoginEventHandler LoginEvent;
    }
}
