/*
 * Declares a managed COM interop view of a licensed ActiveX video capture and playback control so
 * C# code can create it and call its automation methods. The VideoCapX interface is tied to
 * VideoCapXClass by its CoClass attribute, so writing new VideoCapX() makes the runtime create the
 * COM object registered under the class GUID and wrap it. VideoCapXClass has no managed code:
 * every member is an extern InternalCall that the runtime forwards to that COM object. PreserveSig
 * keeps each declared return type as the native return value, and DispId supplies the identifier
 * used by late-bound IDispatch calls. Events come from the source interface named in
 * ComSourceInterfaces, whose string is a null-delimited list ended by a double null, with the
 * hidden _DVideoCapXEvents_Event as the managed event side.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace VIDEOCAPXLib{

	/// <summary>
	/// VideoCapX Control. 
	/// </summary>
	[GuidAttribute("912FB005-DD9A-11D3-BD8D-DAAFCB8D9378")]
	[ComVisible(true)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
	[CoClass(typeof(VideoCapXClass))]
	[ComImport]
	public interface VideoCapX : _DVideoCapX, _DVideoCapXEvents_Event 
	{
	}

	/// <summary>
	/// VideoCapX Event interface .
	/// </summary>
	[Guid("B6AA1C8D-4B3E-11D3-BD8F-DAAFCB8D9378")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden)] 
	public interface _DVideoCapXEvents_Event
	{
	}

	/// <summary>
	/// VideoCapX Control class.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
	[ComSourceInterfaces("VIDEOCAPXLib._DVideoCapXEvents\0\0")]
	[Guid("912FB007-DD9A-11D3-BD8D-DAAFCB8D9378")]
	[ClassInterface(ClassInterfaceType.None)]
	public class VideoCapXClass : _DVideoCapX, VideoCapX, _DVideoCapXEvents_Event
	{
		/// <summary>
		/// Every member of this class is declared the same way: extern with no body, InternalCall
		/// so the runtime routes the call to the COM object, and PreserveSig so no HRESULT is
		/// turned into an exception here. A member added later needs the same pair of attributes,
		/// and its DispId must equal the control's own dispatch identifier, or late-bound calls
		/// reach another member or fail. A bool return marshals by default as a VARIANT_BOOL in COM
		/// interop, so any nonzero value arrives as true.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(45)]
		public virtual extern bool CopyFrame();

		/// <summary>
		/// The managed string is copied into a temporary BSTR for the call and freed by the
		/// marshaler afterwards; a null string reaches the control as a null BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(46)]
		public virtual extern bool SaveFrame([MarshalAs(UnmanagedType.BStr)] string filename);

		/// <summary>
		/// Returns bool, while StartCapture2 at DispId 116 returns int, so callers checking the two
		/// results need different tests.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(47)]
		public virtual extern bool StartCapture();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(48)]
		public virtual extern bool StopCapture();

		/// <summary>
		/// Width and height go in by value; the matching read, GetVideoFormat at DispId 65, takes
		/// ref ints and returns int rather than bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(49)]
		public virtual extern bool SetVideoFormat(int width, int height);

		/// <summary>
		/// The six out parameters need no initial value, because C# out allows unassigned
		/// variables; the marshaler copies each one back after the call in this fixed order.
		/// fCapturingNow is an int, not a bool, so test it against zero.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(50)]
		public virtual extern int GetCapStatus(out int ImageWidth, out int ImageHeight, out int CurrentVideoFrame, out int CurrentVideoFramesDropped, out int CurrentTimeElapsedMS, out int fCapturingNow);

		/// <summary>
		/// The returned interface pointer is wrapped in a runtime callable wrapper, so the picture
		/// object stays alive until that wrapper is released or collected.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(51)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern stdole.StdPicture GrabFrame();

		/// <summary>
		/// Quality is passed as a plain int with no range check on the managed side.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(52)]
		public virtual extern bool SaveFrameJPG([MarshalAs(UnmanagedType.BStr)] string filename, int quality);

		/// <summary>
		/// All seven arguments are positional: five BSTRs, then port, then quality. Reordering them
		/// here would pass the values to the wrong native parameters without any compile error.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(53)]
		public virtual extern bool UploadFrame([MarshalAs(UnmanagedType.BStr)] string server, [MarshalAs(UnmanagedType.BStr)] string username, [MarshalAs(UnmanagedType.BStr)] string password, [MarshalAs(UnmanagedType.BStr)] string path, [MarshalAs(UnmanagedType.BStr)] string filename, int port, int quality);

		/// <summary>
		/// Unlike the out parameters of GetCapStatus, these are ref, so each variable must be
		/// assigned before the call and its value travels in both directions.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(54)]
		public virtual extern bool GetAudioFormat(ref int FmtTag, ref int nChannels, ref int nSamplesPerSec, ref int nAvgBytesPerSec, ref int nBlockAlign, ref int wBitsPerSample);

		/// <summary>
		/// Takes the same six values in the same order that GetAudioFormat fills. Values read from
		/// GetAudioFormat can be passed straight back in order; the last name differs from
		/// wBitsPerSample but the position is the same.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(55)]
		public virtual extern bool SetAudioFormat(int FmtTag, int nChannels, int nSamplesPerSec, int nAvgBytesPerSec, int nBlockAlign, int nBitsPerSample);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(56)]
		public virtual extern int DetectMotion();

		/// <summary>
		/// DispIds do not follow declaration order: this one is 112 while its neighbours are 56 and
		/// 57. The returned BSTR is converted to a managed string and the native copy is freed by
		/// the marshaler.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(112)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetVideoDeviceName(int Index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(113)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetAudioDeviceName(int Index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(57)]
		public virtual extern int AllocCapFile(int FileSizeMb);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(58)]
		public virtual extern int CopyCaptureFile([MarshalAs(UnmanagedType.BStr)] string New);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(59)]
		public virtual extern int Recompress([MarshalAs(UnmanagedType.BStr)] string SrcFile, [MarshalAs(UnmanagedType.BStr)] string DestFile);

		/// <summary>
		/// UnmanagedType.Struct on an object return means a VARIANT, so the managed type of the
		/// result depends on what the control puts in it at runtime. A SAFEARRAY variant, for
		/// example, arrives as a managed array, so callers must inspect or cast the object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(60)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object GetRGB();

		/// <summary>
		/// Eight positional arguments; FColor and BColor are plain ints with no colour conversion
		/// applied by the marshaler.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(61)]
		public virtual extern int SetTextOverlay(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, int X, int Y, [MarshalAs(UnmanagedType.BStr)] string FontName, int FontSize, int FColor, int BColor);

		/// <summary>
		/// Returns the same StdPicture wrapper type as GrabFrame and ReceiveFrame.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(62)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern stdole.StdPicture Acquire();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(63)]
		public virtual extern int SelectSource();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(64)]
		public virtual extern int SetCrop(int X, int Y, int W, int H);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65)]
		public virtual extern int GetVideoFormat(ref int width, ref int height);

		/// <summary>
		/// Accepts the same StdPicture type that GrabFrame, Acquire and ReceiveFrame return; the
		/// wrapper's interface pointer is passed to the control unchanged.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(66)]
		public virtual extern int SavePictureJPG([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [MarshalAs(UnmanagedType.BStr)] string filename, int quality);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(67)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern stdole.StdPicture ReceiveFrame([MarshalAs(UnmanagedType.BStr)] string ServerName);

		/// <summary>
		/// This and the following Show...Dlg members take no arguments, and because of PreserveSig
		/// each int result is whatever the control returns rather than a status the runtime checks.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(68)]
		public virtual extern int ShowVideoSourceDlg();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(69)]
		public virtual extern int ShowVideoFormatDlg();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(70)]
		public virtual extern int ShowVideoCodecDlg();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(71)]
		public virtual extern int ShowAudioCodecDlg();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(72)]
		public virtual extern int ShowAudioSourceDlg();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(73)]
		public virtual extern int ShowAudioFormatDlg();

		/// <summary>
		/// Opens the file named by the BSTR; the Player... members that follow take no file name
		/// themselves.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(74)]
		public virtual extern int PlayerOpen([MarshalAs(UnmanagedType.BStr)] string filename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(75)]
		public virtual extern int PlayerClose();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(76)]
		public virtual extern int PlayerStart();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(77)]
		public virtual extern int PlayerStop();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(78)]
		public virtual extern int PlayerGetVideoSize(ref int width, ref int height);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(79)]
		public virtual extern int PlayerSetMute(int Mute);

		/// <summary>
		/// Reads the position as an int, while PlayerSetPos writes it as a double. Passing a read
		/// value back widens it implicitly, so 1500 becomes 1500.0 with no loss.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(80)]
		public virtual extern int PlayerGetPos();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(81)]
		public virtual extern int PlayerSetPos(double PosMS);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(82)]
		public virtual extern int PlayerSetFullScreen(int Full);

		/// <summary>
		/// The length comes back as an int of milliseconds, which cannot exceed int.MaxValue,
		/// 2147483647 ms, or about 24.8 days.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(83)]
		public virtual extern int PlayerGetLenMS();

		/// <summary>
		/// Returns an int, the same type as the BitmapHandle parameters of SetBitmapOverlay and
		/// SingleFrameAddPicture.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(84)]
		public virtual extern int GetFrameAsHBITMAP();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(85)]
		public virtual extern int PlayerSetSize(int width, int height);

		/// <summary>
		/// Value is ref, so it must be assigned before the call; the result is copied back into it
		/// afterwards.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(86)]
		public virtual extern int GetVideoProcAmp(int ValueIndex, ref int Value);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(87)]
		public virtual extern int SetVideoProcAmp(int ValueIndex, int Value);

		/// <summary>
		/// Min, Max, SteppingDelta and Default are all ref and must be assigned first; all four are
		/// written back after the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(88)]
		public virtual extern int GetVideoProcAmpValueRange(int ValueIndex, ref int Min, ref int Max, ref int SteppingDelta, ref int Default);

		/// <summary>
		/// The rectangle is given as left, top, width and height, and Index selects which mask
		/// entry is set.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(89)]
		public virtual extern int SetMotionMask(int Index, int Left, int Top, int width, int height);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(90)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetVideoInputName(int Index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(91)]
		public virtual extern int GetVideoInputCount();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(92)]
		public virtual extern int PauseCapture();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(93)]
		public virtual extern int ResumeCapture();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(94)]
		public virtual extern int PlayerStepOneFrame();

		/// <summary>
		/// Frame counts and positions in PlayerGetFrameCount, PlayerSetFrame and PlayerGetFrame are
		/// doubles, unlike the int millisecond position members above.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(95)]
		public virtual extern double PlayerGetFrameCount();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(96)]
		public virtual extern double PlayerSetFrame(double nFrame);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(97)]
		public virtual extern double PlayerGetFrame();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(98)]
		public virtual extern int VCRSetMode(int Mode);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(99)]
		public virtual extern int SetTunerChannel(int nChannel);

		/// <summary>
		/// Like GetRGB, the result is a VARIANT converted to object, so its managed type is only
		/// known at runtime.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(100)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object GetVideoCaps();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(101)]
		public virtual extern int SetTVFormat(int NewFormat);

		/// <summary>
		/// Takes the frame rate as an int, so fractional rates cannot be passed through this
		/// declaration.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(102)]
		public virtual extern int SingleFrameOpen(int fps);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(103)]
		public virtual extern int SingleFrameClose();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(104)]
		public virtual extern int SingleFrameAdd();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(105)]
		public virtual extern int SetAudioDelay(int DelayMS);

		/// <summary>
		/// Takes two StdPicture wrappers, such as ones from GrabFrame or Acquire, and passes their
		/// interface pointers along with the int Sensitivity.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(106)]
		public virtual extern int CompareImages([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture1, [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture2, int Sensitivity);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(107)]
		public virtual extern int SetBitmapOverlay(int BitmapHandle, int X, int Y, int TransColor);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(108)]
		public virtual extern int CameraControlGet(int Prop);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(109)]
		public virtual extern int CameraControlSet(int Prop, int Val);

		/// <summary>
		/// Declared here but numbered 114, between DispIds 109 and 110, so declaration order must
		/// not be used to derive or renumber DispIds.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(114)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetVideoCodecName(int nIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(110)]
		public virtual extern int GetTimecode();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(111)]
		public virtual extern int SetTunerInputType(int InputType);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(115)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetAudioCodecName(int Index);

		/// <summary>
		/// Same base name as StartCapture but returns int instead of bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(116)]
		public virtual extern int StartCapture2();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(117)]
		public virtual extern int GetAudioInputCount();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(118)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetAudioInputName(int Index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(119)]
		public virtual extern int GetVideoDeviceCount();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(120)]
		public virtual extern int GetVideoCodecCount();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(121)]
		public virtual extern int GetAudioCodecCount();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(122)]
		public virtual extern int GetAudioDeviceCount();

		/// <summary>
		/// Declared before StartBroadcast; the order of declarations here says nothing about the
		/// order in which calls must be made.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(123)]
		public virtual extern int StopBroadcast();

		/// <summary>
		/// Port and MaxConnections are both plain ints passed by value.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(124)]
		public virtual extern int StartBroadcast(int port, int MaxConnections);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(125)]
		public virtual extern int GetProfileCount();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(126)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetProfileName(int ProfileIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(127)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetProfileDesc(int ProfileIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(128)]
		public virtual extern int SetTunerCountryCode(int Code);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(129)]
		public virtual extern int ShowTunerDlg();

		/// <summary>
		/// One of the few members returning a double, so the rate can be fractional.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(130)]
		public virtual extern double GetActualFrameRate();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131)]
		public virtual extern int SetAudioInputLevel(int Level);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(132)]
		public virtual extern int GetTunerSignal();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(133)]
		public virtual extern int SetAudioVolume(int Volume);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(134)]
		public virtual extern int SetMasterAudioVolume(int LineID, int Volume);

		/// <summary>
		/// A DateTime return is marshaled by default as an OLE Automation DATE and converted to a
		/// managed DateTime.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(135)]
		public virtual extern DateTime GetDateCode();

		/// <summary>
		/// Returns the settings as a BSTR converted to a managed string; SetFilterSettings takes a
		/// string in the same Data form.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(136)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetFilterSettings(int FilterID);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(137)]
		public virtual extern int SetFilterSettings(int Filter, [MarshalAs(UnmanagedType.BStr)] string Data);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(138)]
		public virtual extern double GetCapFileSize();

		/// <summary>
		/// Takes and returns a double; PreserveSig passes the native double straight through as the
		/// result.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(139)]
		public virtual extern double PlayerSetRate(double NewRate);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(140)]
		public virtual extern int ShowVideoCrossbarDlg();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(141)]
		public virtual extern int ShowUserFilterDlg(int FilterIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(142)]
		public virtual extern int PlayerStepFrames(int nFrames);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(143)]
		public virtual extern int GetAudioLevel();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(144)]
		public virtual extern int SetVideoFormatEx(int CapabilityIndex);

		/// <summary>
		/// The bool argument is marshaled as a VARIANT_BOOL, and so is the bool result.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(145)]
		public virtual extern bool SetHighPriority(bool High);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(146)]
		public virtual extern int LoadProfileFromURL([MarshalAs(UnmanagedType.BStr)] string URL);

		/// <summary>
		/// Four BSTR arguments passed in this order; the managed side does no formatting or
		/// splitting of Fields or Files.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(147)]
		public virtual extern int HTTPUpload([MarshalAs(UnmanagedType.BStr)] string WebServer, [MarshalAs(UnmanagedType.BStr)] string WebPage, [MarshalAs(UnmanagedType.BStr)] string Fields, [MarshalAs(UnmanagedType.BStr)] string Files);

		/// <summary>
		/// The IUnknown pointer comes back wrapped as an object. Casting it to a ComImport
		/// interface makes the runtime call QueryInterface on the underlying object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(148)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		public virtual extern object GetVMR9IUnknown();

		/// <summary>
		/// PCMData is a ref VARIANT, so it must be assigned before the call; a null object goes out
		/// as an empty VARIANT, and whatever the control writes comes back converted to a managed
		/// value. The three ref ints are likewise copied in and back, and Play is marshaled as a
		/// VARIANT_BOOL.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(149)]
		public virtual extern int ReceiveAudio([MarshalAs(UnmanagedType.BStr)] string ServerAddress, bool Play, ref int nChannels, ref int nSamplesPerSecond, ref int nBytesPerSample, [MarshalAs(UnmanagedType.Struct)] ref object PCMData);

		/// <summary>
		/// Five ref outputs for the range and flags of the property selected by Prop; each must be
		/// assigned before the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(150)]
		public virtual extern int CameraControlGetRange(int Prop, ref int MinVal, ref int MaxVal, ref int SteppingDelta, ref int DefaultValue, ref int CapsFlags);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(151)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetVideoDeviceDesc(int Index);

		/// <summary>
		/// The bool Audio argument is marshaled as a VARIANT_BOOL alongside the BSTR address.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(152)]
		public virtual extern int DisplayRemote([MarshalAs(UnmanagedType.BStr)] string RemoteAddress, bool Audio);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(153)]
		public virtual extern int ExportToDV([MarshalAs(UnmanagedType.BStr)] string filename);

		/// <summary>
		/// Takes a path BSTR, while PlayerOpen takes a filename; both return int.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(154)]
		public virtual extern int PlayerOpenDVD([MarshalAs(UnmanagedType.BStr)] string path);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(155)]
		public virtual extern int SingleFrameAddPicture(int BitmapHandle);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(156)]
		public virtual extern int SetFadeLevel(int NewLevel);

		/// <summary>
		/// Takes and returns a bool, both marshaled as VARIANT_BOOL.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(157)]
		public virtual extern bool EnableExternalTrigger(bool bEnable);

		/// <summary>
		/// TimeStart and TimeEnd are doubles passed by value after the two file name BSTRs.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(158)]
		public virtual extern int FileCut([MarshalAs(UnmanagedType.BStr)] string SrcFilename, [MarshalAs(UnmanagedType.BStr)] string DestFilename, double TimeStart, double TimeEnd);

		/// <summary>
		/// DispId -552 is the standard stock about-box identifier for ActiveX controls; this is the
		/// only member here with a void return.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
		public virtual extern void AboutBox();
	}
}
