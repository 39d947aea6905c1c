// Stand-in for the speech control (the ActiveX control with clsid eee78591-fe22-11d0-8bef-0060081841de),
// which this machine does not have. It speaks through Debian's espeak-ng: the engines are the
// voices of `espeak-ng --voices`, speech comes from `espeak-ng --stdout`, phonemes from
// `espeak-ng -q -x`. The control's mouth drawing is not rebuilt: its area stays blank, and the
// Visual, VisualFuture, BookMark and click events are never raised.
// It is a connection-point container with one connection point, for _DirectSSEvents.
namespace Stubs.ActiveVoice
{
    using System;
    using System.Collections.Generic;
    using System.Diagnostics;
    using System.Globalization;
    using System.IO;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Text;
    using System.Text.RegularExpressions;
    using System.Threading.Tasks;
    using System.Windows.Forms;
    using ACTIVEVOICEPROJECTLib;

    [Guid("eee78591-fe22-11d0-8bef-0060081841de")]
    public class SpeechControl : IDirectSS, UCOMIConnectionPointContainer
    {
        private const int WavHeader = 44;

        /// <summary>
        /// The per-index queries that FindEngine and Find match engines by, in FindEngine's order.
        /// </summary>
        private static readonly string[] Criteria = { "EngineID", "MfgName", "ProductName", "ModeID", "ModeName", "LanguageID", "Dialect", "Speaker", "Style", "Gender", "Age", "Features", "Interfaces", "EngineFeatures" };

        /// <summary>
        /// One line of `espeak-ng --voices`: Pty, Language, Age/Gender, VoiceName, File.
        /// </summary>
        private readonly List<string[]> engines = new List<string[]>();

        private readonly string productName = "";

        private readonly EventPoint events;

        private readonly List<string> queue = new List<string>();

        private readonly Dictionary<int, int> attributes = new Dictionary<int, int>();

        private readonly Dictionary<int, string> attributeStrings = new Dictionary<int, string>();

        private readonly Dictionary<int, int[]> attributeMemory = new Dictionary<int, int[]>();

        private readonly SortedDictionary<int, Dictionary<string, object[]>> lexicons = new SortedDictionary<int, Dictionary<string, object[]>>();

        private readonly Dictionary<string, string> spellings = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);

        private int current = 1;

        private int speed = 175;

        private int pitch = 50;

        private int volumeLeft = 100;

        private int volumeRight = 100;

        /// <summary>
        /// Bytes of audio data produced so far.
        /// </summary>
        private long position;

        private bool paused;

        private string sayit;

        private Form dialog;

        public SpeechControl()
        {
            this.events = new EventPoint(this);
            byte[] voices = this.Run("--voices", "");
            if (voices != null)
            {
                string[] lines = Encoding.UTF8.GetString(voices).Split('\n');
                foreach (string line in lines.Skip(1))
                {
                    string[] columns = line.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                    if (columns.Length >= 5)
                    {
                        this.engines.Add(columns);
                    }
                }
                string version = Encoding.UTF8.GetString(this.Run("--version", "") ?? new byte[0]);
                int dataAt = version.IndexOf("Data at");
                this.productName = (dataAt < 0 ? version : version.Substring(0, dataAt)).Trim();
                this.Initialized = 1;
            }
            this.MaxSpeed = 450;
            this.MinSpeed = 80;
            this.MaxPitch = 99;
            this.MaxVolumeLeft = 200;
            this.MaxVolumeRight = 200;
        }

        public short debug { get; set; }

        public short Initialized { get; set; }

        public int Pitch
        {
            get { return this.pitch; }
            set { this.pitch = value; this.Changed(7); }
        }

        public int MaxPitch { get; set; }

        public int MinPitch { get; set; }

        public int Speed
        {
            get { return this.speed; }
            set { this.speed = value; this.Changed(10); }
        }

        public int MaxSpeed { get; set; }

        public int MinSpeed { get; set; }

        public int VolumeRight
        {
            get { return this.volumeRight; }
            set { this.volumeRight = value; this.Changed(13); }
        }

