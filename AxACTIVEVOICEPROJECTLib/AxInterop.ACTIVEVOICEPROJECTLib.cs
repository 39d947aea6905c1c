/*
 * Hosts a COM ActiveX control, named by its class id, as a Windows Forms control by deriving from
 * AxHost and forwarding members to it. AxHost creates the COM object and calls AttachInterfaces,
 * which stores the control's IDirectSS interface in the ocx field. Every property and method then
 * checks ocx and forwards the call unchanged, throwing InvalidActiveXStateException while ocx is
 * null. CreateSink connects a multicaster object to the control's _DirectSSEvents connection
 * point, and the internal RaiseOn methods pass each event to the handlers that were combined into
 * the private delegate fields. CreateSink passes ocx to the connection point, so it can only
 * connect once AttachInterfaces has stored it.
 */
#pragma warning disable 1591

namespace AxACTIVEVOICEPROJECTLib {
    /// <summary>
    /// ActiveVoice v2.0 Control
    /// </summary>
    [System.ComponentModel.DefaultEventAttribute("ClickIn")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{eee78591-fe22-11d0-8bef-0060081841de}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    public class AxDirectSS : System.Windows.Forms.AxHost {
        /// <summary>
        /// The control's object cast to IDirectSS, stored only by AttachInterfaces. It is null
        /// after construction and stays null if the cast throws. Every property and method tests it
        /// first, so no call reaches COM before this field is set.
        /// </summary>
        private ACTIVEVOICEPROJECTLib.IDirectSS ocx;

        /// <summary>
        /// The sink object handed to the connection point in CreateSink. It is built with a
        /// reference back to this host, and it is the object the cookie subscribes to the control's
        /// event interface.
        /// </summary>
        private AxDirectSSEventMulticaster eventMulticaster;

        /// <summary>
        /// Registration returned when the sink is connected. DetachSink calls Disconnect on it to
        /// stop the control's events. It stays null when CreateSink fails before the cookie is
        /// assigned.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Delegate backing field for the VisualFuture event. The public event's add and remove
        /// accessors combine handlers into this field, and RaiseOnVisualFuture invokes it. A null
        /// value means no handler is subscribed.
        /// </summary>
        private _DirectSSEvents_VisualFutureEventHandler VisualFutureEvent;

        /// <summary>
        /// Backing field for the warning event. Its lowercase name matches the event declared
        /// below, so the name must stay in step with both accessors and RaiseOnwarning.
        /// </summary>
        private _DirectSSEvents_warningEventHandler warningEvent;

        /// <summary>
        /// Backing field for the Error event. It is read only by RaiseOnError and written only by
        /// the event's synchronized add and remove accessors.
        /// </summary>
        private _DirectSSEvents_ErrorEventHandler ErrorEvent;

        /// <summary>
        /// Backing field for the Debugging event. Unlike the other events it uses plain
        /// System.EventHandler, so its handlers receive System.EventArgs rather than a dedicated
        /// event class.
        /// </summary>
        private System.EventHandler DebuggingEvent;

        /// <summary>
        /// Backing field for ActiveVoiceStartup. Like the other backing fields it is private, so
        /// outside code can only subscribe or unsubscribe through the public event and never invoke
        /// it directly.
        /// </summary>
        private _DirectSSEvents_ActiveVoiceStartupEventHandler ActiveVoiceStartupEvent;

        private _DirectSSEvents_TextDataDoneEventHandler TextDataDoneEvent;

        private _DirectSSEvents_TextDataStartedEventHandler TextDataStartedEvent;

        private _DirectSSEvents_BookMarkEventHandler BookMarkEvent;

        private _DirectSSEvents_WordPositionEventHandler WordPositionEvent;

        private _DirectSSEvents_VisualEventHandler VisualEvent;

        private _DirectSSEvents_AttribChangedEventHandler AttribChangedEvent;

        private _DirectSSEvents_AudioStopEventHandler AudioStopEvent;

        private _DirectSSEvents_AudioStartEventHandler AudioStartEvent;

        private _DirectSSEvents_ClickOutEventHandler ClickOutEvent;

        /// <summary>
        /// Backing field for ClickIn, the event that the class-level DefaultEventAttribute names. A
        /// designer double-click on the control therefore creates a handler for this event.
        /// </summary>
        private _DirectSSEvents_ClickInEventHandler ClickInEvent;

        /// <summary>
        /// Passes the class id to AxHost, which uses it to create the COM object. It must stay
        /// equal to the value in the ClsidAttribute on the class. The constructor does not set ocx,
        /// so every member below throws until the control has been created and attached.
        /// </summary>
        public AxDirectSS() : 
                base("eee78591-fe22-11d0-8bef-0060081841de") {
        }

        /// <summary>
        /// DispId values match the dispatch ids of the COM interface. Hidden serialization means
        /// the designer writes no value for this property into generated initialization code, so
        /// any value must be assigned in code after the control exists.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short debug {
            // Each getter and setter in this class follows the same shape: check ocx, then
            // forward. Nothing is cached, so each read is a fresh call into COM.
            get {
                if ((this.ocx == null)) {
                    // The exception carries the member name and PropertyGet, so a caller can tell
                    // which member was used too early and that it was a read.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("debug", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returned as a 16-bit short straight from the control. Callers assigning an int
                // literal to the setter must cast it to short.
                return this.ocx.debug;
            }
            set {
                if ((this.ocx == null)) {
                    // PropertySet marks the failure as a write. The value passed to the setter is
                    // discarded when the control is not attached.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("debug", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // No range or validity check happens here. Whatever the control accepts or rejects
                // decides the outcome.
                this.ocx.debug = value;
            }
        }

        /// <summary>
        /// True if initialized
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual short Initialized {
            // Read on every access from the control, so the value reflects the control's own state
            // rather than anything this wrapper remembers.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Initialized", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Initialized;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Initialized", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Writable through this wrapper as well as readable. The wrapper adds no meaning
                // of its own to the value and passes it straight on.
                this.ocx.Initialized = value;
            }
        }

        /// <summary>
        /// Pitch
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual int Pitch {
            // An int value read from the control. It is not compared here with MaxPitch or
            // MinPitch.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Pitch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Pitch;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Pitch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Not clamped to MinPitch..MaxPitch. For example, with MaxPitch reading 200,
                // assigning 500 still sends 500 to the control, and the control alone decides what
                // happens.
                this.ocx.Pitch = value;
            }
        }

        /// <summary>
        /// MaxPitch
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual int MaxPitch {
            // The upper bound is exposed with both a getter and a setter, so this wrapper lets
            // code change the bound itself as well as the pitch.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxPitch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxPitch;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxPitch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Forwarded unchanged. Setting MaxPitch below the current MinPitch is not checked
                // here.
                this.ocx.MaxPitch = value;
            }
        }

