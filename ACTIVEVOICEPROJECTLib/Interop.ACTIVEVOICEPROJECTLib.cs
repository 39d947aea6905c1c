/*
 * Bridges a COM event source to .NET delegates through a connection point.
 * _DirectSSEvents_EventProvider wraps a connection point container object. The first handler added
 * for any event looks up one connection point by a fixed interface GUID. Each add then registers a
 * new _DirectSSEvents_SinkHelper with Advise and keeps it, with its cookie, in a list shared by
 * all events. The COM source calls the sink's interface methods, and a sink forwards a call only
 * to the single delegate field its add method filled. Removing a handler unadvises the first sink
 * holding an equal delegate; when the last sink goes, the connection point and list are dropped
 * and the next add looks them up again.
 */
namespace ACTIVEVOICEPROJECTLib {
    /// <summary>
    /// ClassInterfaceType.None keeps COM from seeing a class interface for the sink, so COM reaches
    /// it only through the _DirectSSEvents interface it implements, which is the interface the
    /// connection point calls back on.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed class _DirectSSEvents_SinkHelper : _DirectSSEvents {
        
        /// <summary>
        /// One public delegate field per event; the provider writes and compares these fields
        /// directly. A sink built by the provider has exactly one of them set, matching the add
        /// method that created it, and the others stay null so their callbacks do nothing.
        /// </summary>
        public _DirectSSEvents_VisualFutureEventHandler m_VisualFutureDelegate;
        
        public _DirectSSEvents_warningEventHandler m_warningDelegate;
        
        public _DirectSSEvents_ErrorEventHandler m_ErrorDelegate;
        
        public _DirectSSEvents_DebuggingEventHandler m_DebuggingDelegate;
        
        public _DirectSSEvents_ActiveVoiceStartupEventHandler m_ActiveVoiceStartupDelegate;
        
        public _DirectSSEvents_TextDataDoneEventHandler m_TextDataDoneDelegate;
        
        public _DirectSSEvents_TextDataStartedEventHandler m_TextDataStartedDelegate;
        
        public _DirectSSEvents_BookMarkEventHandler m_BookMarkDelegate;
        
        public _DirectSSEvents_WordPositionEventHandler m_WordPositionDelegate;
        
        public _DirectSSEvents_VisualEventHandler m_VisualDelegate;
        
        public _DirectSSEvents_AttribChangedEventHandler m_AttribChangedDelegate;
        
        public _DirectSSEvents_AudioStopEventHandler m_AudioStopDelegate;
        
        public _DirectSSEvents_AudioStartEventHandler m_AudioStartDelegate;
        
        public _DirectSSEvents_ClickOutEventHandler m_ClickOutDelegate;
        
        public _DirectSSEvents_ClickInEventHandler m_ClickInDelegate;
        
        /// <summary>
        /// Cookie that Advise returned for this sink. The provider hands it back to Unadvise to
        /// disconnect exactly this sink, so it must not change while the sink is listed; it is 0
        /// only until Advise returns.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Called by the COM source and forwarded unchanged to the handler. Unlike Visual, it
        /// carries a leading milliseconds value before the two time parts, fourteen values in all.
        /// With no handler set the call returns silently, which is the normal case for sinks
        /// created for other events.
        /// </summary>
        public void VisualFuture(int milliseconds, int timeHigh, int timeLow, short ipaPhoneme, short enginePhoneme, int hints, short mouthHeight, short mouthWidth, short mouthUpturn, short jawOpen, short teethUpperVisible, short teethLowerVisible, short tonguePosition, short lipTension) {
            if ((this.m_VisualFutureDelegate != null)) {
                this.m_VisualFutureDelegate(milliseconds, timeHigh, timeLow, ipaPhoneme, enginePhoneme, hints, mouthHeight, mouthWidth, mouthUpturn, jawOpen, teethUpperVisible, teethLowerVisible, tonguePosition, lipTension);
            }
        }
        
        /// <summary>
        /// Passes the code, message and details exactly as received, including null strings, to the
        /// handler if one is set.
        /// </summary>
        public void warning(uint code, string message, string details) {
            if ((this.m_warningDelegate != null)) {
                this.m_warningDelegate(code, message, details);
            }
        }
        