        public int MinVolumeRight { get; set; }

        public int MaxVolumeRight { get; set; }

        public int CountEngines
        {
            get { return this.engines.Count; }
        }

        public int RealTime { get; set; }

        public int MaxRealTime { get; private set; }

        public int MinRealTime { get; set; }

        public int Tagged { get; set; }

        public short MouthHeight { get; set; }

        public short MouthWidth { get; set; }

        public short MouthUpturn { get; set; }

        public short JawOpen { get; set; }

        public short TeethUpperVisible { get; set; }

        public short TeethLowerVisible { get; set; }

        public short TonguePosn { get; set; }

        public short LipTension { get; set; }

        public short CallBacksEnabled { get; set; }

        public short MouthEnabled { get; set; }

        public int LastError { get; set; }

        public short SuppressExceptions { get; set; }

        public short Speaking { get; set; }

        public int LastWordPosition { get; set; }

        public short LipType { get; set; }

        public string Sayit
        {
            get { return this.sayit; }
            set { this.sayit = value; this.Speak(value); }
        }

        public string FileName { get; set; }

        public int CurrentMode
        {
            get { return this.current; }
            set { this.Select(value); }
        }

        public int hWnd { get; private set; }

        public int VolumeLeft
        {
            get { return this.volumeLeft; }
            set { this.volumeLeft = value; this.Changed(72); }
        }

        public int MinVolumeLeft { get; set; }

        public int MaxVolumeLeft { get; set; }

        /// <summary>
        /// 1 after InitAudioDestMM, 2 after InitAudioDestDirect, 3 after InitAudioDestObject.
        /// </summary>
        public int AudioDest { get; private set; }

        /// <summary>
        /// Speaks the text with the current engine, speed, pitch and volume; while AudioPause is in
        /// force the text waits in the queue instead.
        /// </summary>
        public void Speak(string text)
        {
            if (this.paused)
            {
                this.queue.Add(text);
                return;
            }
            string spoken = text;
            foreach (KeyValuePair<string, string> spelling in this.spellings)
            {
                spoken = Regex.Replace(spoken, @"\b" + Regex.Escape(spelling.Key) + @"\b", spelling.Value, RegexOptions.IgnoreCase);
            }
            string args = "--stdout -v " + this.EngineID(this.current) + " -s " + this.speed + " -p " + this.pitch + " -a " + ((this.volumeLeft + this.volumeRight) / 2);
            byte[] wav = this.Run(args, spoken);
            // For an empty text espeak-ng writes no WAV at all: there is nothing to speak.
            if (wav == null || wav.Length < WavHeader)
            {
                return;
            }
            long start = this.position;
            long length = wav.Length - WavHeader;
            this.Speaking = 1;
            this.events.Raise(s => s.AudioStart((int)(start >> 32), (int)start));
            foreach (Match word in Regex.Matches(text, @"\S+"))
            {
                // Where the word falls in the audio is estimated from where it stands in the text.
                long at = start + (length * word.Index / text.Length & ~1L);
                this.LastWordPosition = Encoding.UTF8.GetByteCount(text.Substring(0, word.Index));
                this.events.Raise(s => s.WordPosition((int)(at >> 32), (int)at, this.LastWordPosition));
            }
            // espeak-ng streams its WAV with unknown sizes in the header; write the real ones.
            BitConverter.GetBytes(wav.Length - 8).CopyTo(wav, 4);
            BitConverter.GetBytes(wav.Length - WavHeader).CopyTo(wav, 40);
            if (!string.IsNullOrEmpty(this.FileName))
            {
                File.WriteAllBytes(this.FileName, wav);
            }
            else if (File.Exists("/proc/asound/pcm"))
            {
                // Only where the machine has a sound card: without one, Mono's player never returns.
                new System.Media.SoundPlayer(new MemoryStream(wav)).PlaySync();
            }
            this.position = start + length;
            this.Speaking = 0;
            this.events.Raise(s => s.AudioStop((int)(this.position >> 32), (int)this.position));
        }

