/*
 * Declares the managed view of a COM automation dispinterface for a video capture control. It
 * covers capture, frame grabbing and saving, capture files, a file player, tuner, audio and
 * network transfer. Nothing here has a body: the runtime supplies each member and turns a call
 * into IDispatch::Invoke with the member's DispId. It marshals strings as BSTR, object values as
 * VARIANT or interface pointers, and hands back whatever the server returns. Callers cast a COM
 * object to _DVideoCapX and call through it; any state lives in that object, since an interface
 * holds none.
 */
namespace VIDEOCAPXLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID is the interface's IID. Casting a COM object to this interface makes the runtime
    /// QueryInterface for it, so it must match the type library exactly or the cast throws
    /// InvalidCastException. InterfaceIsIDispatch means there is no vtable layout to keep in step:
    /// every call is late bound through IDispatch::Invoke by DispId. The order of the members below
    /// is therefore irrelevant, but each DispIdAttribute value is not. ComImport marks the type as
    /// defined in COM rather than in managed code.
    /// </summary>
    [GuidAttribute("912FB005-DD9A-11D3-BD8D-DAAFCB8D9378")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [ComImportAttribute()]
    public interface _DVideoCapX
    {
        
        /// <summary>
        /// InternalCall tells the compiler the body comes from the runtime, here the COM call stub
        /// for this ComImport interface. The same pair of MethodImpl flags appears on every member
        /// and belongs on any member added. The bool result arrives as a VARIANT_BOOL and is
        /// converted on return.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(45)]
        bool CopyFrame();
        
        /// <summary>
        /// The file name is marshaled as a BSTR created for the duration of the call; a null string
        /// goes across as a null BSTR.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(46)]
        bool SaveFrame([MarshalAs(UnmanagedType.BStr)] string filename);
        
        /// <summary>
        /// StartCapture and StopCapture report their result as bool, while StartCapture2 further
        /// down returns int. They have separate DispIds (47 and 116), so one cannot stand in for
        /// the other.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(47)]
        bool StartCapture();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(48)]
        bool StopCapture();
        
        /// <summary>
        /// Width and height are sent by value; GetVideoFormat (DispId 65) reads a size back through
        /// ref parameters.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(49)]
        bool SetVideoFormat(int width, int height);
        
        /// <summary>
        /// All six values come back through out parameters, so callers need not initialise them
        /// before the call, and the int return value is separate from them. fCapturingNow arrives
        /// as an int rather than a bool; any conversion is up to the caller.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(50)]
        int GetCapStatus(
                  out int ImageWidth, 
                  out int ImageHeight, 
                  out int CurrentVideoFrame, 
                  out int CurrentVideoFramesDropped, 
                  out int CurrentTimeElapsedMS, 
                  out int fCapturingNow);
        
        /// <summary>
        /// The picture is returned as a stdole.StdPicture interface pointer wrapped in a runtime
        /// callable wrapper. The COM reference stays alive until the wrapper is collected or
        /// released with Marshal.ReleaseComObject, which matters when many frames are grabbed in a
        /// loop.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(51)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdPicture GrabFrame();
        
        /// <summary>
        /// quality is a plain 32-bit int; no range is checked on the managed side before it is
        /// sent.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(52)]
        bool SaveFrameJPG([MarshalAs(UnmanagedType.BStr)] string filename, int quality);
        
        /// <summary>
        /// The five strings become separate BSTR arguments packed positionally into DISPPARAMS.
        /// Swapping two of the string parameters here would still compile and would silently send
        /// values to the wrong slots on the server.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(53)]
        bool UploadFrame(
                  [MarshalAs(UnmanagedType.BStr)] string server, 
                  [MarshalAs(UnmanagedType.BStr)] string username, 
                  [MarshalAs(UnmanagedType.BStr)] string password, 
                  [MarshalAs(UnmanagedType.BStr)] string path, 
                  [MarshalAs(UnmanagedType.BStr)] string filename, 
                  int port, 
                  int quality);
        
        /// <summary>
        /// These are ref, not out, parameters: C# requires all six variables to be assigned before
        /// the call. Their current values are sent in, and the values the server writes replace
        /// them on return.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(54)]
        bool GetAudioFormat(
                  ref int FmtTag, 
                  ref int nChannels, 
                  ref int nSamplesPerSec, 
                  ref int nAvgBytesPerSec, 
                  ref int nBlockAlign, 
                  ref int wBitsPerSample);
        
        /// <summary>
        /// Takes the same six values as GetAudioFormat, by value and in the same order, so values
        /// read there can be passed straight back. Only the last parameter's name differs, and
        /// arguments bind by position.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(55)]
        bool SetAudioFormat(
                  int FmtTag, 
                  int nChannels, 
                  int nSamplesPerSec, 
                  int nAvgBytesPerSec, 
                  int nBlockAlign, 
                  int nBitsPerSample);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(56)]
        int DetectMotion();
        
        /// <summary>
        /// DispIds 112 and 113 sit here among the 45–56 range. Because binding is by DispId, their
        /// position is harmless, and the numbers must not be renumbered to follow the declaration
        /// order.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(112)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetVideoDeviceName(int Index);
        
        /// <summary>
        /// The returned BSTR is converted to a managed string and freed by the marshaler. The count
        /// counterpart is GetAudioDeviceCount (DispId 122), which also returns an int.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(113)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAudioDeviceName(int Index);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(57)]
        int AllocCapFile(int FileSizeMb);
        
        /// <summary>
        /// The parameter is named New, which is legal in C# because keywords are case-sensitive.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(58)]
        int CopyCaptureFile([MarshalAs(UnmanagedType.BStr)] string New);
        
        /// <summary>
        /// Source and destination go as two BSTR arguments in that order. The int result is passed
        /// through untouched, with no managed check.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(59)]
        int Recompress(
                  [MarshalAs(UnmanagedType.BStr)] string SrcFile, 
                  [MarshalAs(UnmanagedType.BStr)] string DestFile);
        
        /// <summary>
        /// UnmanagedType.Struct on an object return means the result is a VARIANT converted to a
        /// managed object. Its runtime type follows the VARIANT type the server fills in (an array
        /// VARIANT becomes a managed array, for instance), so callers must inspect or cast it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(60)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetRGB();
        
        /// <summary>
        /// Eight arguments are passed positionally, with the two strings (Caption and FontName) in
        /// second and fifth place. The colours cross as plain ints, and nothing here defines how
        /// they are packed.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(61)]
        int SetTextOverlay(
                  int Index, 
                  [MarshalAs(UnmanagedType.BStr)] string Caption, 
                  int X, 
                  int Y, 
                  [MarshalAs(UnmanagedType.BStr)] string FontName, 
                  int FontSize, 
                  int FColor, 
                  int BColor);
        
        /// <summary>
        /// Returns a StdPicture like GrabFrame but through its own DispId (62 versus 51), so the
        /// two are distinct calls on the server.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(62)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdPicture Acquire();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(63)]
        int SelectSource();
        
        /// <summary>
        /// The crop rectangle is an origin plus a size (X, Y, W, H), the same shape as
        /// SetMotionMask's Left, Top, width, height.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(64)]
        int SetCrop(int X, int Y, int W, int H);
        
        /// <summary>
        /// width and height are ref, so both must be assigned before the call. The size comes back
        /// in them, while the int return carries the call's own result.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65)]
        int GetVideoFormat(ref int width, ref int height);
        
        /// <summary>
        /// Accepts any StdPicture, including one returned by GrabFrame, Acquire or ReceiveFrame,
        /// and passes its interface pointer along with the BSTR file name and int quality.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(66)]
        int SavePictureJPG(
                  [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, 
                  [MarshalAs(UnmanagedType.BStr)] string filename, 
                  int quality);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(67)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdPicture ReceiveFrame([MarshalAs(UnmanagedType.BStr)] string ServerName);
        
        /// <summary>
        /// The six Show…Dlg members with DispIds 68 to 73 take no arguments and return int.
        /// ShowVideoCrossbarDlg, ShowTunerDlg and ShowUserFilterDlg appear later under their own
        /// DispIds.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(68)]
        int ShowVideoSourceDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(69)]
        int ShowVideoFormatDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(70)]
        int ShowVideoCodecDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(71)]
        int ShowAudioCodecDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(72)]
        int ShowAudioSourceDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(73)]
        int ShowAudioFormatDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(74)]
        int PlayerOpen([MarshalAs(UnmanagedType.BStr)] string filename);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(75)]
        int PlayerClose();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(76)]
        int PlayerStart();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(77)]
        int PlayerStop();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(78)]
        int PlayerGetVideoSize(ref int width, ref int height);
        
        /// <summary>
        /// Mute here, and Full in PlayerSetFullScreen, are ints rather than bools, so they cross as
        /// VT_I4. Passing a C# bool needs an explicit conversion, since C# has no implicit
        /// bool-to-int conversion.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(79)]
        int PlayerSetMute(int Mute);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(80)]
        int PlayerGetPos();
        
        /// <summary>
        /// PlayerSetPos takes a double, while PlayerGetPos returns an int. A position read and
        /// written back widens from int to double implicitly and without loss.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(81)]
        int PlayerSetPos(double PosMS);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(82)]
        int PlayerSetFullScreen(int Full);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(83)]
        int PlayerGetLenMS();
        
        /// <summary>
        /// The bitmap handle is returned as a 32-bit int. SetBitmapOverlay and
        /// SingleFrameAddPicture take a handle in the same int form, so a value from here fits them
        /// by type.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(84)]
        int GetFrameAsHBITMAP();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(85)]
        int PlayerSetSize(int width, int height);
        
        /// <summary>
        /// Value is ref, so C# requires it to be assigned first. The reading comes back in it,
        /// while the int return value is separate.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(86)]
        int GetVideoProcAmp(int ValueIndex, ref int Value);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(87)]
        int SetVideoProcAmp(int ValueIndex, int Value);
        
        /// <summary>
        /// Four ref outputs are filled for the chosen ValueIndex, and each must be assigned before
        /// the call. ValueIndex has the same int type as in GetVideoProcAmp and SetVideoProcAmp.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(88)]
        int GetVideoProcAmpValueRange(
                  int ValueIndex, 
                  ref int Min, 
                  ref int Max, 
                  ref int SteppingDelta, 
                  ref int Default);
        
        /// <summary>
        /// The mask rectangle is given as Left, Top, width and height plus an int Index, all sent
        /// by value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(89)]
        int SetMotionMask(int Index, int Left, int Top, int width, int height);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(90)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetVideoInputName(int Index);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(91)]
        int GetVideoInputCount();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(92)]
        int PauseCapture();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(93)]
        int ResumeCapture();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(94)]
        int PlayerStepOneFrame();
        
        /// <summary>
        /// Frame count, frame position and the result of PlayerSetFrame use double (VT_R8).
        /// PlayerStepFrames counts in int, so a frame number read here needs an explicit cast to
        /// pass there.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(95)]
        double PlayerGetFrameCount();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(96)]
        double PlayerSetFrame(double nFrame);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(97)]
        double PlayerGetFrame();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(98)]
        int VCRSetMode(int Mode);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(99)]
        int SetTunerChannel(int nChannel);
        
        /// <summary>
        /// Like GetRGB, this returns a VARIANT converted to a managed object whose runtime type
        /// depends on what the server supplies.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(100)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetVideoCaps();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(101)]
        int SetTVFormat(int NewFormat);
        
        /// <summary>
        /// fps is an int, so a fractional rate such as 29.97 cannot be expressed through this call;
        /// it would have to be rounded by the caller.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(102)]
        int SingleFrameOpen(int fps);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(103)]
        int SingleFrameClose();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(104)]
        int SingleFrameAdd();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(105)]
        int SetAudioDelay(int DelayMS);
        
        /// <summary>
        /// Both pictures go across as StdPicture interface pointers; Sensitivity is a plain int and
        /// is not range-checked here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(106)]
        int CompareImages(
                  [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture1, 
                  [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture2, 
                  int Sensitivity);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(107)]
        int SetBitmapOverlay(int BitmapHandle, int X, int Y, int TransColor);
        
        /// <summary>
        /// The property value comes back as the int return itself, unlike CameraControlGetRange,
        /// which fills ref parameters.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(108)]
        int CameraControlGet(int Prop);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(109)]
        int CameraControlSet(int Prop, int Val);
        
        /// <summary>
        /// DispId 114 is declared between 109 and 110; as elsewhere, only the number matters for
        /// binding.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(114)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetVideoCodecName(int nIndex);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(110)]
        int GetTimecode();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(111)]
        int SetTunerInputType(int InputType);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(115)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAudioCodecName(int Index);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(116)]
        int StartCapture2();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(117)]
        int GetAudioInputCount();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(118)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAudioInputName(int Index);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(119)]
        int GetVideoDeviceCount();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(120)]
        int GetVideoCodecCount();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(121)]
        int GetAudioCodecCount();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(122)]
        int GetAudioDeviceCount();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(123)]
        int StopBroadcast();
        
        /// <summary>
        /// port and MaxConnections are plain ints sent by value, with no range check on the managed
        /// side.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(124)]
        int StartBroadcast(int port, int MaxConnections);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(125)]
        int GetProfileCount();
        
        /// <summary>
        /// GetProfileName and GetProfileDesc take the same int ProfileIndex; GetProfileCount
        /// returns an int count.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(126)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetProfileName(int ProfileIndex);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(127)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetProfileDesc(int ProfileIndex);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(128)]
        int SetTunerCountryCode(int Code);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(129)]
        int ShowTunerDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(130)]
        double GetActualFrameRate();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(131)]
        int SetAudioInputLevel(int Level);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(132)]
        int GetTunerSignal();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(133)]
        int SetAudioVolume(int Volume);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(134)]
        int SetMasterAudioVolume(int LineID, int Volume);
        
        /// <summary>
        /// A DateTime in a dispinterface signature travels as an OLE Automation DATE (VT_DATE). The
        /// runtime converts it as DateTime.FromOADate would.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(135)]
        System.DateTime GetDateCode();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(136)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetFilterSettings(int FilterID);
        
        /// <summary>
        /// Data is a BSTR of the same type that GetFilterSettings returns. Nothing on the managed
        /// side parses or validates its content.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(137)]
        int SetFilterSettings(int Filter, [MarshalAs(UnmanagedType.BStr)] string Data);
        
        /// <summary>
        /// The file size is returned as a double, not a long, so it arrives as a VT_R8 value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(138)]
        double GetCapFileSize();
        
        /// <summary>
        /// Both the new rate and the result are doubles (VT_R8).
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(139)]
        double PlayerSetRate(double NewRate);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(140)]
        int ShowVideoCrossbarDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(141)]
        int ShowUserFilterDlg(int FilterIndex);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(142)]
        int PlayerStepFrames(int nFrames);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(143)]
        int GetAudioLevel();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(144)]
        int SetVideoFormatEx(int CapabilityIndex);
        
        /// <summary>
        /// The bool argument and the bool result both cross as VARIANT_BOOL.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(145)]
        bool SetHighPriority(bool High);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(146)]
        int LoadProfileFromURL([MarshalAs(UnmanagedType.BStr)] string URL);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(147)]
        int HTTPUpload(
                  [MarshalAs(UnmanagedType.BStr)] string WebServer, 
                  [MarshalAs(UnmanagedType.BStr)] string WebPage, 
                  [MarshalAs(UnmanagedType.BStr)] string Fields, 
                  [MarshalAs(UnmanagedType.BStr)] string Files);
        
        /// <summary>
        /// Returns a raw IUnknown wrapped as a managed object. To use it, the caller casts it to a
        /// ComImport interface, which makes the runtime QueryInterface for that interface's IID.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(148)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetVMR9IUnknown();
        
        /// <summary>
        /// PCMData is a ref VARIANT: the caller's object is sent in and replaced by whatever the
        /// server stores, so its runtime type should be checked after the call. The three format
        /// ints are ref as well and must be assigned first.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(149)]
        int ReceiveAudio(
                  [MarshalAs(UnmanagedType.BStr)] string ServerAddress, 
                  bool Play, 
                  ref int nChannels, 
                  ref int nSamplesPerSecond, 
                  ref int nBytesPerSample, 
                  [MarshalAs(UnmanagedType.Struct)] ref object PCMData);
        
        /// <summary>
        /// Five ref outputs are filled for the given Prop, and each must be assigned before the
        /// call; Prop has the same int type as in CameraControlGet and CameraControlSet.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(150)]
        int CameraControlGetRange(
                  int Prop, 
                  ref int MinVal, 
                  ref int MaxVal, 
                  ref int SteppingDelta, 
                  ref int DefaultValue, 
                  ref int CapsFlags);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(151)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetVideoDeviceDesc(int Index);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(152)]
        int DisplayRemote([MarshalAs(UnmanagedType.BStr)] string RemoteAddress, bool Audio);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(153)]
        int ExportToDV([MarshalAs(UnmanagedType.BStr)] string filename);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(154)]
        int PlayerOpenDVD([MarshalAs(UnmanagedType.BStr)] string path);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(155)]
        int SingleFrameAddPicture(int BitmapHandle);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(156)]
        int SetFadeLevel(int NewLevel);
        
        /// <summary>
        /// Takes and returns bool, both marshaled as VARIANT_BOOL like SetHighPriority.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(157)]
        bool EnableExternalTrigger(bool bEnable);
        
        /// <summary>
        /// The two file names go as BSTRs, followed by the start and end times as doubles (VT_R8).
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(158)]
        int FileCut(
                  [MarshalAs(UnmanagedType.BStr)] string SrcFilename, 
                  [MarshalAs(UnmanagedType.BStr)] string DestFilename, 
                  double TimeStart, 
                  double TimeEnd);
        
        /// <summary>
        /// -552 is the standard OLE DISPID_ABOUTBOX. This member therefore uses that reserved id
        /// rather than one from the 45 to 158 range used above.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-552)]
        void AboutBox();
    }
}