        /// <summary>
        /// Takes the same three values as warning; the two events are told apart only by which
        /// delegate field a sink holds, not by their arguments.
        /// </summary>
        public void Error(uint code, string message, string details) {
            if ((this.m_ErrorDelegate != null)) {
                this.m_ErrorDelegate(code, message, details);
            }
        }
        
        /// <summary>
        /// Takes no arguments, so the handler learns only that the event fired.
        /// </summary>
        public void Debugging() {
            if ((this.m_DebuggingDelegate != null)) {
                this.m_DebuggingDelegate();
            }
        }
        
        /// <summary>
        /// Forwards both integers untouched; nothing here interprets them.
        /// </summary>
        public void ActiveVoiceStartup(int first, int second) {
            if ((this.m_ActiveVoiceStartupDelegate != null)) {
                this.m_ActiveVoiceStartupDelegate(first, second);
            }
        }
        
        /// <summary>
        /// Forwards the two time parts and the flags value as separate integers, without combining
        /// or checking them.
        /// </summary>
        public void TextDataDone(int timeHigh, int timeLow, int flags) {
            if ((this.m_TextDataDoneDelegate != null)) {
                this.m_TextDataDoneDelegate(timeHigh, timeLow, flags);
            }
        }
        
        /// <summary>
        /// Takes the same two time parts as TextDataDone but no flags.
        /// </summary>
        public void TextDataStarted(int timeHigh, int timeLow) {
            if ((this.m_TextDataStartedDelegate != null)) {
                this.m_TextDataStartedDelegate(timeHigh, timeLow);
            }
        }
        
        /// <summary>
        /// The mark number is passed straight through, with no range check.
        /// </summary>
        public void BookMark(int timeHigh, int timeLow, int markNumber) {
            if ((this.m_BookMarkDelegate != null)) {
                this.m_BookMarkDelegate(timeHigh, timeLow, markNumber);
            }
        }
        
        /// <summary>
        /// The byte offset is forwarded as the source reports it, without converting it to a
        /// character index.
        /// </summary>
        public void WordPosition(int timeHigh, int timeLow, int byteOffset) {
            if ((this.m_WordPositionDelegate != null)) {
                this.m_WordPositionDelegate(timeHigh, timeLow, byteOffset);
            }
        }
        
        /// <summary>
        /// Carries the same mouth and phoneme values as VisualFuture, but without the leading
        /// milliseconds value: thirteen parameters.
        /// </summary>
        public void Visual(int timeHigh, int timeLow, short ipaPhoneme, short enginePhoneme, int hints, short mouthHeight, short mouthWidth, short mouthUpturn, short jawOpen, short teethUpperVisible, short teethLowerVisible, 
                short tonguePosition, short lipTension) {
            if ((this.m_VisualDelegate != null)) {
                this.m_VisualDelegate(timeHigh, timeLow, ipaPhoneme, enginePhoneme, hints, mouthHeight, mouthWidth, mouthUpturn, jawOpen, teethUpperVisible, teethLowerVisible, tonguePosition, lipTension);
            }
        }
        
        /// <summary>
        /// Forwards the attribute identifier as a plain integer.
        /// </summary>
        public void AttribChanged(int dwAttrib) {
            if ((this.m_AttribChangedDelegate != null)) {
                this.m_AttribChangedDelegate(dwAttrib);
            }
        }
        
        /// <summary>
        /// AudioStop and AudioStart take the same pair of values and differ only in the delegate
        /// field they call.
        /// </summary>
        public void AudioStop(int dwAudioType, int dwAudioIndex) {
            if ((this.m_AudioStopDelegate != null)) {
                this.m_AudioStopDelegate(dwAudioType, dwAudioIndex);
            }
        }
        
        public void AudioStart(int dwAudioType, int dwAudioIndex) {
            if ((this.m_AudioStartDelegate != null)) {
                this.m_AudioStartDelegate(dwAudioType, dwAudioIndex);
            }
        }
        