        public void Select(int index)
        {
            this.current = index;
        }

        public string EngineID(int index)
        {
            return this.engines[index - 1][4];
        }

        public string ModeName(int index)
        {
            return this.engines[index - 1][3];
        }

        public string MfgName(int index)
        {
            int colon = this.productName.IndexOf(':');
            return colon < 0 ? this.productName : this.productName.Substring(0, colon);
        }

        public string ProductName(int index)
        {
            return this.productName;
        }

        public string ModeID(int index)
        {
            return this.EngineID(index);
        }

        public string Speaker(int index)
        {
            return this.ModeName(index);
        }

        public string Style(int index)
        {
            return "";
        }

        public int Gender(int index)
        {
            string gender = this.engines[index - 1][2].Split('/')[1];
            return gender == "F" ? 1 : gender == "M" ? 2 : 0;
        }

        public int Age(int index)
        {
            int age;
            int.TryParse(this.engines[index - 1][2].Split('/')[0], out age);
            return age;
        }

        public int Features(int index)
        {
            return 0;
        }

        public int Interfaces(int index)
        {
            return 0;
        }

        public int EngineFeatures(int index)
        {
            return 0;
        }

        public int LanguageID(int index)
        {
            try
            {
                return new CultureInfo(this.Dialect(index)).LCID;
            }
            catch (CultureNotFoundException)
            {
                return 0;
            }
        }

        public string Dialect(int index)
        {
            return this.engines[index - 1][1];
        }

        public void AudioPause()
        {
            this.paused = true;
        }

        public void AudioReset()
        {
            this.queue.Clear();
        }

        public void AudioResume()
        {
            this.paused = false;
            List<string> waiting = new List<string>(this.queue);
            this.queue.Clear();
            waiting.ForEach(this.Speak);
        }

        /// <summary>
        /// Control tags have no meaning for espeak-ng; nothing is injected.
        /// </summary>
        public void Inject(string value)
        {
        }

        public string Phonemes(int charset, int Flags, string input)
        {
            byte[] phonemes = this.Run("-q -x -v " + this.EngineID(this.current), input);
            return phonemes == null ? null : Encoding.UTF8.GetString(phonemes).Trim();
        }

        public void PosnGet(ref int hi, ref int lo)
        {
            hi = (int)(this.position >> 32);
            lo = (int)this.position;
        }

        public void TextData(int characterset, int Flags, string text)
        {
            long start = this.position;
            this.events.Raise(s => s.TextDataStarted((int)(start >> 32), (int)start));
            this.Speak(text);
            this.events.Raise(s => s.TextDataDone((int)(this.position >> 32), (int)this.position, Flags));
        }

        public void InitAudioDestMM(int deviceid)
        {
            this.AudioDest = 1;
        }

        public void AboutDlg(int hWnd, string title)
        {
            this.ShowDialogWindow(title);
        }

        public void GeneralDlg(int hWnd, string title)
        {
            this.ShowDialogWindow(title);
        }

        public void LexiconDlg(int hWnd, string title)
        {
            this.ShowDialogWindow(title);
        }

        public void TranslateDlg(int hWnd, string title)
        {
            this.ShowDialogWindow(title);
        }

        /// <summary>
        /// The engine that matches most of the non-empty criteria; the ranks are not weighed.
        /// </summary>
        public int FindEngine(string EngineID, string MfgName, string ProductName, string ModeID, string ModeName, int LanguageID, string Dialect, string Speaker, string Style, int Gender, int Age, int Features, int Interfaces, int EngineFeatures, int RankEngineID, int RankMfgName, int RankProductName, int RankModeID, int RankModeName, int RankLanguage, int RankDialect, int RankSpeaker, int RankStyle, int RankGender, int RankAge, int RankFeatures, int RankInterfaces, int RankEngineFeatures)
        {
            object[] values = { EngineID, MfgName, ProductName, ModeID, ModeName, LanguageID, Dialect, Speaker, Style, Gender, Age, Features, Interfaces, EngineFeatures };
            return this.BestMatch(Criteria.Zip(values, (name, value) => new[] { name, Convert.ToString(value) }).Where(c => c[1] != "" && c[1] != "0"));
        }

