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
        /// Queues text for speaking. The string is passed to COM as a BSTR.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Speak([MarshalAs(UnmanagedType.BStr)] string text);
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
        [DispId(0x13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ModeName(int index);
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string MfgName(int index);
        [DispId(0x15)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string ProductName(int index);
        [DispId(0x16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ModeID(int index);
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
        [DispId(0x1a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Age(int index);
        [DispId(0x1b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Features(int index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1c)]
        int Interfaces(int index);
        [DispId(0x1d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int EngineFeatures(int index);
        [DispId(30)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int LanguageID(int index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1f)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Dialect(int index);
        /// <summary>
        /// Pause, reset and resume act on the audio destination, not on the queued text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x23)]
        void AudioPause();
        [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AudioReset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        void AudioResume();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x26)]
        void Inject([MarshalAs(UnmanagedType.BStr)] string value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(40)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Phonemes(int charset, int Flags, [MarshalAs(UnmanagedType.BStr)] string input);
        /// <summary>
        /// The audio position comes back as two 32-bit halves. Combine them as ((long)hi &lt;&lt;
        /// 32) | (uint)lo. For example, hi=1 and lo=0 gives 4294967296.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x29)]
        void PosnGet(ref int hi, ref int lo);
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
        [DispId(0x2d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GeneralDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        [DispId(0x2e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LexiconDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        [DispId(0x2f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TranslateDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        /// <summary>
        /// Takes a desired value and a rank for each attribute, and returns the index of the
        /// best-matching engine. The argument order must match the COM signature exactly.
        /// </summary>
        [DispId(0x30), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int FindEngine([MarshalAs(UnmanagedType.BStr)] string EngineID, [MarshalAs(UnmanagedType.BStr)] string MfgName, [MarshalAs(UnmanagedType.BStr)] string ProductName, [MarshalAs(UnmanagedType.BStr)] string ModeID, [MarshalAs(UnmanagedType.BStr)] string ModeName, int LanguageID, [MarshalAs(UnmanagedType.BStr)] string Dialect, [MarshalAs(UnmanagedType.BStr)] string Speaker, [MarshalAs(UnmanagedType.BStr)] string Style, int Gender, int Age, int Features, int Interfaces, int EngineFeatures, int RankEngineID, int RankMfgName, int RankProductName, int RankModeID, int RankModeName, int RankLanguage, int RankDialect, int RankSpeaker, int RankStyle, int RankGender, int RankAge, int RankFeatures, int RankInterfaces, int RankEngineFeatures);
        /// <summary>
        /// Pronounce, PartOfSpeech and EngineInfo are out values written through ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x40)]
        void GetPronunciation(int charset, [MarshalAs(UnmanagedType.BStr)] string text, int Sense, [MarshalAs(UnmanagedType.BStr)] ref string Pronounce, ref int PartOfSpeech, [MarshalAs(UnmanagedType.BStr)] ref string EngineInfo);
        [DispId(0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InitAudioDestDirect(int direct);
        [DispId(0x43), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InitAudioDestObject(int @object);
        [DispId(0x47), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Find([MarshalAs(UnmanagedType.BStr)] string RankList);
        /// <summary>
        /// AttributeString is an indexed COM property. Its getter and setter share DispId 0x4d and
        /// are told apart by SpecialName.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4d)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AttributeString(int Attrib);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4d)]
        void set_AttributeString(int Attrib, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// AttributeMemory passes size by ref. The memory itself is given as an int address, so it
        /// only fits a 32-bit process.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4e), SpecialName]
        int get_AttributeMemory(int Attrib, ref int size);
        [DispId(0x4e), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_AttributeMemory(int Attrib, ref int size, [In] int pVal);
        /// <summary>
        /// lex is uint here but int in the other Lex methods. The types follow each COM signature
        /// and must not be unified.
        /// </summary>
        [DispId(0x4f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LexAddTo(uint lex, int charset, [MarshalAs(UnmanagedType.BStr)] string text, [MarshalAs(UnmanagedType.BStr)] string Pronounce, int PartOfSpeech, int EngineInfo, int engineinfosize);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(80)]
        void LexGetFrom(int lex, int charset, [MarshalAs(UnmanagedType.BStr)] string text, int Sense, [MarshalAs(UnmanagedType.BStr)] ref string Pronounce, ref int PartOfSpeech, ref int EngineInfo, ref int sizeofengineinfo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x51)]
        void LexRemoveFrom(int lex, [MarshalAs(UnmanagedType.BStr)] string text, int Sense);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x52)]
        void QueryLexicons(int f, ref int pdw);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x53)]
        void ChangeSpelling(int lex, [MarshalAs(UnmanagedType.BStr)] string stringa, [MarshalAs(UnmanagedType.BStr)] string stringb);
    }
}
