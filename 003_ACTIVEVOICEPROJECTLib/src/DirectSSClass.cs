namespace ACTIVEVOICEPROJECTLib {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// COM class wrapper for the speech engine control; members are extern and dispatched to the
    /// control by DispId, so each DispId must match the control's dispatch table or calls reach the
    /// wrong method.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport()]
    [Guid("EEE78591-FE22-11D0-8BEF-0060081841DE")]
    [ComSourceInterfaces("ACTIVEVOICEPROJECTLib._DirectSSEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    public class DirectSSClass : IDirectSS, DirectSS, _DirectSSEvents_Event {
        
        [DispId(6)]
        public virtual extern void Speak([MarshalAs(UnmanagedType.BStr)] string text);
        
        /// <summary>
        /// The index chooses an engine in the same numbering used by the per-index description
        /// members below.
        /// </summary>
        [DispId(16)]
        public virtual extern void Select(int index);
        
        [DispId(17)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string EngineID(int index);
        
        [DispId(19)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ModeName(int index);
        
        [DispId(20)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string MfgName(int index);
        
        [DispId(21)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ProductName(int index);
        
        [DispId(22)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ModeID(int index);
        
        [DispId(23)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Speaker(int index);
        
        [DispId(24)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Style(int index);
        
        [DispId(25)]
        public virtual extern int Gender(int index);
        
        [DispId(26)]
        public virtual extern int Age(int index);
        
        [DispId(27)]
        public virtual extern int Features(int index);
        
        [DispId(28)]
        public virtual extern int Interfaces(int index);
        
        [DispId(29)]
        public virtual extern int EngineFeatures(int index);
        
        [DispId(30)]
        public virtual extern int LanguageID(int index);
        
        [DispId(31)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Dialect(int index);
        
        [DispId(35)]
        public virtual extern void AudioPause();
        
        [DispId(36)]
        public virtual extern void AudioReset();
        
        [DispId(37)]
        public virtual extern void AudioResume();
        
        [DispId(38)]
        public virtual extern void Inject([MarshalAs(UnmanagedType.BStr)] string value);
        
        [DispId(40)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Phonemes(int charset, int Flags, [MarshalAs(UnmanagedType.BStr)] string input);
        
        /// <summary>
        /// Reports the position as two 32-bit halves; combine them as ((long)hi &lt;&lt; 32) |
        /// (uint)lo, so hi 1 and lo 5 give 4294967301.
        /// </summary>
        [DispId(41)]
        public virtual extern void PosnGet(ref int hi, ref int lo);
        
        [DispId(42)]
        public virtual extern void TextData(int characterset, int Flags, [MarshalAs(UnmanagedType.BStr)] string text);
        
        [DispId(43)]
        public virtual extern void InitAudioDestMM(int deviceid);
        
        /// <summary>
        /// hWnd is a 32-bit int, so a window handle must be narrowed to int before it is passed;
        /// the same applies to the other dialog methods.
        /// </summary>
        [DispId(44)]
        public virtual extern void AboutDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        
        [DispId(45)]
        public virtual extern void GeneralDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        
        [DispId(46)]
        public virtual extern void LexiconDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        
        [DispId(47)]
        public virtual extern void TranslateDlg(int hWnd, [MarshalAs(UnmanagedType.BStr)] string title);
        
        /// <summary>
        /// Arguments are positional for the COM call, so each criterion must stay paired with its
        /// matching Rank argument in this exact order.
        /// </summary>
        [DispId(48)]
        public virtual extern int FindEngine([MarshalAs(UnmanagedType.BStr)] string EngineID, [MarshalAs(UnmanagedType.BStr)] string MfgName, [MarshalAs(UnmanagedType.BStr)] string ProductName, [MarshalAs(UnmanagedType.BStr)] string ModeID, [MarshalAs(UnmanagedType.BStr)] string ModeName, int LanguageID, [MarshalAs(UnmanagedType.BStr)] string Dialect, [MarshalAs(UnmanagedType.BStr)] string Speaker, [MarshalAs(UnmanagedType.BStr)] string Style, int Gender, int Age, int Features, int Interfaces, int EngineFeatures, int RankEngineID, int RankMfgName, int RankProductName, int RankModeID, int RankModeName, int RankLanguage, int RankDialect, int RankSpeaker, int RankStyle, int RankGender, int RankAge, int RankFeatures, int RankInterfaces, int RankEngineFeatures);
        
        /// <summary>
        /// Pronounce, PartOfSpeech and EngineInfo are passed by reference so the control can write
        /// the lookup results back into them.
        /// </summary>
        [DispId(64)]
        public virtual extern void GetPronunciation(int charset, [MarshalAs(UnmanagedType.BStr)] string text, int Sense, [MarshalAs(UnmanagedType.BStr)] ref string Pronounce, ref int PartOfSpeech, [MarshalAs(UnmanagedType.BStr)] ref string EngineInfo);
        
        [DispId(65)]
        public virtual extern void InitAudioDestDirect(int direct);
        
        /// <summary>
        /// Declared as a 32-bit int, so whatever identifies the destination object must fit in that
        /// width.
        /// </summary>
        [DispId(67)]
        public virtual extern void InitAudioDestObject(int @object);
        
        [DispId(71)]
        public virtual extern int Find([MarshalAs(UnmanagedType.BStr)] string RankList);
        
        [SpecialName]
        [DispId(77)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AttributeString(int Attrib);
        
        /// <summary>
        /// Shares DispId 77 with the getter because both are the accessor pair of one indexed
        /// property keyed by Attrib.
        /// </summary>
        [SpecialName]
        [DispId(77)]
        public virtual extern void set_AttributeString(int Attrib, [MarshalAs(UnmanagedType.BStr), In()] string pVal);
        
        /// <summary>
        /// Returns the attribute as an int and reports its byte count through size, so callers must
        /// supply a variable for size even when they only want the value.
        /// </summary>
        [SpecialName]
        [DispId(78)]
        public virtual extern int get_AttributeMemory(int Attrib, ref int size);
        
        /// <summary>
        /// Shares DispId 78 with the getter; size is passed by reference so the control can read
        /// and update the byte count alongside the value.
        /// </summary>
        [SpecialName]
        [DispId(78)]
        public virtual extern void set_AttributeMemory(int Attrib, ref int size, [In()] int pVal);
        
        /// <summary>
        /// Takes lex as uint while the other lexicon members take int, so a value built for one may
        /// need a cast for the other.
        /// </summary>
        [DispId(79)]
        public virtual extern void LexAddTo(uint lex, int charset, [MarshalAs(UnmanagedType.BStr)] string text, [MarshalAs(UnmanagedType.BStr)] string Pronounce, int PartOfSpeech, int EngineInfo, int engineinfosize);
        
        /// <summary>
        /// Pronounce, PartOfSpeech, EngineInfo and sizeofengineinfo are passed by reference so the
        /// control can write results back into them.
        /// </summary>
        [DispId(80)]
        public virtual extern void LexGetFrom(int lex, int charset, [MarshalAs(UnmanagedType.BStr)] string text, int Sense, [MarshalAs(UnmanagedType.BStr)] ref string Pronounce, ref int PartOfSpeech, ref int EngineInfo, ref int sizeofengineinfo);
        
        [DispId(81)]
        public virtual extern void LexRemoveFrom(int lex, [MarshalAs(UnmanagedType.BStr)] string text, int Sense);
        
        [DispId(82)]
        public virtual extern void QueryLexicons(int f, ref int pdw);
        
        [DispId(83)]
        public virtual extern void ChangeSpelling(int lex, [MarshalAs(UnmanagedType.BStr)] string stringa, [MarshalAs(UnmanagedType.BStr)] string stringb);
    }
}