        public void GetPronunciation(int charset, string text, int Sense, ref string Pronounce, ref int PartOfSpeech, ref string EngineInfo)
        {
            object[] entry = this.lexicons.Values.Where(l => l.ContainsKey(text)).Select(l => l[text]).FirstOrDefault();
            Pronounce = entry != null ? (string)entry[0] : this.Phonemes(charset, 0, text);
            PartOfSpeech = entry != null ? (int)entry[1] : 0;
        }

        public void InitAudioDestDirect(int direct)
        {
            this.AudioDest = 2;
        }

        public void InitAudioDestObject(int @object)
        {
            this.AudioDest = 3;
        }

        /// <summary>
        /// RankList holds criteria as "Name=value" pairs separated by ';', where Name is one of the
        /// per-index queries, such as "Dialect=es;Gender=2".
        /// </summary>
        public int Find(string RankList)
        {
            return this.BestMatch(RankList.Split(';').Select(c => c.Split(new[] { '=' }, 2)).Where(c => c.Length == 2));
        }

        public int get_Attributes(int Attrib)
        {
            int value;
            this.attributes.TryGetValue(Attrib, out value);
            return value;
        }

        public void set_Attributes(int Attrib, int pVal)
        {
            this.attributes[Attrib] = pVal;
        }

        public string get_AttributeString(int Attrib)
        {
            string value;
            this.attributeStrings.TryGetValue(Attrib, out value);
            return value;
        }

        public void set_AttributeString(int Attrib, string pVal)
        {
            this.attributeStrings[Attrib] = pVal;
        }

        public int get_AttributeMemory(int Attrib, ref int size)
        {
            int[] memory;
            if (!this.attributeMemory.TryGetValue(Attrib, out memory))
            {
                memory = new int[2];
            }
            size = memory[1];
            return memory[0];
        }

        public void set_AttributeMemory(int Attrib, ref int size, int pVal)
        {
            this.attributeMemory[Attrib] = new[] { pVal, size };
        }

        public void LexAddTo(uint lex, int charset, string text, string Pronounce, int PartOfSpeech, int EngineInfo, int engineinfosize)
        {
            if (!this.lexicons.ContainsKey((int)lex))
            {
                this.lexicons[(int)lex] = new Dictionary<string, object[]>();
            }
            this.lexicons[(int)lex][text] = new object[] { Pronounce, PartOfSpeech, EngineInfo, engineinfosize };
        }

        public void LexGetFrom(int lex, int charset, string text, int Sense, ref string Pronounce, ref int PartOfSpeech, ref int EngineInfo, ref int sizeofengineinfo)
        {
            if (this.lexicons.ContainsKey(lex) && this.lexicons[lex].ContainsKey(text))
            {
                object[] entry = this.lexicons[lex][text];
                Pronounce = (string)entry[0];
                PartOfSpeech = (int)entry[1];
                EngineInfo = (int)entry[2];
                sizeofengineinfo = (int)entry[3];
            }
        }

        public void LexRemoveFrom(int lex, string text, int Sense)
        {
            if (this.lexicons.ContainsKey(lex) && this.lexicons[lex].Remove(text) && this.lexicons[lex].Count == 0)
            {
                this.lexicons.Remove(lex);
            }
        }

        /// <summary>
        /// pdw: the lexicons among those that f names, as bits, that hold entries.
        /// </summary>
        public void QueryLexicons(int f, ref int pdw)
        {
            pdw = this.lexicons.Keys.Aggregate(0, (bits, lex) => bits | lex) & f;
        }

