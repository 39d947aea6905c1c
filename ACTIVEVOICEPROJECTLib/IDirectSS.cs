/*
 * Declares the managed binding to a COM speech object, which callers reach by casting a
 * runtime-callable wrapper to IDirectSS; the cast asks the object for this interface GUID. No
 * member has a managed body: the runtime turns each call into a COM call, early-bound through the
 * vtable slot set by declaration order, or late-bound through IDispatch by DispId. No member uses
 * PreserveSig, so a failed HRESULT surfaces as an exception and each C# return value is the COM
 * out-retval parameter. The members fall into rate and volume ranges, per-index engine queries,
 * audio and dialog calls, mouth-shape values, attribute accessors and lexicon calls, all acting on
 * the one underlying object.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dual COM interface for the speech engine. Each member is bound by its DispId, so a DispId
    /// must not change, and declaration order must stay as it is because early-bound calls go
    /// through the vtable in this order.
    /// </summary>
    [ComImport, Guid("eee78590-fe22-11d0-8bef-0060081841de"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IDirectSS
    {
        /// <summary>
        /// A property takes two vtable slots, getter then setter, in the order the accessors are
        /// written. IDispatch picks get or put by the invoke flag, not by id, so the DispId on the
        /// property and on both accessors must stay equal.
        /// </summary>
        [DispId(1)]
        short debug
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
            get;
            // [param: In] makes the value one-way: it is sent to the object and nothing is
            // marshaled back after the put.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
            [param: In]
            set;
        }
        /// <summary>
        /// Like debug, this is a 16-bit short, so only values from -32768 to 32767 can be assigned;
        /// the wrapper adds no conversion or range check of its own.
        /// </summary>
        [DispId(2)]
        short Initialized
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
            [param: In]
            set;
        }
        /// <summary>
        /// Queues text for speaking. The string is passed to COM as a BSTR.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Speak([MarshalAs(UnmanagedType.BStr)] string text);
        /// <summary>
        /// Pitch, MaxPitch and MinPitch are three separate read-write ints. The interface enforces
        /// no order between them, so nothing here keeps Pitch inside MinPitch and MaxPitch.
        /// </summary>
        [DispId(7)]
        int Pitch
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
            [param: In]
            set;
        }
        /// <summary>
        /// MaxPitch has a setter as well as a getter, so it takes two slots; dropping either
        /// accessor would shift every later slot by one and break early-bound calls.
        /// </summary>
        [DispId(8)]
        int MaxPitch
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
            [param: In]
            set;
        }
        [DispId(9)]
        int MinPitch
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
            [param: In]
            set;
        }
        /// <summary>
        /// Speed repeats the Pitch pattern, with MaxSpeed and MinSpeed at the next two DispIds; 0xb
        /// and 0xc are 11 and 12, continuing the run from 10.
        /// </summary>
        [DispId(10)]
        int Speed
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(10)]
            [param: In]
            set;
        }
        [DispId(0xb)]
        int MaxSpeed
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xb)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xb)]
            [param: In]
            set;
        }
        [DispId(0xc)]
        int MinSpeed
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xc)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xc)]
            [param: In]
            set;
        }
        /// <summary>
        /// The right channel's value and limits sit at 0xd to 0xf (13 to 15), while the left
        /// channel's matching trio comes much later, so the two channels are far apart in the
        /// vtable.
        /// </summary>
        [DispId(0xd)]
        int VolumeRight
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd)]
            [param: In]
            set;
        }
        /// <summary>
        /// Unlike the pitch and speed pairs, Min comes before Max here; this order fixes the slots
        /// and must not be changed to match the others.
        /// </summary>
        [DispId(0xe)]
        int MinVolumeRight
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe)]
            [param: In]
            set;
        }
        [DispId(0xf)]
        int MaxVolumeRight
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf)]
            [param: In]
            set;
        }
        /// <summary>
        /// Makes the engine at the given index the current one. The same index scheme is used by
        /// the per-index queries below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10)]
        void Select(int index);
        /// <summary>
        /// Per-index queries. Each one returns one attribute of the engine at that index, without
        /// selecting it.
        /// </summary>
        [DispId(0x11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string EngineID(int index);
        /// <summary>
        /// Read-only: only a getter exists, so it takes a single vtable slot and any assignment
        /// fails to compile.
        /// </summary>
        [DispId(0x12)]
        int CountEngines
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x12)]
            get;
        }
        /// <summary>
        /// DispId 0x13 is 19. Like the other per-index string queries, the result is a BSTR that
        /// the marshaler copies into a managed string and then frees.
        /// </summary>
        [DispId(0x13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ModeName(int index);
        /// <summary>
        /// DispId 20 is written in decimal; it still falls between 0x13 (19) and 0x15 (21), so the
        /// ids stay consecutive despite the mixed notation.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string MfgName(int index);
        /// <summary>
        /// The order of attributes on a member means nothing to the compiler or to interop; only
        /// the member's position in the interface and its DispId matter.
        /// </summary>
        [DispId(0x15)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string ProductName(int index);
        /// <summary>
        /// ModeID sits at 0x16 and ModeName at 0x13, but FindEngine takes ModeID before ModeName,
        /// so its argument order does not follow these DispIds.
        /// </summary>
        [DispId(0x16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ModeID(int index);
        /// <summary>
        /// A null BSTR from the object arrives as a null managed string, so callers of the string
        /// queries need to handle null as well as empty.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x17)]
        string Speaker(int index);
        [DispId(0x18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Style(int index);
        /// <summary>
        /// Gender, age, features and the other int queries return raw engine codes. No enum is
        /// applied here, so callers must know the engine's meanings.
        /// </summary>
        [DispId(0x19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Gender(int index);
        /// <summary>
        /// The index goes in as a plain 32-bit int with no managed range check; if the COM call
        /// fails, its HRESULT is raised here as an exception rather than returned.
        /// </summary>
        [DispId(0x1a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Age(int index);
        [DispId(0x1b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Features(int index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1c)]
        int Interfaces(int index);
        /// <summary>
        /// Features at 0x1b and EngineFeatures at 0x1d are distinct queries with Interfaces between
        /// them; each returns its own raw int.
        /// </summary>
        [DispId(0x1d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int EngineFeatures(int index);
        /// <summary>
        /// DispId 30 is decimal and follows 0x1d (29). LanguageID returns an int, while Dialect,
        /// the next query, returns a string.
        /// </summary>
        [DispId(30)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int LanguageID(int index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1f)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Dialect(int index);
        /// <summary>
        /// RealTime and MinRealTime have setters but MaxRealTime has only a getter, so the three
        /// take five vtable slots in total.
        /// </summary>
        [DispId(0x20)]
        int RealTime
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20)]
            [param: In]
            set;
        }
        /// <summary>
        /// The single getter means MaxRealTime can be read but never assigned from C#.
        /// </summary>
        [DispId(0x21)]
        int MaxRealTime
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21)]
            get;
        }
        [DispId(0x22)]
        int MinRealTime
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x22)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x22)]
            [param: In]
            set;
        }
        /// <summary>
        /// Pause, reset and resume act on the audio destination, not on the queued text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x23)]
        void AudioPause();
        /// <summary>
        /// The audio calls take no arguments and return nothing; a failed HRESULT, raised as an
        /// exception, is the only sign that one did not succeed.
        /// </summary>
        [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AudioReset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        void AudioResume();
        /// <summary>
        /// The value is sent as a BSTR for the duration of the call; a null string goes across as a
        /// null BSTR, not an empty one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x26)]
        void Inject([MarshalAs(UnmanagedType.BStr)] string value);
        /// <summary>
        /// Tagged is a read-write int at 0x27; any 32-bit value passes through unchanged.
        /// </summary>
        [DispId(0x27)]
        int Tagged
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x27)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x27)]
            [param: In]
            set;
        }
        /// <summary>
        /// DispId 40 is decimal and follows 0x27 (39). charset and Flags go in as raw ints, and the
        /// result comes back as a new BSTR copied into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(40)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Phonemes(int charset, int Flags, [MarshalAs(UnmanagedType.BStr)] string input);
        /// <summary>
        /// The audio position comes back as two 32-bit halves. Combine them as ((long)hi &lt;&lt;
        /// 32) | (uint)lo. For example, hi=1 and lo=0 gives 4294967296.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x29)]
        void PosnGet(ref int hi, ref int lo);
        /// <summary>
        /// TextData takes the same characterset and Flags pair as Phonemes, in the same place
        /// before the text, but returns nothing.
        /// </summary>
        [DispId(0x2a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TextData(int characterset, int Flags, [MarshalAs(UnmanagedType.BStr)] string text);
        /// <summary>
        /// Only one InitAudioDest call should set the output. Each one picks a different kind of
        /// destination: a multimedia device id, a direct handle or an object, all passed as int.
        /// </summary>
        [DispId(0x2b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InitAudioDestMM(int deviceid);
        /// <summary>
        /// The dialog methods take a window handle as int. That is 32 bits, so the handle is
        /// truncated on a 64-bit process.
        /// </summary>
        [DispId(0x2c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        /// <summary>
        /// When the handle is held as an IntPtr, IntPtr.ToInt32 gives the int for this call, and on
        /// a 64-bit process it throws OverflowException if the value does not fit in 32 bits.
        /// </summary>
        [DispId(0x2d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GeneralDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        /// <summary>
        /// Same handle-then-title shape as AboutDlg and GeneralDlg; only the DispId, 0x2e, tells
        /// them apart to IDispatch.
        /// </summary>
        [DispId(0x2e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LexiconDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        /// <summary>
        /// Last of the four dialog calls, at 0x2f; each one occupies its own slot in declaration
        /// order.
        /// </summary>
        [DispId(0x2f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TranslateDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        /// <summary>
        /// Takes a desired value and a rank for each attribute, and returns the index of the
        /// best-matching engine. The argument order must match the COM signature exactly.
        /// </summary>
        [DispId(0x30), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int FindEngine([MarshalAs(UnmanagedType.BStr)] string EngineID, [MarshalAs(UnmanagedType.BStr)] string MfgName, [MarshalAs(UnmanagedType.BStr)] string ProductName, [MarshalAs(UnmanagedType.BStr)] string ModeID, [MarshalAs(UnmanagedType.BStr)] string ModeName, int LanguageID, [MarshalAs(UnmanagedType.BStr)] string Dialect, [MarshalAs(UnmanagedType.BStr)] string Speaker, [MarshalAs(UnmanagedType.BStr)] string Style, int Gender, int Age, int Features, int Interfaces, int EngineFeatures, int RankEngineID, int RankMfgName, int RankProductName, int RankModeID, int RankModeName, int RankLanguage, int RankDialect, int RankSpeaker, int RankStyle, int RankGender, int RankAge, int RankFeatures, int RankInterfaces, int RankEngineFeatures);
        /// <summary>
        /// The mouth properties from here through LipTension are 16-bit shorts at consecutive
        /// DispIds 0x31 to 0x38, with decimal 50 standing for 0x32 at MouthWidth.
        /// </summary>
        [DispId(0x31)]
        short MouthHeight
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x31)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x31)]
            [param: In]
            set;
        }
        [DispId(50)]
        short MouthWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(50)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(50)]
            [param: In]
            set;
        }
        [DispId(0x33)]
        short MouthUpturn
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x33)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x33)]
            [param: In]
            set;
        }
        /// <summary>
        /// Each of the eight mouth properties has a setter, so together they take sixteen vtable
        /// slots.
        /// </summary>
        [DispId(0x34)]
        short JawOpen
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x34)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x34)]
            [param: In]
            set;
        }
        [DispId(0x35)]
        short TeethUpperVisible
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x35)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x35)]
            [param: In]
            set;
        }
        [DispId(0x36)]
        short TeethLowerVisible
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x36)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x36)]
            [param: In]
            set;
        }
        [DispId(0x37)]
        short TonguePosn
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x37)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x37)]
            [param: In]
            set;
        }
        [DispId(0x38)]
        short LipTension
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x38)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x38)]
            [param: In]
            set;
        }
        /// <summary>
        /// CallBacksEnabled and MouthEnabled are shorts with setters, reached through the same
        /// property get and put path as the mouth values.
        /// </summary>
        [DispId(0x39)]
        short CallBacksEnabled
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x39)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x39)]
            [param: In]
            set;
        }
        [DispId(0x3a)]
        short MouthEnabled
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3a)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3a)]
            [param: In]
            set;
        }
        /// <summary>
        /// LastError and SuppressExceptions are ordinary properties. The interop layer raises an
        /// exception on any failed HRESULT by itself, whatever SuppressExceptions holds; only the
        /// HRESULT the object returns decides whether one is thrown.
        /// </summary>
        [DispId(0x3b)]
        int LastError
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3b)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3b)]
            [param: In]
            set;
        }
        /// <summary>
        /// DispId 60 is decimal, following 0x3b (59).
        /// </summary>
        [DispId(60)]
        short SuppressExceptions
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(60)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(60)]
            [param: In]
            set;
        }
        /// <summary>
        /// Speaking has a setter as well as a getter, so it takes two slots like the other short
        /// properties.
        /// </summary>
        [DispId(0x3d)]
        short Speaking
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3d)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3d)]
            [param: In]
            set;
        }
        /// <summary>
        /// LastWordPosition is a 32-bit int, so a value past 2147483647 cannot be represented here.
        /// </summary>
        [DispId(0x3e)]
        int LastWordPosition
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3e)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3e)]
            [param: In]
            set;
        }
        /// <summary>
        /// LipType is a short at 0x3f, the last of the 16-bit properties before the pronunciation
        /// call.
        /// </summary>
        [DispId(0x3f)]
        short LipType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3f)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3f)]
            [param: In]
            set;
        }
        /// <summary>
        /// Pronounce, PartOfSpeech and EngineInfo are out values written through ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x40)]
        void GetPronunciation(int charset, [MarshalAs(UnmanagedType.BStr)] string text, int Sense, [MarshalAs(UnmanagedType.BStr)] ref string Pronounce, ref int PartOfSpeech, [MarshalAs(UnmanagedType.BStr)] ref string EngineInfo);
        /// <summary>
        /// Declared at 0x41, well apart from InitAudioDestMM at 0x2b; the value is an int, so like
        /// the window handles it carries at most 32 bits.
        /// </summary>
        [DispId(0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InitAudioDestDirect(int direct);
        /// <summary>
        /// The getter returns a BSTR converted to a managed string, and the setter sends a one-way
        /// BSTR; assigning null sends a null BSTR.
        /// </summary>
        [DispId(0x42)]
        string Sayit
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x42)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x42)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// The @ prefix lets the keyword object serve as the parameter name; the value passed is a
        /// plain int, not a managed object reference.
        /// </summary>
        [DispId(0x43), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InitAudioDestObject(int @object);
        /// <summary>
        /// Same string property shape as Sayit: BSTR out on get, a one-way BSTR in on set.
        /// </summary>
        [DispId(0x44)]
        string FileName
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x44)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x44)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// CurrentMode is a read-write int at 0x45; setting it is a single put call with no managed
        /// check.
        /// </summary>
        [DispId(0x45)]
        int CurrentMode
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x45)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x45)]
            [param: In]
            set;
        }
        /// <summary>
        /// Read-only int, so the handle read here is only 32 bits; turning it into an IntPtr with
        /// new IntPtr(value) sign-extends it on a 64-bit process.
        /// </summary>
        [DispId(70)]
        int hWnd
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(70)]
            get;
        }
        /// <summary>
        /// Find takes the whole ranking as one BSTR instead of FindEngine's 28 separate arguments
        /// (14 values and 14 ranks), and likewise returns an int.
        /// </summary>
        [DispId(0x47), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Find([MarshalAs(UnmanagedType.BStr)] string RankList);
        /// <summary>
        /// The left channel's trio sits at 0x48 to 0x4a (72 to 74), and here too Min comes before
        /// Max, as for the right channel.
        /// </summary>
        [DispId(0x48)]
        int VolumeLeft
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x48)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x48)]
            [param: In]
            set;
        }
        [DispId(0x49)]
        int MinVolumeLeft
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x49)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x49)]
            [param: In]
            set;
        }
        [DispId(0x4a)]
        int MaxVolumeLeft
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4a)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4a)]
            [param: In]
            set;
        }
        /// <summary>
        /// AudioDest is read-only: only a getter, so only one slot.
        /// </summary>
        [DispId(0x4b)]
        int AudioDest
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4b)]
            get;
        }
        /// <summary>
        /// Attributes is an indexed property written as two SpecialName methods sharing DispId
        /// 0x4c; since C# cannot declare a named indexed property, callers call
        /// get_Attributes(attrib) and set_Attributes(attrib, value) directly.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4c)]
        int get_Attributes(int Attrib);
        /// <summary>
        /// The index comes first and the new value last, following the COM property-put rule that
        /// the assigned value is the final argument.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4c)]
        void set_Attributes(int Attrib, [In] int pVal);
        /// <summary>
        /// AttributeString is an indexed COM property. Its getter and setter share DispId 0x4d and
        /// are told apart by SpecialName.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4d)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AttributeString(int Attrib);
        /// <summary>
        /// pVal is one-way and sent as a BSTR only for the call; the marshaler frees it once the
        /// call returns.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4d)]
        void set_AttributeString(int Attrib, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// AttributeMemory passes size by ref. The memory itself is given as an int address, so it
        /// only fits a 32-bit process.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4e), SpecialName]
        int get_AttributeMemory(int Attrib, ref int size);
        /// <summary>
        /// size is passed by ref on the setter too, so the object can write back through it; pVal
        /// is last, as in the other property puts.
        /// </summary>
        [DispId(0x4e), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_AttributeMemory(int Attrib, ref int size, [In] int pVal);
        /// <summary>
        /// lex is uint here but int in the other Lex methods. The types follow each COM signature
        /// and must not be unified.
        /// </summary>
        [DispId(0x4f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LexAddTo(uint lex, int charset, [MarshalAs(UnmanagedType.BStr)] string text, [MarshalAs(UnmanagedType.BStr)] string Pronounce, int PartOfSpeech, int EngineInfo, int engineinfosize);
        /// <summary>
        /// DispId 80 is decimal, following 0x4f. Pronounce, PartOfSpeech, EngineInfo and
        /// sizeofengineinfo come back through ref; unlike GetPronunciation, EngineInfo here is an
        /// int with a separate size, not a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(80)]
        void LexGetFrom(int lex, int charset, [MarshalAs(UnmanagedType.BStr)] string text, int Sense, [MarshalAs(UnmanagedType.BStr)] ref string Pronounce, ref int PartOfSpeech, ref int EngineInfo, ref int sizeofengineinfo);
        /// <summary>
        /// Shares lex, text and Sense with LexGetFrom but takes no charset argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x51)]
        void LexRemoveFrom(int lex, [MarshalAs(UnmanagedType.BStr)] string text, int Sense);
        /// <summary>
        /// Because pdw is ref, C# requires the caller to pass an assigned int variable, and the
        /// object can write its result back through it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x52)]
        void QueryLexicons(int f, ref int pdw);
        /// <summary>
        /// Last member, so it holds the final vtable slot; a member added anywhere but after it
        /// would move existing slots and break early-bound callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x53)]
        void ChangeSpelling(int lex, [MarshalAs(UnmanagedType.BStr)] string stringa, [MarshalAs(UnmanagedType.BStr)] string stringb);
    }
}
