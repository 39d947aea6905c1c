/*
 * Gives .NET code the speech engine's COM class with no managed bodies: the runtime carries each
 * call to the control and marshals strings as BSTRs. A property that can be read and written is
 * one get/set pair sharing a DispId. The attributes keyed by number appear as get_ and set_
 * methods, marked SpecialName, that share a DispId in the same way. ComSourceInterfaces names
 * _DirectSSEvents as the interface through which the control raises the extern events at the end.
 * Because the class is ComImport, a lookup of types by this Guid that skips imported types, as
 * AxHost's CreateHandle does, passes it over for a non-imported type with the same Guid, such as
 * SpeechControl.
 */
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
        
        /// <summary>
        /// A 16-bit short, like Initialized, the mouth properties and the other short members here.
        /// An int must be cast to short before it is assigned, and values outside -32768 to 32767
        /// do not fit.
        /// </summary>
        [DispId(1)]
        public virtual extern short debug {
            // Each accessor repeats the property's DispId, so the get and the put reach the same
            // member of the control. Giving them different ids would split one property in two.
            [DispId(1)]
            get;
            // [param: In()] marks the assigned value as travelling only into the control.
            [DispId(1)]
            [param: In()]
            set;
        }
        
        [DispId(2)]
        public virtual extern short Initialized {
            [DispId(2)]
            get;
            [DispId(2)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The text goes as a single BSTR. Sayit's setter takes a string the same way, and TextData
        /// puts a character set and flags in front of it.
        /// </summary>
        [DispId(6)]
        public virtual extern void Speak([MarshalAs(UnmanagedType.BStr)] string text);
        
        /// <summary>
        /// Pitch and its two bounds, MaxPitch and MinPitch, are separate int properties with their
        /// own DispIds and setters. Nothing on this side ties a Pitch value to the bounds, so any
        /// range check happens in the control. Speed and the volumes use the same layout.
        /// </summary>
        [DispId(7)]
        public virtual extern int Pitch {
            [DispId(7)]
            get;
            [DispId(7)]
            [param: In()]
            set;
        }
        
        [DispId(8)]
        public virtual extern int MaxPitch {
            [DispId(8)]
            get;
            [DispId(8)]
            [param: In()]
            set;
        }
        
        [DispId(9)]
        public virtual extern int MinPitch {
            [DispId(9)]
            get;
            [DispId(9)]
            [param: In()]
            set;
        }
        
        [DispId(10)]
        public virtual extern int Speed {
            [DispId(10)]
            get;
            [DispId(10)]
            [param: In()]
            set;
        }
        
        [DispId(11)]
        public virtual extern int MaxSpeed {
            [DispId(11)]
            get;
            [DispId(11)]
            [param: In()]
            set;
        }
        
        [DispId(12)]
        public virtual extern int MinSpeed {
            [DispId(12)]
            get;
            [DispId(12)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The right channel's volume and its bounds use DispIds 13 to 15, while the left channel's
        /// use 72 to 74 further down. The two sides are read and set independently.
        /// </summary>
        [DispId(13)]
        public virtual extern int VolumeRight {
            [DispId(13)]
            get;
            [DispId(13)]
            [param: In()]
            set;
        }
        
        [DispId(14)]
        public virtual extern int MinVolumeRight {
            [DispId(14)]
            get;
            [DispId(14)]
            [param: In()]
            set;
        }
        
        [DispId(15)]
        public virtual extern int MaxVolumeRight {
            [DispId(15)]
            get;
            [DispId(15)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The index chooses an engine in the same numbering used by the per-index description
        /// members below.
        /// </summary>
        [DispId(16)]
        public virtual extern void Select(int index);
        
        /// <summary>
        /// EngineID and the other per-index queries that return text mark the return as BStr, so
        /// the runtime turns the control's BSTR into a string. A null BSTR gives null.
        /// </summary>
        [DispId(17)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string EngineID(int index);
        
        /// <summary>
        /// Only a getter is declared, so the count can be read but never assigned.
        /// </summary>
        [DispId(18)]
        public virtual extern int CountEngines {
            [DispId(18)]
            get;
        }
        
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
        
        /// <summary>
        /// Gender through LanguageID return plain ints, so their results need no MarshalAs and
        /// arrive as the 32-bit value the control gives.
        /// </summary>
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
        
        /// <summary>
        /// RealTime and MinRealTime can be set. MaxRealTime below declares only a getter, so that
        /// bound can be read but never assigned from .NET.
        /// </summary>
        [DispId(32)]
        public virtual extern int RealTime {
            [DispId(32)]
            get;
            [DispId(32)]
            [param: In()]
            set;
        }
        
        [DispId(33)]
        public virtual extern int MaxRealTime {
            [DispId(33)]
            get;
        }
        
        [DispId(34)]
        public virtual extern int MinRealTime {
            [DispId(34)]
            get;
            [DispId(34)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// AudioPause, AudioReset and AudioResume take no arguments and return nothing, so a
        /// failure the control reports as an HRESULT reaches the caller as an exception.
        /// </summary>
        [DispId(35)]
        public virtual extern void AudioPause();
        
        [DispId(36)]
        public virtual extern void AudioReset();
        
        [DispId(37)]
        public virtual extern void AudioResume();
        
        /// <summary>
        /// The value is one BSTR handed to the control as it is, with no check or conversion on
        /// this side.
        /// </summary>
        [DispId(38)]
        public virtual extern void Inject([MarshalAs(UnmanagedType.BStr)] string value);
        
        [DispId(39)]
        public virtual extern int Tagged {
            [DispId(39)]
            get;
            [DispId(39)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Returns its result as a BSTR rather than through a ref argument. GetPronunciation, by
        /// contrast, writes its pronunciation into Pronounce.
        /// </summary>
        [DispId(40)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Phonemes(int charset, int Flags, [MarshalAs(UnmanagedType.BStr)] string input);
        
        /// <summary>
        /// Reports the position as two 32-bit halves; combine them as ((long)hi &lt;&lt; 32) |
        /// (uint)lo, so hi 1 and lo 5 give 4294967301.
        /// </summary>
        [DispId(41)]
        public virtual extern void PosnGet(ref int hi, ref int lo);
        
        /// <summary>
        /// characterset and Flags come before the text, in the same order as Phonemes' charset and
        /// Flags.
        /// </summary>
        [DispId(42)]
        public virtual extern void TextData(int characterset, int Flags, [MarshalAs(UnmanagedType.BStr)] string text);
        
        /// <summary>
        /// InitAudioDestMM, InitAudioDestDirect and InitAudioDestObject each take one int.
        /// AudioDest further down has only a getter, so these three methods are the only members
        /// here that take a destination.
        /// </summary>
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
        /// MouthHeight through LipTension are 16-bit values under consecutive DispIds 49 to 56,
        /// each with a getter and a setter.
        /// </summary>
        [DispId(49)]
        public virtual extern short MouthHeight {
            [DispId(49)]
            get;
            [DispId(49)]
            [param: In()]
            set;
        }
        
        [DispId(50)]
        public virtual extern short MouthWidth {
            [DispId(50)]
            get;
            [DispId(50)]
            [param: In()]
            set;
        }
        
        [DispId(51)]
        public virtual extern short MouthUpturn {
            [DispId(51)]
            get;
            [DispId(51)]
            [param: In()]
            set;
        }
        
        [DispId(52)]
        public virtual extern short JawOpen {
            [DispId(52)]
            get;
            [DispId(52)]
            [param: In()]
            set;
        }
        
        [DispId(53)]
        public virtual extern short TeethUpperVisible {
            [DispId(53)]
            get;
            [DispId(53)]
            [param: In()]
            set;
        }
        
        [DispId(54)]
        public virtual extern short TeethLowerVisible {
            [DispId(54)]
            get;
            [DispId(54)]
            [param: In()]
            set;
        }
        
        [DispId(55)]
        public virtual extern short TonguePosn {
            [DispId(55)]
            get;
            [DispId(55)]
            [param: In()]
            set;
        }
        
        [DispId(56)]
        public virtual extern short LipTension {
            [DispId(56)]
            get;
            [DispId(56)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// CallBacksEnabled and MouthEnabled are shorts as well, so a C# bool has to be converted
        /// to a number before it is assigned.
        /// </summary>
        [DispId(57)]
        public virtual extern short CallBacksEnabled {
            [DispId(57)]
            get;
            [DispId(57)]
            [param: In()]
            set;
        }
        
        [DispId(58)]
        public virtual extern short MouthEnabled {
            [DispId(58)]
            get;
            [DispId(58)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// LastError is declared with a setter as well as a getter, so callers can write it, not
        /// only read it.
        /// </summary>
        [DispId(59)]
        public virtual extern int LastError {
            [DispId(59)]
            get;
            [DispId(59)]
            [param: In()]
            set;
        }
        
        [DispId(60)]
        public virtual extern short SuppressExceptions {
            [DispId(60)]
            get;
            [DispId(60)]
            [param: In()]
            set;
        }
        
        [DispId(61)]
        public virtual extern short Speaking {
            [DispId(61)]
            get;
            [DispId(61)]
            [param: In()]
            set;
        }
        
        [DispId(62)]
        public virtual extern int LastWordPosition {
            [DispId(62)]
            get;
            [DispId(62)]
            [param: In()]
            set;
        }
        
        [DispId(63)]
        public virtual extern short LipType {
            [DispId(63)]
            get;
            [DispId(63)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Pronounce, PartOfSpeech and EngineInfo are passed by reference so the control can write
        /// the lookup results back into them.
        /// </summary>
        [DispId(64)]
        public virtual extern void GetPronunciation(int charset, [MarshalAs(UnmanagedType.BStr)] string text, int Sense, [MarshalAs(UnmanagedType.BStr)] ref string Pronounce, ref int PartOfSpeech, [MarshalAs(UnmanagedType.BStr)] ref string EngineInfo);
        
        [DispId(65)]
        public virtual extern void InitAudioDestDirect(int direct);
        
        /// <summary>
        /// MarshalAs sits on the getter's return and the setter's parameter because the attribute
        /// cannot be placed on a property itself.
        /// </summary>
        [DispId(66)]
        public virtual extern string Sayit {
            [DispId(66)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(66)]
            [param: MarshalAs(UnmanagedType.BStr), In()]
            set;
        }
        
        /// <summary>
        /// Declared as a 32-bit int, so whatever identifies the destination object must fit in that
        /// width.
        /// </summary>
        [DispId(67)]
        public virtual extern void InitAudioDestObject(int @object);
        
        /// <summary>
        /// Marshalled the same way as Sayit, with MarshalAs on each accessor. A null string goes to
        /// the control as a null BSTR.
        /// </summary>
        [DispId(68)]
        public virtual extern string FileName {
            [DispId(68)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(68)]
            [param: MarshalAs(UnmanagedType.BStr), In()]
            set;
        }
        
        /// <summary>
        /// Read and written as an int, the same type that Select and the per-index members take for
        /// their index.
        /// </summary>
        [DispId(69)]
        public virtual extern int CurrentMode {
            [DispId(69)]
            get;
            [DispId(69)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Read-only and a 32-bit int, the same type the dialog methods take for their hWnd
        /// argument. This value can therefore be passed to them without a cast.
        /// </summary>
        [DispId(70)]
        public virtual extern int hWnd {
            [DispId(70)]
            get;
        }
        
        /// <summary>
        /// Takes all its criteria in one BSTR and returns an int. FindEngine instead takes each
        /// criterion as a separate positional argument.
        /// </summary>
        [DispId(71)]
        public virtual extern int Find([MarshalAs(UnmanagedType.BStr)] string RankList);
        
        [DispId(72)]
        public virtual extern int VolumeLeft {
            [DispId(72)]
            get;
            [DispId(72)]
            [param: In()]
            set;
        }
        
        [DispId(73)]
        public virtual extern int MinVolumeLeft {
            [DispId(73)]
            get;
            [DispId(73)]
            [param: In()]
            set;
        }
        
        [DispId(74)]
        public virtual extern int MaxVolumeLeft {
            [DispId(74)]
            get;
            [DispId(74)]
            [param: In()]
            set;
        }
        
        [DispId(75)]
        public virtual extern int AudioDest {
            [DispId(75)]
            get;
        }
        
        /// <summary>
        /// With no property declaration, this indexed attribute is reached only by calling
        /// get_Attributes and set_Attributes. Both carry DispId 76, and Attrib picks the attribute.
        /// </summary>
        [SpecialName]
        [DispId(76)]
        public virtual extern int get_Attributes(int Attrib);
        
        /// <summary>
        /// pVal comes after the key because in a COM indexed property put the new value is always
        /// the last argument. Swapping the two would send the value as the key.
        /// </summary>
        [SpecialName]
        [DispId(76)]
        public virtual extern void set_Attributes(int Attrib, [In()] int pVal);
        
        /// <summary>
        /// Same pattern as get_Attributes, under DispId 77, but the value is marshalled as a BSTR.
        /// </summary>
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
        
        /// <summary>
        /// Unlike LexAddTo and LexGetFrom, this takes no charset: the entry is named by lex, text
        /// and Sense alone.
        /// </summary>
        [DispId(81)]
        public virtual extern void LexRemoveFrom(int lex, [MarshalAs(UnmanagedType.BStr)] string text, int Sense);
        
        /// <summary>
        /// The result comes back through pdw, passed by reference, and the method itself returns
        /// nothing. As a C# ref argument, pdw must be assigned before the call.
        /// </summary>
        [DispId(82)]
        public virtual extern void QueryLexicons(int f, ref int pdw);
        
        [DispId(83)]
        public virtual extern void ChangeSpelling(int lex, [MarshalAs(UnmanagedType.BStr)] string stringa, [MarshalAs(UnmanagedType.BStr)] string stringb);
        
        /// <summary>
        /// The events of _DirectSSEvents_Event; the runtime hands each add and remove on to
        /// _DirectSSEvents_EventProvider.
        /// </summary>
        public virtual extern event _DirectSSEvents_ClickInEventHandler ClickIn;
        
        public virtual extern event _DirectSSEvents_ClickOutEventHandler ClickOut;
        
        public virtual extern event _DirectSSEvents_AudioStartEventHandler AudioStart;
        
        public virtual extern event _DirectSSEvents_AudioStopEventHandler AudioStop;
        
        public virtual extern event _DirectSSEvents_AttribChangedEventHandler AttribChanged;
        
        public virtual extern event _DirectSSEvents_VisualEventHandler Visual;
        
        public virtual extern event _DirectSSEvents_WordPositionEventHandler WordPosition;
        
        public virtual extern event _DirectSSEvents_BookMarkEventHandler BookMark;
        
        public virtual extern event _DirectSSEvents_TextDataStartedEventHandler TextDataStarted;
        
        public virtual extern event _DirectSSEvents_TextDataDoneEventHandler TextDataDone;
        
        public virtual extern event _DirectSSEvents_ActiveVoiceStartupEventHandler ActiveVoiceStartup;
        
        public virtual extern event _DirectSSEvents_DebuggingEventHandler Debugging;
        
        public virtual extern event _DirectSSEvents_ErrorEventHandler Error;
        
        public virtual extern event _DirectSSEvents_warningEventHandler warning;
        
        public virtual extern event _DirectSSEvents_VisualFutureEventHandler VisualFuture;
    }
}