        public void ChangeSpelling(int lex, string stringa, string stringb)
        {
            this.spellings[stringa] = stringb;
        }

        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum)
        {
            throw new NotImplementedException();
        }

        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP)
        {
            if (riid != typeof(_DirectSSEvents).GUID)
            {
                // CONNECT_E_NOCONNECTION
                throw new COMException("No connection point for " + riid, unchecked((int)0x80040200));
            }
            ppCP = this.events;
        }

        private void Changed(int attribute)
        {
            this.events.Raise(s => s.AttribChanged(attribute));
        }

        private int BestMatch(IEnumerable<string[]> criteria)
        {
            string[][] given = criteria.ToArray();
            int best = 0;
            int most = -1;
            for (int i = 1; i <= this.engines.Count; i++)
            {
                int matches = given.Count(c => string.Equals(this.Query(i, c[0]), c[1], StringComparison.OrdinalIgnoreCase));
                if (matches > most)
                {
                    best = i;
                    most = matches;
                }
            }
            return best;
        }

        private string Query(int index, string name)
        {
            string query = Criteria.FirstOrDefault(c => string.Equals(c, name.Trim(), StringComparison.OrdinalIgnoreCase));
            return query == null ? null : Convert.ToString(typeof(IDirectSS).GetMethod(query).Invoke(this, new object[] { index }));
        }

        private void ShowDialogWindow(string title)
        {
            if (this.dialog == null || this.dialog.IsDisposed)
            {
                this.dialog = new Form();
                this.dialog.Controls.Add(new Label { Dock = DockStyle.Fill });
            }
            this.dialog.Text = title;
            this.dialog.Controls[0].Text = this.ModeName(this.current);
            this.dialog.Show();
        }

        /// <summary>
        /// Runs espeak-ng with the input on its standard input and gives its standard output, or
        /// null after setting LastError and raising Error when it fails.
        /// </summary>
        private byte[] Run(string args, string input)
        {
            try
            {
                ProcessStartInfo start = new ProcessStartInfo("espeak-ng", args);
                start.UseShellExecute = false;
                start.RedirectStandardInput = true;
                start.RedirectStandardOutput = true;
                start.RedirectStandardError = true;
                using (Process process = Process.Start(start))
                {
                    MemoryStream output = new MemoryStream();
                    Task reading = process.StandardOutput.BaseStream.CopyToAsync(output);
                    Task<string> errors = process.StandardError.ReadToEndAsync();
                    byte[] text = Encoding.UTF8.GetBytes(input);
                    process.StandardInput.BaseStream.Write(text, 0, text.Length);
                    process.StandardInput.Close();
                    reading.Wait();
                    process.WaitForExit();
                    if (process.ExitCode == 0)
                    {
                        return output.ToArray();
                    }
                    this.Fail(process.ExitCode, errors.Result);
                }
            }
            catch (System.ComponentModel.Win32Exception e)
            {
                this.Fail(e.NativeErrorCode, e.Message);
            }
            return null;
        }

        private void Fail(int code, string details)
        {
            this.LastError = code;
            this.events.Raise(s => s.Error((uint)code, details, "espeak-ng failed"));
        }

        /// <summary>
        /// The connection point for _DirectSSEvents: calls every advised sink.
        /// </summary>
        private class EventPoint : UCOMIConnectionPoint
        {
            private readonly SpeechControl container;

            private readonly Dictionary<int, _DirectSSEvents> sinks = new Dictionary<int, _DirectSSEvents>();

            private int lastCookie;

            public EventPoint(SpeechControl container)
            {
                this.container = container;
            }

            public void GetConnectionInterface(out Guid pIID)
            {
                pIID = typeof(_DirectSSEvents).GUID;
            }

            public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC)
            {
                ppCPC = this.container;
            }

            public void Advise(object pUnkSink, out int pdwCookie)
            {
                pdwCookie = ++this.lastCookie;
                this.sinks.Add(pdwCookie, (_DirectSSEvents)pUnkSink);
            }

            public void Unadvise(int dwCookie)
            {
                this.sinks.Remove(dwCookie);
            }

            public void EnumConnections(out UCOMIEnumConnections ppEnum)
            {
                throw new NotImplementedException();
            }

            public void Raise(Action<_DirectSSEvents> call)
            {
                foreach (_DirectSSEvents sink in this.sinks.Values.ToList())
                {
                    call(sink);
                }
            }
        }
    }
}
