/*
 * Exposes the playback control's automation members to managed code so an application can connect,
 * search, play and export recordings. Calls are late-bound: the runtime looks up each member by
 * its DispId and calls IDispatch::Invoke on the COM object, packing arguments into VARIANTs
 * (strings as BSTR, bools as VARIANT_BOOL, ints as 4-byte integers). The interface declares no
 * state of its own. Any effect one call has on a later call, such as a login before a search,
 * exists only inside the control instance that received both calls. Every member except SetWndSize
 * returns a bool for the caller to check.
 */
namespace GVSINGLEPLAYERLib {
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// ComImport marks the type as having no managed implementation. Casting a control object to
	/// this interface queries it for the Guid below, so that Guid must match the control's
	/// dispinterface or the cast throws InvalidCastException.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[Guid("6692D511-BA1C-4ADF-9607-CAEAA0A5576B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _DGVSinglePlayer {
		
		/// <summary>
		/// The recorder's address, user and password, which Login uses. The control's type library
		/// is not to hand, so these DispIds, below the methods' 38, are this project's own.
		/// </summary>
		[DispId(1)]
		string IPAddress { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
		
		[DispId(2)]
		string UserID { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
		
		[DispId(3)]
		string Password { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
		
		/// <summary>
		/// Each DispId is the key Invoke uses. Changing one sends the call to a different member of
		/// the control, even though the C# signature stays the same. PreserveSig with InternalCall
		/// leaves the body to the runtime, which turns the VARIANT result into this bool.
		/// </summary>
		[DispId(38)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Login();
		
		/// <summary>
		/// Invoke passes arguments by position, so this order (address, port, user ID, password)
		/// must match the control's own parameter list. Two string arguments swapped by mistake
		/// still compile.
		/// </summary>
		[DispId(39)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Login2([MarshalAs(UnmanagedType.BStr)] string lpIPAddress, int iPort, [MarshalAs(UnmanagedType.BStr)] string lpUserID, [MarshalAs(UnmanagedType.BStr)] string lpPassword);
		
		[DispId(40)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Logout();
		
		/// <summary>
		/// Play, Stop and Pause take no arguments and act on whatever the control currently has
		/// loaded.
		/// </summary>
		[DispId(41)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Play();
		
		[DispId(42)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Stop();
		
		[DispId(43)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Pause();
		
		[DispId(44)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool ShowLoginMenu();
		
		[DispId(45)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetPlayMode(int nPlayMode);
		
		[DispId(46)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool ShowPlayModeMenu();
		
		[DispId(47)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetLanguage(int nLanguageID);
		
		/// <summary>
		/// Speed can only be nudged one way or the other with a flag; no target rate can be passed.
		/// ResetSpeed at DispId 86 is the only other speed member.
		/// </summary>
		[DispId(48)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetSpeed(bool bSpeedUp);
		
		/// <summary>
		/// SetAudio toggles with a flag, while ShowAudioMenu below takes no argument at all.
		/// </summary>
		[DispId(49)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetAudio(bool bEnableAudio);
		
		[DispId(50)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool ShowAudioMenu();
		
		[DispId(51)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetCachePath([MarshalAs(UnmanagedType.BStr)] string lpCachePath);
		
		[DispId(52)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetBlueScreenFile([MarshalAs(UnmanagedType.BStr)] string lpBlueScreenFile);
		
		[DispId(53)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetDisconnectFile([MarshalAs(UnmanagedType.BStr)] string lpDisconnectFile);
		
		[DispId(54)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Home();
		
		[DispId(55)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool End();
		
		[DispId(56)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Prev();
		
		[DispId(57)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Next();
		
		[DispId(58)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool ShowSearchDlg();
		
		/// <summary>
		/// Search takes a single point in time, while Search2 adds start and end strings after the
		/// same three leading ints. The interface fixes these times only as text, so their format
		/// is whatever the control parses. Note that nHostType comes first here.
		/// </summary>
		[DispId(59)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Search(int nHostType, int nDBType, int nCamera, [MarshalAs(UnmanagedType.BStr)] string lpDateTime);
		
		[DispId(60)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Search2(int nHostType, int nDBType, int nCamera, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime);
		
		/// <summary>
		/// The 1-minute and 5-minute steps have no argument. Their step sizes are fixed by which
		/// member is called.
		/// </summary>
		[DispId(61)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Next1Min();
		
		[DispId(62)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Next5Min();
		
		[DispId(63)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Prev1Min();
		
		[DispId(64)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Prev5Min();
		
		[DispId(65)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchAndPlay(int nHostType, int nDBType, int nCamera, [MarshalAs(UnmanagedType.BStr)] string lpDateTime);
		
		[DispId(66)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchAndPlay2(int nHostType, int nDBType, int nCamera, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime);
		
		[DispId(67)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool GetBitmap(bool bShowDlg, [MarshalAs(UnmanagedType.BStr)] string lpDefaultFileName);
		
		[DispId(68)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool FullScreen();
		
		[DispId(69)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Download(bool bAllFiles, [MarshalAs(UnmanagedType.BStr)] string lpDirectory);
		
		/// <summary>
		/// The SearchDVR and SearchVideoSvr pairs drop nHostType and start with nDBType.
		/// SearchStorageSys below moves nHostType to third place after nCamera and adds a host
		/// name. All of these are ints, so mixing up the orders compiles without error.
		/// </summary>
		[DispId(70)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchDVR(int nDBType, int nCamera, [MarshalAs(UnmanagedType.BStr)] string lpDateTime);
		
		[DispId(71)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchDVR2(int nDBType, int nCamera, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime);
		
		[DispId(72)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchVideoSvr(int nDBType, int nCamera, [MarshalAs(UnmanagedType.BStr)] string lpDateTime);
		
		[DispId(73)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchVideoSvr2(int nDBType, int nCamera, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime);
		
		[DispId(74)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchStorageSys(int nDBType, int nCamera, int nHostType, [MarshalAs(UnmanagedType.BStr)] string lpHostName, [MarshalAs(UnmanagedType.BStr)] string lpDateTime);
		
		[DispId(75)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchStorageSys2(int nDBType, int nCamera, int nHostType, [MarshalAs(UnmanagedType.BStr)] string lpHostName, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime);
		
		/// <summary>
		/// SetWndSize is the only member returning void, so a failure gives no result here.
		/// bChangePos governs iPosX and iPosY, and bChangeSize governs iWidth and iHeight.
		/// </summary>
		[DispId(76)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetWndSize(bool bChangePos, int iPosX, int iPosY, bool bChangeSize, int iWidth, int iHeight);
		
		/// <summary>
		/// Login3 and Login2BackupSvr2 take the user ID and password combined in one BSTR,
		/// lpIDandPWD, instead of two arguments as in Login2. The interface does not fix how the
		/// two are joined.
		/// </summary>
		[DispId(77)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Login3([MarshalAs(UnmanagedType.BStr)] string lpAddress, int iPort, [MarshalAs(UnmanagedType.BStr)] string lpIDandPWD);
		
		[DispId(78)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Login2BackupSvr([MarshalAs(UnmanagedType.BStr)] string lpAddress, int iPort, [MarshalAs(UnmanagedType.BStr)] string lpUserID, [MarshalAs(UnmanagedType.BStr)] string lpPassword);
		
		[DispId(79)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Login2BackupSvr2([MarshalAs(UnmanagedType.BStr)] string lpAddress, int iPort, [MarshalAs(UnmanagedType.BStr)] string lpIDandPWD);
		
		[DispId(80)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool ShowLoginDlg();
		
		/// <summary>
		/// SeekTo takes only a time string and no camera, so it acts on what an earlier search
		/// loaded into the control.
		/// </summary>
		[DispId(81)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SeekTo([MarshalAs(UnmanagedType.BStr)] string lpTime);
		
		[DispId(82)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SnapShot([MarshalAs(UnmanagedType.BStr)] string lpFileName);
		
		[DispId(83)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchDirectory([MarshalAs(UnmanagedType.BStr)] string lpDirectory, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime);
		
		/// <summary>
		/// Download2 adds bPopupDlg in front of the two Download arguments. Callers moving from
		/// Download must shift their arguments by one.
		/// </summary>
		[DispId(84)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Download2(bool bPopupDlg, bool bAllFiles, [MarshalAs(UnmanagedType.BStr)] string lpDirectory);
		
		[DispId(85)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Set2GetEveryFrame(bool bEnable);
		
		[DispId(86)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool ResetSpeed();
		
		[DispId(87)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Rewind();
		
		/// <summary>
		/// Pass lType, the string and bAutoPlay in this order. The bool travels as VARIANT_BOOL.
		/// </summary>
		[DispId(88)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool DecryptLandS(int lType, [MarshalAs(UnmanagedType.BStr)] string lpDecrypt, bool bAutoPlay);
		
		[DispId(89)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool GetSerachList(bool bEnable);
		
		[DispId(90)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool EnableBlowFishKey(bool bEnable, [MarshalAs(UnmanagedType.BStr)] string lpBlowFishKey);
		
		/// <summary>
		/// Merge's iReserve1 and iReserve2 are still sent to the control on every call, so the
		/// caller must supply values for them.
		/// </summary>
		[DispId(91)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Merge([MarshalAs(UnmanagedType.BStr)] string lpExportFileName, bool bAllFiles, int iReserve1, int iReserve2);
		
		/// <summary>
		/// SearchRecordingSvr and SearchBackupCenter start with bool bDST, where SearchStorageSys
		/// starts with an int nDBType. The compiler rejects passing one where the other is
		/// expected.
		/// </summary>
		[DispId(92)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchRecordingSvr(bool bDST, int iCamera, int iHostType, [MarshalAs(UnmanagedType.BStr)] string lpHostName, [MarshalAs(UnmanagedType.BStr)] string lpDateTime);
		
		[DispId(93)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchRecordingSvr2(bool bDST, int iCamera, int iHostType, [MarshalAs(UnmanagedType.BStr)] string lpHostName, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime);
		
		[DispId(94)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetModify(int iRemove, int iAdd);
		
		[DispId(95)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool GetEventTime([MarshalAs(UnmanagedType.BStr)] string m_pEventTime, int m_Reserve1, int m_Reserve2, int m_Reserve3);
		
		/// <summary>
		/// Each call passes one entry's fields. SearchArray below takes only bDST, times and bPlay,
		/// with no camera or host, so what it searches can only come from entries the same control
		/// instance received before. bClearArray is the caller's only way to influence that list
		/// from here.
		/// </summary>
		[DispId(96)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Add2SearchArray(bool bClearArray, int lConnectID, int lSvrType, int lCam1Base, int lHostType, [MarshalAs(UnmanagedType.BStr)] string lpHostName);
		
		[DispId(97)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchArray(bool bDST, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime, bool bPlay);
		
		/// <summary>
		/// LogoutOne takes the same lConnectID kind of value that Add2SearchArray receives, unlike
		/// Logout, which takes no argument.
		/// </summary>
		[DispId(98)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool LogoutOne(int lConnectID, bool bRemoved);
		
		[DispId(99)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchBackupCenter(bool bDST, int iCamera, int iHostType, [MarshalAs(UnmanagedType.BStr)] string lpHostName, [MarshalAs(UnmanagedType.BStr)] string lpDateTime);
		
		[DispId(100)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SearchBackupCenter2(bool bDST, int iCamera, int iHostType, [MarshalAs(UnmanagedType.BStr)] string lpHostName, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime);
		
		/// <summary>
		/// Init and UnInit each take one int and return bool. Nothing in this interface links the
		/// two calls.
		/// </summary>
		[DispId(101)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Init(int iReserve);
		
		[DispId(102)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool UnInit(int iReserve);
		
		[DispId(103)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool RefreshProperty(int m_lProperty);
		
		/// <summary>
		/// Both an int and a string value are sent on every call. Pass something for the one that
		/// lPropertyID does not use, because Invoke needs all three arguments.
		/// </summary>
		[DispId(104)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetPropertyEx(int lPropertyID, int lPropertyValue, [MarshalAs(UnmanagedType.BStr)] string lpPropertyValue);
		
		/// <summary>
		/// Command always sends eleven positional arguments: the command ID, five ints and five
		/// BSTRs. C# offers no optional parameters here, so every argument must be written out at
		/// each call.
		/// </summary>
		[DispId(105)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Command(int lCommandID, int lCmdProperty1, int lCmdProperty2, int lCmdProperty3, int lCmdProperty4, int lCmdProperty5, [MarshalAs(UnmanagedType.BStr)] string lpCmdProperty1, [MarshalAs(UnmanagedType.BStr)] string lpCmdProperty2, [MarshalAs(UnmanagedType.BStr)] string lpCmdProperty3, [MarshalAs(UnmanagedType.BStr)] string lpCmdProperty4, [MarshalAs(UnmanagedType.BStr)] string lpCmdProperty5);
		
		/// <summary>
		/// Merge2 takes a codec int followed by start, end and output file strings. It has no
		/// bAllFiles flag, unlike Merge.
		/// </summary>
		[DispId(106)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Merge2(int lGeneralCodec, [MarshalAs(UnmanagedType.BStr)] string lpStartTime, [MarshalAs(UnmanagedType.BStr)] string lpEndTime, [MarshalAs(UnmanagedType.BStr)] string lpFileName);
	}
	
	/// <summary>
	/// The coclass interface: the control's members and its events under one name, with the same
	/// Guid as _DGVSinglePlayer. CoClass makes `new GVSinglePlayer()` create GVSinglePlayerClass.
	/// </summary>
	[ComImport]
	[Guid("6692D511-BA1C-4ADF-9607-CAEAA0A5576B")]
	[CoClass(typeof(GVSinglePlayerClass))]
	public interface GVSinglePlayer : _DGVSinglePlayer, _DGVSinglePlayerEvents_Event {
	}
}