        /// <summary>
        /// ClickOut and ClickIn share one signature; which handler runs depends only on which of
        /// the two methods the source calls.
        /// </summary>
        public void ClickOut(int dwType, int dwPromptIndex) {
            if ((this.m_ClickOutDelegate != null)) {
                this.m_ClickOutDelegate(dwType, dwPromptIndex);
            }
        }
        
        public void ClickIn(int dwType, int dwPromptIndex) {
            if ((this.m_ClickInDelegate != null)) {
                this.m_ClickInDelegate(dwType, dwPromptIndex);
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly, such as the provider, creates sinks. It sets
        /// the cookie to 0 and every delegate to null, the same as the field defaults, so a new
        /// sink ignores every callback until the provider assigns one delegate after Advise.
        /// </summary>
        internal _DirectSSEvents_SinkHelper() : 
                base() {
            this.m_dwCookie = 0;
            this.m_VisualFutureDelegate = null;
            this.m_warningDelegate = null;
            this.m_ErrorDelegate = null;
            this.m_DebuggingDelegate = null;
            this.m_ActiveVoiceStartupDelegate = null;
            this.m_TextDataDoneDelegate = null;
            this.m_TextDataStartedDelegate = null;
            this.m_BookMarkDelegate = null;
            this.m_WordPositionDelegate = null;
            this.m_VisualDelegate = null;
            this.m_AttribChangedDelegate = null;
            this.m_AudioStopDelegate = null;
            this.m_AudioStartDelegate = null;
            this.m_ClickOutDelegate = null;
            this.m_ClickInDelegate = null;
        }
    }
    
    internal sealed partial class _DirectSSEvents_EventProvider : _DirectSSEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set once by the constructor; only Init uses it, to look up the connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Sinks currently advised, in the order they were added. It is null before the first add
        /// and again after the last remove; Init creates a fresh list.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not connected. Each add checks it to decide whether to call Init, and
        /// removing the last sink sets it back to null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Asks the container for the connection point of the event interface named by the GUID
        /// below, then starts an empty sink list. If FindConnectionPoint throws, the exception
        /// leaves the calling add through its finally and m_ConnectionPoint stays null, so the next
        /// add tries the lookup again.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmp = null;
            // These sixteen bytes are the interface ID in the byte order the Guid(byte[])
            // constructor reads; changing any byte makes the lookup ask for a different interface.
            System.Guid tmp2 = new System.Guid(new byte[] {
                        151,
                        133,
                        231,
                        238,
                        34,
                        254,
                        208,
                        17,
                        139,
                        239,
                        0,
                        96,
                        8,
                        24,
                        65,
                        222});
            // The interop signature takes the GUID by reference and returns the connection point
            // through an out parameter, which is why both locals exist.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp2, out tmp);
            // Assigned only after the lookup returns, so a failed lookup never leaves a half-set
            // connection.
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Every call creates its own sink and its own Advise connection, even for a handler
        /// already added. Adding one delegate three times gives three sinks, so each event calls
        /// the handler three times, and three removes are needed to undo it.
        /// </summary>
        public void add_VisualFuture(_DirectSSEvents_VisualFutureEventHandler handler) {
            // Locking on the provider makes the null check, Init, Advise and list append one step
            // with respect to every other add and remove on this instance. Any other code that
            // locks on the provider waits on the same lock.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                // Advise runs before the delegate is stored. A callback arriving in between finds
                // a null field in the sink and does nothing. If Advise throws, the sink is never
                // listed and the lock is still released by the finally.
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                // The cookie is stored before the sink enters the list, so any listed sink carries
                // the cookie remove will need.
                tmp.m_dwCookie = cookie;
                tmp.m_VisualFutureDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                // Releases the lock on every path, including exceptions from Init or Advise.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Scans sinks in add order and removes only the first whose VisualFuture delegate Equals
        /// the handler; delegates compare equal when they have the same target and method. An
        /// unknown or null handler matches nothing and leaves all state unchanged.
        /// </summary>
        public void remove_VisualFuture(_DirectSSEvents_VisualFutureEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // i is the count before removal, 0 while no sink is listed (the list is null); the
                // check further down relies on that.
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        // The cast holds because only the add methods put items in this list, and
                        // they add only sink helpers.
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        // The null check skips sinks made for other events, whose field for this
                        // event is null.
                        if ((((tmp.m_VisualFutureDelegate != null) 
                                    && tmp.m_VisualFutureDelegate.Equals(handler)) == true)) {
                            // The sink leaves the list before Unadvise runs. If Unadvise throws,
                            // the sink is already unlisted and the exception propagates after the
                            // lock is released.
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            // i is the count before RemoveAt, so i == 1 means the list has just
                            // become empty. Example: one sink listed, i = 1, j = 0 matches; both
                            // fields become null, and the next add sees a null connection point,
                            // calls Init again and gets a new list.
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Ends the loop after one removal. The bound i is the pre-removal
                            // count, so continuing would index past the shortened list.
                            break;
                        }
                        // The do-while is entered only when i > 0, so j = 0 always names a valid
                        // element on the first pass.
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_VisualFuture, but the handler goes into m_warningDelegate. The sink is
        /// still advised for the whole interface and receives every callback, but it forwards only
        /// warning.
        /// </summary>
        public void add_warning(_DirectSSEvents_warningEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_warningDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on m_warningDelegate only. A handler added through add_Error is never found
        /// here, even when it is the same method with the same signature.
        /// </summary>
        public void remove_warning(_DirectSSEvents_warningEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_warningDelegate != null) 
                                    && tmp.m_warningDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Fills m_ErrorDelegate. Because Init runs only when m_ConnectionPoint is null, this add
        /// reuses the connection point found by any earlier add for another event.
        /// </summary>
        public void add_Error(_DirectSSEvents_ErrorEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_ErrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mirrors remove_warning for Error handlers. The i == 1 reset depends on the total sink
        /// count across all events, not on the count of Error sinks.
        /// </summary>
        public void remove_Error(_DirectSSEvents_ErrorEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_ErrorDelegate != null) 
                                    && tmp.m_ErrorDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The sink stored here forwards only Debugging; its other callbacks fall through their
        /// null checks.
        /// </summary>
        public void add_Debugging(_DirectSSEvents_DebuggingEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_DebuggingDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If several equal Debugging handlers were added, each call removes only the earliest one
        /// still listed.
        /// </summary>
        public void remove_Debugging(_DirectSSEvents_DebuggingEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_DebuggingDelegate != null) 
                                    && tmp.m_DebuggingDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Fills m_ActiveVoiceStartupDelegate after Advise, in the same order as the other add
        /// methods.
        /// </summary>
        public void add_ActiveVoiceStartup(_DirectSSEvents_ActiveVoiceStartupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_ActiveVoiceStartupDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Returns without change when the list is null, since i is then 0 and the loop never runs.
        /// </summary>
        public void remove_ActiveVoiceStartup(_DirectSSEvents_ActiveVoiceStartupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_ActiveVoiceStartupDelegate != null) 
                                    && tmp.m_ActiveVoiceStartupDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds one more entry to the shared list; its position only affects which equal handler a
        /// later remove finds first.
        /// </summary>
        public void add_TextDataDone(_DirectSSEvents_TextDataDoneEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_TextDataDoneDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise gets the cookie of the matched sink, so other sinks on the same connection
        /// point stay connected.
        /// </summary>
        public void remove_TextDataDone(_DirectSSEvents_TextDataDoneEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_TextDataDoneDelegate != null) 
                                    && tmp.m_TextDataDoneDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a TextDataStarted sink; a failure in Init or Advise leaves the list as it was.
        /// </summary>
        public void add_TextDataStarted(_DirectSSEvents_TextDataStartedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_TextDataStartedDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removing the last remaining sink of any kind, here a TextDataStarted one, disconnects
        /// the provider completely.
        /// </summary>
        public void remove_TextDataStarted(_DirectSSEvents_TextDataStartedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_TextDataStartedDelegate != null) 
                                    && tmp.m_TextDataStartedDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stores the handler in m_BookMarkDelegate; the other fourteen delegate fields of this
        /// sink stay null.
        /// </summary>
        public void add_BookMark(_DirectSSEvents_BookMarkEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_BookMarkDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Compares with Equals rather than reference identity, so a separately created delegate
        /// for the same method and target still matches.
        /// </summary>
        public void remove_BookMark(_DirectSSEvents_BookMarkEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_BookMarkDelegate != null) 
                                    && tmp.m_BookMarkDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each WordPosition handler gets its own cookie, which is kept on its sink for the
        /// matching remove.
        /// </summary>
        public void add_WordPosition(_DirectSSEvents_WordPositionEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_WordPositionDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The scan is linear in the number of sinks for all events combined.
        /// </summary>
        public void remove_WordPosition(_DirectSSEvents_WordPositionEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_WordPositionDelegate != null) 
                                    && tmp.m_WordPositionDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Visual and VisualFuture handlers use separate sinks, even when both are the same method.
        /// </summary>
        public void add_Visual(_DirectSSEvents_VisualEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_VisualDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches only m_VisualDelegate, so a VisualFuture handler with the same target is not
        /// affected.
        /// </summary>
        public void remove_Visual(_DirectSSEvents_VisualEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_VisualDelegate != null) 
                                    && tmp.m_VisualDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Fills m_AttribChangedDelegate; the sink forwards only AttribChanged.
        /// </summary>
        public void add_AttribChanged(_DirectSSEvents_AttribChangedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_AttribChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// When this removes the final sink, both shared fields are set to null under the lock, so
        /// a concurrent add waits and then starts again with Init.
        /// </summary>
        public void remove_AttribChanged(_DirectSSEvents_AttribChangedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_AttribChangedDelegate != null) 
                                    && tmp.m_AttribChangedDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Fills m_AudioStopDelegate; AudioStart callbacks reaching this sink are ignored by its
        /// null check.
        /// </summary>
        public void add_AudioStop(_DirectSSEvents_AudioStopEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_AudioStopDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Leaves sinks created by add_AudioStart untouched, since only m_AudioStopDelegate is
        /// compared.
        /// </summary>
        public void remove_AudioStop(_DirectSSEvents_AudioStopEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_AudioStopDelegate != null) 
                                    && tmp.m_AudioStopDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_AudioStop, filling m_AudioStartDelegate instead.
        /// </summary>
        public void add_AudioStart(_DirectSSEvents_AudioStartEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_AudioStartDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// At most one AudioStart sink is removed per call.
        /// </summary>
        public void remove_AudioStart(_DirectSSEvents_AudioStartEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_AudioStartDelegate != null) 
                                    && tmp.m_AudioStartDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Fills m_ClickOutDelegate in a new sink with its own cookie.
        /// </summary>
        public void add_ClickOut(_DirectSSEvents_ClickOutEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_ClickOutDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise uses the matched sink's own cookie, so other ClickOut sinks stay connected.
        /// </summary>
        public void remove_ClickOut(_DirectSSEvents_ClickOutEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_ClickOutDelegate != null) 
                                    && tmp.m_ClickOutDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The last add pair follows the same order: lock, optional Init, Advise, store cookie,
        /// store handler, append.
        /// </summary>
        public void add_ClickIn(_DirectSSEvents_ClickInEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DirectSSEvents_SinkHelper tmp = new _DirectSSEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_ClickInDelegate = handler;
                this.m_aEventSinkHelpers.Add(tmp);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Once the loop ends without a match, the call changes nothing.
        /// </summary>
        public void remove_ClickIn(_DirectSSEvents_ClickInEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = ((this.m_aEventSinkHelpers != null) ? this.m_aEventSinkHelpers.Count : 0);
                int j = 0;
                if ((0 < i)) {
                    do  {
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        if ((((tmp.m_ClickInDelegate != null) 
                                    && tmp.m_ClickInDelegate.Equals(handler)) == true)) {
                            this.m_aEventSinkHelpers.RemoveAt(j);
                            this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((i == 1)) {
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        j = (j + 1);
                    }
                    while ((j < i));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A container that does not implement UCOMIConnectionPointContainer throws
        /// InvalidCastException here. A null container passes the cast and fails later, when the
        /// first add calls Init. No connection is made until that first add.
        /// </summary>
        public _DirectSSEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Runs the finalizer logic directly, then calls SuppressFinalize so the garbage collector
        /// does not run it a second time for this object.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