        /// <summary>
        /// MinPitch
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual int MinPitch {
            // The lower pitch bound. It is independent of MaxPitch in this wrapper, and each is a
            // separate COM call.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinPitch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinPitch;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinPitch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinPitch = value;
            }
        }

        /// <summary>
        /// Speed
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual int Speed {
            // The speed value from the control. As with pitch, the matching bounds are separate
            // properties with their own DispIds (11 and 12).
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Speed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Speed;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Speed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // No clamping to MinSpeed..MaxSpeed happens before the value reaches COM.
                this.ocx.Speed = value;
            }
        }

        /// <summary>
        /// MaxSpeed
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual int MaxSpeed {
            // The upper speed bound, read fresh from the control each time.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxSpeed;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxSpeed = value;
            }
        }

        /// <summary>
        /// MinSpeed
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual int MinSpeed {
            // The lower speed bound. Like the other bounds it has a setter, so its value can be
            // written too.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinSpeed;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinSpeed = value;
            }
        }

        /// <summary>
        /// Right Volume
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int VolumeRight {
            // Right channel volume. The left channel has its own trio of properties at DispIds 72
            // to 74, so stereo code must set both sides separately.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VolumeRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VolumeRight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VolumeRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Forwarded with no check against MinVolumeRight or MaxVolumeRight.
                this.ocx.VolumeRight = value;
            }
        }

        /// <summary>
        /// Minimum Right Volume
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int MinVolumeRight {
            // Lower bound for the right channel, stored and enforced only by the control.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinVolumeRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinVolumeRight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinVolumeRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinVolumeRight = value;
            }
        }

        /// <summary>
        /// Maximum Right Volume
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual int MaxVolumeRight {
            // Upper bound for the right channel. It is writable like the other bounds.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxVolumeRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxVolumeRight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxVolumeRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxVolumeRight = value;
            }
        }

        /// <summary>
        /// Count TTS engines ready for selection
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CountEngines {
            // Read-only in this wrapper: there is no setter, so assigning it does not compile. The
            // index-taking methods further down, such as EngineID, take an int index, and which
            // index base they count from is decided by the control.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CountEngines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CountEngines;
            }
        }

        /// <summary>
        /// Real time
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual int RealTime {
            // Readable and writable. The bounds around it differ: MaxRealTime has only a getter,
            // while MinRealTime has both.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RealTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RealTime;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RealTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RealTime = value;
            }
        }

        /// <summary>
        /// MaxRealtime
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual int MaxRealTime {
            // Only a getter is declared, so code can read this bound but cannot set it through the
            // wrapper.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxRealTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxRealTime;
            }
        }

        /// <summary>
        /// MinRealtime
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual int MinRealTime {
            // Unlike MaxRealTime, this bound can also be set.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinRealTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinRealTime;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinRealTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinRealTime = value;
            }
        }

        /// <summary>
        /// Tagged has no description attached. It is an int value passed straight to and from
        /// DispId 39.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int Tagged {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Tagged", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Tagged;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Tagged", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Tagged = value;
            }
        }

        /// <summary>
        /// Mouth Height
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        public virtual short MouthHeight {
            // The mouth and face properties from DispId 49 to 56 are all 16-bit shorts forwarded
            // unchanged. This wrapper gives their values no range or meaning.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouthHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Read from the control on each access, so it reflects whatever the control last
                // computed or was given.
                return this.ocx.MouthHeight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouthHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouthHeight = value;
            }
        }

        /// <summary>
        /// Mouth Width
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short MouthWidth {
            // Same forwarding shape as MouthHeight, on DispId 50.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouthWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MouthWidth;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouthWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouthWidth = value;
            }
        }

        /// <summary>
        /// Mouth Upturn
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        public virtual short MouthUpturn {
            // Short value on DispId 51, with no conversion in either direction.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouthUpturn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MouthUpturn;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouthUpturn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouthUpturn = value;
            }
        }

        /// <summary>
        /// Jaw Open
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        public virtual short JawOpen {
            // Short value on DispId 52. The setter below sends any short, including negative
            // numbers, without checking.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("JawOpen", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.JawOpen;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("JawOpen", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.JawOpen = value;
            }
        }

        /// <summary>
        /// Show Upper teeth Visual
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        public virtual short TeethUpperVisible {
            // Short value on DispId 53. The type is short rather than bool, so code must pass
            // numeric values.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeethUpperVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TeethUpperVisible;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeethUpperVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TeethUpperVisible = value;
            }
        }

        /// <summary>
        /// Show Lower teeth Visual
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        public virtual short TeethLowerVisible {
            // Same as TeethUpperVisible, on DispId 54.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeethLowerVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TeethLowerVisible;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TeethLowerVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TeethLowerVisible = value;
            }
        }

        /// <summary>
        /// Tongue Position
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        public virtual short TonguePosn {
            // Short value on DispId 55, read and written without scaling.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TonguePosn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TonguePosn;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TonguePosn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TonguePosn = value;
            }
        }

        /// <summary>
        /// LipTension
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        public virtual short LipTension {
            // Short value on DispId 56. It is the last of the contiguous face-shape properties.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LipTension", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LipTension;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LipTension", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LipTension = value;
            }
        }

        /// <summary>
        /// Enable Visual callbacks
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short CallBacksEnabled {
            // Short switch value on DispId 57, forwarded as given.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallBacksEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CallBacksEnabled;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CallBacksEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CallBacksEnabled = value;
            }
        }

        /// <summary>
        /// Enable Mouth Visual
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        public virtual short MouthEnabled {
            // Short switch value on DispId 58, separate from CallBacksEnabled. Each one is set on
            // its own.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouthEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MouthEnabled;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouthEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouthEnabled = value;
            }
        }

        /// <summary>
        /// LastError code or error found
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        public virtual int LastError {
            // Int value from the control. Because a setter exists, code can also overwrite it, for
            // example writing 0 before a call and reading it afterwards.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LastError", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LastError;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LastError", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LastError = value;
            }
        }

        /// <summary>
        /// Disable exceptions
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        public virtual short SuppressExceptions {
            // This setting lives in the control. Exceptions thrown by this wrapper itself when ocx
            // is null do not depend on it.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SuppressExceptions", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SuppressExceptions;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SuppressExceptions", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SuppressExceptions = value;
            }
        }

        /// <summary>
        /// TRUE if speaking
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        public virtual short Speaking {
            // Readable and writable short. Writing it is a plain property set on the control.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Speaking", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Speaking;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Speaking", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Speaking = value;
            }
        }

        /// <summary>
        /// Last word position spoken
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int LastWordPosition {
            // Int value from the control, also writable through the setter below.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LastWordPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LastWordPosition;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LastWordPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LastWordPosition = value;
            }
        }

        /// <summary>
        /// Lip type
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        public virtual short LipType {
            // Short value on DispId 63.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LipType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LipType;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LipType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LipType = value;
            }
        }

        /// <summary>
        /// Sayit property
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string Sayit {
            // String value passed through COM interop in both directions. Assigning it is a
            // property set, and what the control does with the text is decided inside the control.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sayit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Sayit;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sayit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The string is handed over as given. The wrapper does not check it for null or
                // empty.
                this.ocx.Sayit = value;
            }
        }

        /// <summary>
        /// File name
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        public virtual string FileName {
            // String property on DispId 68, forwarded unchanged.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FileName;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FileName = value;
            }
        }

        /// <summary>
        /// Current mode
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CurrentMode {
            // Int value on DispId 69, readable and writable.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CurrentMode;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CurrentMode = value;
            }
        }

        /// <summary>
        /// hWnd number
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.Int32")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual int hWnd {
            // Read-only and hidden from the property grid by Browsable(false). The value comes
            // from the COM interface as an int, not from the host's Windows Forms Handle.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("hWnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hWnd;
            }
        }

        /// <summary>
        /// Left Volume
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        public virtual int VolumeLeft {
            // Left channel volume. It pairs with VolumeRight, and the two are independent calls.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VolumeLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VolumeLeft;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VolumeLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // No comparison with MinVolumeLeft or MaxVolumeLeft happens before forwarding.
                this.ocx.VolumeLeft = value;
            }
        }

        /// <summary>
        /// Minimum Left Volume
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        public virtual int MinVolumeLeft {
            // Lower bound for the left channel, writable.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinVolumeLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinVolumeLeft;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MinVolumeLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinVolumeLeft = value;
            }
        }

        /// <summary>
        /// Maximum Left Volume
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(74)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int MaxVolumeLeft {
            // Upper bound for the left channel, writable.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxVolumeLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxVolumeLeft;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxVolumeLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxVolumeLeft = value;
            }
        }

        /// <summary>
        /// Holds current value of audio dest mode, could be direct sound or multimedia
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(75)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int AudioDest {
            // Getter only. It reports whatever the control holds and gives no way to set it
            // through this property.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AudioDest", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AudioDest;
            }
        }

        /// <summary>
        /// fires future visual data
        /// </summary>

        public event _DirectSSEvents_VisualFutureEventHandler VisualFuture {
            // Synchronized locks on this instance while the accessor runs, so subscribe and
            // unsubscribe calls from different threads do not overwrite each other's changes to
            // the backing field.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate combination appends the handler. Adding the same handler twice makes it
                // run twice per event.
                this.VisualFutureEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Delegate removal takes out the last matching occurrence. Removing a handler that
                // was never added leaves the field unchanged.
                this.VisualFutureEvent -= value;
            }
        }

        /// <summary>
        /// Will fire when a warning is returned  from a ctl method
        /// </summary>

        public event _DirectSSEvents_warningEventHandler warning {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // The field and event are named in lowercase here, so handlers attach with the
                // lowercase name "warning".
                this.warningEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.warningEvent -= value;
            }
        }

        /// <summary>
        /// Will fire when an error is returned  from a ctl method
        /// </summary>

        public event _DirectSSEvents_ErrorEventHandler Error {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Same synchronized add as the other events, over the ErrorEvent field.
                this.ErrorEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ErrorEvent -= value;
            }
        }

        /// <summary>
        /// Debugging
        /// </summary>

        public event System.EventHandler Debugging {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Handlers use the standard EventHandler signature, with no event-specific
                // arguments.
                this.DebuggingEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.DebuggingEvent -= value;
            }
        }

        /// <summary>
        /// Active Voice Startup
        /// </summary>

        public event _DirectSSEvents_ActiveVoiceStartupEventHandler ActiveVoiceStartup {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Combined into ActiveVoiceStartupEvent, which RaiseOnActiveVoiceStartup invokes.
                this.ActiveVoiceStartupEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ActiveVoiceStartupEvent -= value;
            }
        }

        /// <summary>
        /// last text data stream is finished
        /// </summary>

        public event _DirectSSEvents_TextDataDoneEventHandler TextDataDone {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // TextDataDone and TextDataStarted have separate backing fields and raise methods,
                // so handlers for one never see the other.
                this.TextDataDoneEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.TextDataDoneEvent -= value;
            }
        }

        /// <summary>
        /// A new text data stream has begun
        /// </summary>

        public event _DirectSSEvents_TextDataStartedEventHandler TextDataStarted {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.TextDataStartedEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.TextDataStartedEvent -= value;
            }
        }

        /// <summary>
        /// Fire when a bookmark is found
        /// </summary>

        public event _DirectSSEvents_BookMarkEventHandler BookMark {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Combined into BookMarkEvent. Handlers receive a _DirectSSEvents_BookMarkEvent
                // argument passed through from RaiseOnBookMark.
                this.BookMarkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.BookMarkEvent -= value;
            }
        }

        /// <summary>
        /// Indicate the word position was spoken
        /// </summary>

        public event _DirectSSEvents_WordPositionEventHandler WordPosition {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Combined into WordPositionEvent. Any argument values come from whatever object
                // is passed to RaiseOnWordPosition.
                this.WordPositionEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.WordPositionEvent -= value;
            }
        }

        /// <summary>
        /// process visual return data
        /// </summary>

        public event _DirectSSEvents_VisualEventHandler Visual {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Visual and VisualFuture are distinct events with distinct fields, even though
                // their names are close.
                this.VisualEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.VisualEvent -= value;
            }
        }

        /// <summary>
        /// Parameter has changed
        /// </summary>

        public event _DirectSSEvents_AttribChangedEventHandler AttribChanged {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Combined into AttribChangedEvent, which RaiseOnAttribChanged invokes.
                this.AttribChangedEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.AttribChangedEvent -= value;
            }
        }

        /// <summary>
        /// Audio has stopped
        /// </summary>

        public event _DirectSSEvents_AudioStopEventHandler AudioStop {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // AudioStop and AudioStart each have their own field. Subscribing to one does not
                // subscribe to the other.
                this.AudioStopEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.AudioStopEvent -= value;
            }
        }

        /// <summary>
        /// Audio has started
        /// </summary>

        public event _DirectSSEvents_AudioStartEventHandler AudioStart {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.AudioStartEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.AudioStartEvent -= value;
            }
        }

        /// <summary>
        /// Mouse click outside the control
        /// </summary>

        public event _DirectSSEvents_ClickOutEventHandler ClickOut {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Combined into ClickOutEvent. This event is separate from ClickIn, the default
                // event.
                this.ClickOutEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ClickOutEvent -= value;
            }
        }

        /// <summary>
        /// Mouse Hits on control
        /// </summary>

        public event _DirectSSEvents_ClickInEventHandler ClickIn {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // ClickIn is the class's default event, so designer-generated handlers usually
                // attach here.
                this.ClickInEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ClickInEvent -= value;
            }
        }

        /// <summary>
        /// Enable a change of spelling
        /// </summary>
        public virtual void ChangeSpelling(int lex, string stringa, string stringb) {
            // Methods use MethodInvoke as the invoke kind in the exception, which distinguishes
            // them from property reads and writes.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeSpelling", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Both strings and the lexicon number are forwarded unchanged.
            this.ocx.ChangeSpelling(lex, stringa, stringb);
        }

        /// <summary>
        /// pdw is passed by reference: the caller's variable goes in, and any value the control
        /// writes back is visible in that variable after the call returns.
        /// </summary>
        public virtual void QueryLexicons(int f, ref int pdw) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryLexicons", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.QueryLexicons(f, ref pdw);
        }

        /// <summary>
        /// Removes an entry from a Lexicon
        /// </summary>
        public virtual void LexRemoveFrom(int lex, string text, int sense) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LexRemoveFrom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The lexicon, text and sense number go to the control as given. Whether a missing
            // entry raises an error is up to the control.
            this.ocx.LexRemoveFrom(lex, text, sense);
        }

        /// <summary>
        /// Gets an entry from Lexicon
        /// </summary>
        public virtual void LexGetFrom(int lex, int charset, string text, int sense, ref string pronounce, ref int partOfSpeech, ref int engineInfo, ref int sizeofengineinfo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LexGetFrom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Four values come back through ref parameters. The caller must declare and initialise
            // the variables before the call, because C# ref arguments must be definitely assigned.
            this.ocx.LexGetFrom(lex, charset, text, sense, ref pronounce, ref partOfSpeech, ref engineInfo, ref sizeofengineinfo);
        }

        /// <summary>
        /// Adds an entry to a Lexicon
        /// </summary>
        public virtual void LexAddTo(uint lex, int charset, string text, string pronounce, int partOfSpeech, int engineInfo, int engineinfosize) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LexAddTo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // lex is a uint here, while ChangeSpelling, LexRemoveFrom and LexGetFrom take an int
            // lex. A caller holding an int must cast it before calling.
            this.ocx.LexAddTo(lex, charset, text, pronounce, partOfSpeech, engineInfo, engineinfosize);
        }

        /// <summary>
        /// Sets an Attributes Memory
        /// </summary>
        public virtual void set_AttributeMemory(int attrib, ref int size, int pVal) {
            // Indexed COM properties become set_/get_ method pairs, because C# cannot declare
            // named properties that take parameters. size is passed by reference, so the control
            // can write to it.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_AttributeMemory", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_AttributeMemory(attrib, ref size, pVal);
        }

        /// <summary>
        /// Reading counterpart of set_AttributeMemory. attrib selects the attribute, size is passed
        /// by reference, and the int result comes straight from the control.
        /// </summary>
        public virtual int get_AttributeMemory(int attrib, ref int size) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AttributeMemory", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AttributeMemory(attrib, ref size);
        }

        /// <summary>
        /// Sets an Attributes String
        /// </summary>
        public virtual void set_AttributeString(int attrib, string pVal) {
            // Writes a string-valued attribute selected by attrib.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_AttributeString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_AttributeString(attrib, pVal);
        }

        /// <summary>
        /// Returns the control's string for attrib unchanged. A null result would reach the caller
        /// as null.
        /// </summary>
        public virtual string get_AttributeString(int attrib) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AttributeString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AttributeString(attrib);
        }

        /// <summary>
        /// Sets an Attributes
        /// </summary>
        public virtual void set_Attributes(int attrib, int pVal) {
            // Writes an int-valued attribute. Its reading counterpart follows.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_Attributes", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Attributes(attrib, pVal);
        }

        /// <summary>
        /// Reads the int value of attribute attrib from the control.
        /// </summary>
        public virtual int get_Attributes(int attrib) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_Attributes", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Attributes(attrib);
        }

        /// <summary>
        /// Select engine on rank
        /// </summary>
        public virtual int Find(string rankList) {
            // rankList is forwarded as a single string, and the int the control returns is passed
            // back to the caller.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Find", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Find(rankList);
        }

        /// <summary>
        /// Initialize AudioDestObject
        /// </summary>

        public virtual void InitAudioDestObject(int @object) {
            // The @ prefix allows the keyword object as a parameter name. The value itself is an
            // ordinary int.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitAudioDestObject", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.InitAudioDestObject(@object);
        }

        /// <summary>
        /// Initialize AudioDestinationDirect
        /// </summary>

        public virtual void InitAudioDestDirect(int direct) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitAudioDestDirect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwarded unchanged. This wrapper keeps no record of which audio destination method
            // was called.
            this.ocx.InitAudioDestDirect(direct);
        }

        /// <summary>
        /// Get the Pronunciation method
        /// </summary>

        public virtual void GetPronunciation(int charset, string text, int sense, ref string pronounce, ref int partOfSpeech, ref string engineInfo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPronunciation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // pronounce, partOfSpeech and engineInfo are ref parameters that the control can
            // rewrite. Callers read the results from their own variables.
            this.ocx.GetPronunciation(charset, text, sense, ref pronounce, ref partOfSpeech, ref engineInfo);
        }

        /// <summary>
        /// Finds an engine matching the given criteria and ranks
        /// </summary>

        public virtual int FindEngine(string engineID, string mfgName, string productName, string modeID, string modeName, int languageID, string dialect, string speaker, string style, int gender, int age, int features, int interfaces, int engineFeatures, int rankEngineID, int rankMfgName, int rankProductName, int rankModeID, int rankModeName, int rankLanguage, int rankDialect, int rankSpeaker, int rankStyle, int rankGender, int rankAge, int rankFeatures, int rankInterfaces, int rankEngineFeatures) {
            // Takes 14 criteria followed by 14 rank values in the same order, for example engineID
            // pairs with rankEngineID and languageID with rankLanguage. All are positional and
            // many share types, so swapping two arguments compiles and passes the wrong values.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FindEngine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The argument list is passed in exactly the declared order, and the int result is
            // returned unchanged.
            return this.ocx.FindEngine(engineID, mfgName, productName, modeID, modeName, languageID, dialect, speaker, style, gender, age, features, interfaces, engineFeatures, rankEngineID, rankMfgName, rankProductName, rankModeID, rankModeName, rankLanguage, rankDialect, rankSpeaker, rankStyle, rankGender, rankAge, rankFeatures, rankInterfaces, rankEngineFeatures);
        }

        /// <summary>
        /// Will popup translate dialog in Parent Window
        /// </summary>
        public virtual void TranslateDlg(int hWnd, string title) {
            // The hWnd parameter hides the hWnd property inside this method, so only the passed
            // value is used. A Windows Forms handle, which is an IntPtr, must be converted to int
            // by the caller.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TranslateDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.TranslateDlg(hWnd, title);
        }

        /// <summary>
        /// Will popup lexicon dialog in Parent Window
        /// </summary>
        public virtual void LexiconDlg(int hWnd, string title) {
            // Same parameter shape as TranslateDlg: an int window handle and a title string.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LexiconDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LexiconDlg(hWnd, title);
        }

        /// <summary>
        /// Open general dialog for control
        /// </summary>
        public virtual void GeneralDlg(int hWnd, string title) {
            // Same forwarding as the other dialog methods, with the title passed unchanged.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GeneralDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GeneralDlg(hWnd, title);
        }

        /// <summary>
        /// About dialog
        /// </summary>
        public virtual void AboutDlg(int hWnd, string title) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The title and parent handle are forwarded as given.
            this.ocx.AboutDlg(hWnd, title);
        }

        /// <summary>
        /// Initialize AudioDestinationMultiMedia
        /// </summary>
        public virtual void InitAudioDestMM(int deviceid) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitAudioDestMM", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // deviceid is passed as an int without checking.
            this.ocx.InitAudioDestMM(deviceid);
        }

        /// <summary>
        /// Passes text data to the control
        /// </summary>

        public virtual void TextData(int characterset, int flags, string text) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The character set, flags and text are passed in that order. Any started or done
            // notifications would arrive through the TextDataStarted and TextDataDone events, not
            // as a return value.
            this.ocx.TextData(characterset, flags, text);
        }

        /// <summary>
        /// Retrieves the last processed word location
        /// </summary>
        public virtual void PosnGet(ref int hi, ref int lo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PosnGet", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Both hi and lo are ref parameters. After the call, the caller's two variables hold
            // whatever the control wrote.
            this.ocx.PosnGet(ref hi, ref lo);
        }

        /// <summary>
        /// Get phonemes from a string
        /// </summary>

        public virtual string Phonemes(int charset, int flags, string input) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Phonemes", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns the control's string result for the given input, character set and flags.
            return this.ocx.Phonemes(charset, flags, input);
        }

        /// <summary>
        /// Injection Command
        /// </summary>

        public virtual void Inject(string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Inject", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The parameter is named value, but as a method parameter it is ordinary, not the
            // implicit setter value.
            this.ocx.Inject(value);
        }

        /// <summary>
        /// Resume Audio if audio has been Paused
        /// </summary>
        public virtual void AudioResume() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AudioResume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Takes no arguments. It only forwards once ocx is attached.
            this.ocx.AudioResume();
        }

        /// <summary>
        /// Reset Audio Engine
        /// </summary>

        public virtual void AudioReset() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AudioReset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwarded with no arguments. The control decides what the reset clears.
            this.ocx.AudioReset();
        }

        /// <summary>
        /// Pause Engine
        /// </summary>
        public virtual void AudioPause() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AudioPause", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Forwarded with no arguments. AudioResume is the matching call.
            this.ocx.AudioPause();
        }

        /// <summary>
        /// Indexed dialect string
        /// </summary>
        public virtual string Dialect(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Dialect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This and the following index methods pass index straight to the control. An
            // out-of-range index is not checked here, and the control decides the result.
            return this.ocx.Dialect(index);
        }

        /// <summary>
        /// Returns an Indexed Language ID
        /// </summary>
        public virtual int LanguageID(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LanguageID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The int result for the indexed entry comes straight from the control.
            return this.ocx.LanguageID(index);
        }

        /// <summary>
        /// Returns an Indexed Engine Feature
        /// </summary>
        public virtual int EngineFeatures(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EngineFeatures", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EngineFeatures(index);
        }

        /// <summary>
        /// Returns an Indexed Interface
        /// </summary>
        public virtual int Interfaces(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Interfaces", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Interfaces(index);
        }

        /// <summary>
        /// Returns an Indexed Feature
        /// </summary>
        public virtual int Features(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Features", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Features(index);
        }

        /// <summary>
        /// Age information
        /// </summary>
        public virtual int Age(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Age", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns the control's int for the indexed entry.
            return this.ocx.Age(index);
        }

        /// <summary>
        /// Same shape as Age: an int index in, an int result out.
        /// </summary>
        public virtual int Gender(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Gender", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Gender(index);
        }

        /// <summary>
        /// Indexed Speaker Style
        /// </summary>
        public virtual string Style(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Style", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // String lookup by index, forwarded like Dialect.
            return this.ocx.Style(index);
        }

        /// <summary>
        /// Indexed Speaker Name
        /// </summary>
        public virtual string Speaker(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Speaker", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Speaker(index);
        }

        /// <summary>
        /// Indexed ModeID 
        /// </summary>
        public virtual string ModeID(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ModeID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // String lookup by index, forwarded to ModeID on the control.
            return this.ocx.ModeID(index);
        }

        /// <summary>
        /// Indexed product name
        /// </summary>
        public virtual string ProductName(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProductName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ProductName(index);
        }

        /// <summary>
        /// Indexed manufacturer name
        /// </summary>
        public virtual string MfgName(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MfgName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MfgName(index);
        }

        /// <summary>
        /// Indexed mode name
        /// </summary>
        public virtual string ModeName(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ModeName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ModeName(index);
        }

        /// <summary>
        /// Indexed engine ID string
        /// </summary>
        public virtual string EngineID(int index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EngineID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns the string the control holds for the indexed entry.
            return this.ocx.EngineID(index);
        }

        /// <summary>
        /// Select Engine by index
        /// </summary>
        public virtual void CtlSelect(int index) {
            // Exposed as CtlSelect but forwards to Select on the COM interface, keeping it apart
            // from the Select methods that AxHost inherits from Control.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlSelect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Select(index);
        }

        public virtual void Speak(string text) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Speak", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // text is forwarded unchanged. Any results arrive through the events declared above.
            this.ocx.Speak(text);
        }

        /// <summary>
        /// AxHost calls this to connect the control's events. Any exception while building either
        /// object is swallowed, so a failed connection leaves every event silent rather than
        /// stopping control creation.
        /// </summary>
        protected override void CreateSink() {
            try {
                // Built before the cookie because the cookie constructor needs it as the sink
                // object.
                this.eventMulticaster = new AxDirectSSEventMulticaster(this);
                // typeof(_DirectSSEvents) selects which outgoing interface of ocx the sink
                // subscribes to. The result is kept so DetachSink can disconnect it.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(ACTIVEVOICEPROJECTLib._DirectSSEvents));
            } catch (System.Exception) {
            }
        }

        /// <summary>
        /// AxHost calls this to stop the control's events. Any exception from Disconnect, including
        /// one caused by a cookie that was never created, is caught and ignored.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            } catch (System.Exception) {
            }
        }

        /// <summary>
        /// GetOcx returns the underlying COM object, and the cast selects the IDirectSS interface.
        /// If the cast throws, the exception is swallowed and ocx stays null, so later member calls
        /// raise InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((ACTIVEVOICEPROJECTLib.IDirectSS)(this.GetOcx()));
            } catch (System.Exception) {
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can call it; nothing in this class does. sender
        /// and e are passed to handlers unchanged, and with no handlers nothing happens.
        /// </summary>
        internal void RaiseOnVisualFuture(object sender, _DirectSSEvents_VisualFutureEvent e) {
            if ((this.VisualFutureEvent != null)) {
                this.VisualFutureEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for the lowercase warning event.
        /// </summary>
        internal void RaiseOnwarning(object sender, _DirectSSEvents_warningEvent e) {
            if ((this.warningEvent != null)) {
                this.warningEvent(sender, e);
            }
        }

        internal void RaiseOnError(object sender, _DirectSSEvents_ErrorEvent e) {
            if ((this.ErrorEvent != null)) {
                this.ErrorEvent(sender, e);
            }
        }

        /// <summary>
        /// Invokes Debugging handlers with the plain EventArgs it receives.
        /// </summary>
        internal void RaiseOnDebugging(object sender, System.EventArgs e) {
            if ((this.DebuggingEvent != null)) {
                this.DebuggingEvent(sender, e);
            }
        }

        internal void RaiseOnActiveVoiceStartup(object sender, _DirectSSEvents_ActiveVoiceStartupEvent e) {
            if ((this.ActiveVoiceStartupEvent != null)) {
                this.ActiveVoiceStartupEvent(sender, e);
            }
        }

        /// <summary>
        /// Invokes TextDataDone handlers only when at least one is subscribed.
        /// </summary>
        internal void RaiseOnTextDataDone(object sender, _DirectSSEvents_TextDataDoneEvent e) {
            if ((this.TextDataDoneEvent != null)) {
                this.TextDataDoneEvent(sender, e);
            }
        }

        internal void RaiseOnTextDataStarted(object sender, _DirectSSEvents_TextDataStartedEvent e) {
            if ((this.TextDataStartedEvent != null)) {
                this.TextDataStartedEvent(sender, e);
            }
        }

        internal void RaiseOnBookMark(object sender, _DirectSSEvents_BookMarkEvent e) {
            if ((this.BookMarkEvent != null)) {
                this.BookMarkEvent(sender, e);
            }
        }

        /// <summary>
        /// Forwards sender and the WordPosition argument object to every subscribed handler in
        /// subscription order.
        /// </summary>
        internal void RaiseOnWordPosition(object sender, _DirectSSEvents_WordPositionEvent e) {
            if ((this.WordPositionEvent != null)) {
                this.WordPositionEvent(sender, e);
            }
        }

        internal void RaiseOnVisual(object sender, _DirectSSEvents_VisualEvent e) {
            if ((this.VisualEvent != null)) {
                this.VisualEvent(sender, e);
            }
        }

        internal void RaiseOnAttribChanged(object sender, _DirectSSEvents_AttribChangedEvent e) {
            if ((this.AttribChangedEvent != null)) {
                this.AttribChangedEvent(sender, e);
            }
        }

        /// <summary>
        /// Invokes AudioStop handlers. It has no link to AudioStart beyond both being raised from
        /// outside this class.
        /// </summary>
        internal void RaiseOnAudioStop(object sender, _DirectSSEvents_AudioStopEvent e) {
            if ((this.AudioStopEvent != null)) {
                this.AudioStopEvent(sender, e);
            }
        }

        internal void RaiseOnAudioStart(object sender, _DirectSSEvents_AudioStartEvent e) {
            if ((this.AudioStartEvent != null)) {
                this.AudioStartEvent(sender, e);
            }
        }

        internal void RaiseOnClickOut(object sender, _DirectSSEvents_ClickOutEvent e) {
            if ((this.ClickOutEvent != null)) {
                this.ClickOutEvent(sender, e);
            }
        }

        /// <summary>
        /// Raises ClickIn, the default event. It checks for subscribers before invoking, as each
        /// raise method does.
        /// </summary>
        internal void RaiseOnClickIn(object sender, _DirectSSEvents_ClickInEvent e) {
            if ((this.ClickInEvent != null)) {
                this.ClickInEvent(sender, e);
            }
        }
    }
}
