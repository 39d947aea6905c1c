/*
 * Turns callbacks from the speech control's COM event interface into .NET events. Each interface
 * method in AxDirectSSEventMulticaster packs its raw arguments into a matching event object and
 * hands it to the owning AxDirectSS through one of its RaiseOn methods, passing that owner as the
 * sender. The delegates declared here are the handler signatures for those events, one for each
 * event object type. The event objects are plain holders that copy their constructor arguments
 * into public fields and do no checking or conversion.
 */
using System;
using ACTIVEVOICEPROJECTLib;
using Microsoft.Win32;

namespace AxACTIVEVOICEPROJECTLib
{
    /// <summary>
    /// Handler signature for VisualFuture events; each delegate below follows the same pattern of a
    /// sender plus one event object of the matching type.
    /// </summary>
    public delegate void
       _DirectSSEvents_VisualFutureEventHandler(object sender,
           _DirectSSEvents_VisualFutureEvent e);

    public delegate void
       _DirectSSEvents_warningEventHandler(object sender,
           _DirectSSEvents_warningEvent e);

    public delegate void
       _DirectSSEvents_ErrorEventHandler(object sender,
           _DirectSSEvents_ErrorEvent e);

    public delegate void
       _DirectSSEvents_ActiveVoiceStartupEventHandler(object sender,
           _DirectSSEvents_ActiveVoiceStartupEvent e);

    public delegate void
       _DirectSSEvents_TextDataDoneEventHandler(object sender,
           _DirectSSEvents_TextDataDoneEvent e);

    public delegate void
       _DirectSSEvents_TextDataStartedEventHandler(object sender,
           _DirectSSEvents_TextDataStartedEvent e);

    public delegate void
       _DirectSSEvents_BookMarkEventHandler(object sender,
           _DirectSSEvents_BookMarkEvent e);

    public delegate void
       _DirectSSEvents_WordPositionEventHandler(object sender,
           _DirectSSEvents_WordPositionEvent e);

    public delegate void
       _DirectSSEvents_VisualEventHandler(object sender,
           _DirectSSEvents_VisualEvent e);

    public delegate void
       _DirectSSEvents_AttribChangedEventHandler(object sender,
           _DirectSSEvents_AttribChangedEvent e);

    public delegate void
       _DirectSSEvents_AudioStopEventHandler(object sender,
           _DirectSSEvents_AudioStopEvent e);

    public delegate void
       _DirectSSEvents_AudioStartEventHandler(object sender,
           _DirectSSEvents_AudioStartEvent e);

    public delegate void
       _DirectSSEvents_ClickOutEventHandler(object sender,
           _DirectSSEvents_ClickOutEvent e);

    public delegate void
       _DirectSSEvents_ClickInEventHandler(object sender,
           _DirectSSEvents_ClickInEvent e);

    /// <summary>
    /// Argument holder for the VisualFuture callback: the same mouth and phoneme fields as
    /// _DirectSSEvents_VisualEvent, with a leading milliseconds value. Like every event class here
    /// it does not derive from EventArgs, and its fields are public and writable.
    /// </summary>
    public class _DirectSSEvents_VisualFutureEvent
    {
      public Int32 milliseconds;
      public Int32 timehi;
      public Int32 timelo;
      public Int16 phoneme;
      public Int16 enginePhoneme;
      public Int32 hints;
      public Int16 mouthHeight;
      public Int16 bMouthWidth;
      public Int16 bMouthUpturn;
      public Int16 bJawOpen;
      public Int16 teethUpperVisible;
      public Int16 teethLowerVisible;
      public Int16 tonguePosn;
      public Int16 lipTension;
      /// <summary>
      /// Stores each argument unchanged in the field of the same name, with no range checks, so a
      /// negative or out-of-range short from the callback reaches handlers as it arrived.
      /// </summary>
      public _DirectSSEvents_VisualFutureEvent(Int32 milliseconds,Int32 timehi,Int32 timelo,Int16 phoneme,Int16 enginePhoneme,Int32 hints,Int16 mouthHeight,Int16 bMouthWidth,Int16 bMouthUpturn,Int16 bJawOpen,Int16 teethUpperVisible,Int16 teethLowerVisible,Int16 tonguePosn,Int16 lipTension)
      {
        this.milliseconds = milliseconds;
        this.timehi = timehi;
        this.timelo = timelo;
        this.phoneme = phoneme;
        this.enginePhoneme = enginePhoneme;
        this.hints = hints;
        this.mouthHeight = mouthHeight;
        this.bMouthWidth = bMouthWidth;
        this.bMouthUpturn = bMouthUpturn;
        this.bJawOpen = bJawOpen;
        this.teethUpperVisible = teethUpperVisible;
        this.teethLowerVisible = teethLowerVisible;
        this.tonguePosn = tonguePosn;
        this.lipTension = lipTension;
      }
    }

    /// <summary>
    /// Carries the three values of a warning callback: the numeric code and the two strings, any of
    /// which may be null if the caller passes null.
    /// </summary>
    public class _DirectSSEvents_warningEvent
    {
      public UInt32 warning;
      public System.String details;
      public System.String message;
      public _DirectSSEvents_warningEvent(UInt32 warning,System.String details,System.String message)
      {
        this.warning = warning;
        this.details = details;
        this.message = message;
      }
    }

    /// <summary>
    /// Holds the same three values as the warning event; the numeric field is also named warning
    /// here because the Error callback's parameter is named that way.
    /// </summary>
    public class _DirectSSEvents_ErrorEvent
    {
      public UInt32 warning;
      public System.String details;
      public System.String message;
      public _DirectSSEvents_ErrorEvent(UInt32 warning,System.String details,System.String message)
      {
        this.warning = warning;
        this.details = details;
        this.message = message;
      }
    }

    /// <summary>
    /// Holds the two startup integers exactly as the callback supplied them.
    /// </summary>
    public class _DirectSSEvents_ActiveVoiceStartupEvent
    {
      public Int32 init;
      public Int32 init2;
      public _DirectSSEvents_ActiveVoiceStartupEvent(Int32 init,Int32 init2)
      {
        this.init = init;
        this.init2 = init2;
      }
    }

    /// <summary>
    /// The hi and lo pair is kept as two separate Int32 fields and is never combined here; flags is
    /// stored as given.
    /// </summary>
    public class _DirectSSEvents_TextDataDoneEvent
    {
      public Int32 hi;
      public Int32 lo;
      public Int32 flags;
      public _DirectSSEvents_TextDataDoneEvent(Int32 hi,Int32 lo,Int32 flags)
      {
        this.hi = hi;
        this.lo = lo;
        this.flags = flags;
      }
    }

    public class _DirectSSEvents_TextDataStartedEvent
    {
      public Int32 hi;
      public Int32 lo;
      public _DirectSSEvents_TextDataStartedEvent(Int32 hi,Int32 lo)
      {
        this.hi = hi;
        this.lo = lo;
      }
    }

    /// <summary>
    /// The mark number sits next to the same hi and lo pair that the other text and audio events
    /// carry.
    /// </summary>
    public class _DirectSSEvents_BookMarkEvent
    {
      public Int32 hi;
      public Int32 lo;
      public Int32 markNum;
      public _DirectSSEvents_BookMarkEvent(Int32 hi,Int32 lo,Int32 markNum)
      {
        this.hi = hi;
        this.lo = lo;
        this.markNum = markNum;
      }
    }

    /// <summary>
    /// The byteoffset value is copied as given, and nothing here checks it against any text.
    /// </summary>
    public class _DirectSSEvents_WordPositionEvent
    {
      public Int32 hi;
      public Int32 lo;
      public Int32 byteoffset;
      public _DirectSSEvents_WordPositionEvent(Int32 hi,Int32 lo,Int32 byteoffset)
      {
        this.hi = hi;
        this.lo = lo;
        this.byteoffset = byteoffset;
      }
    }

    /// <summary>
    /// Argument holder for the Visual callback; its fields match _DirectSSEvents_VisualFutureEvent
    /// except that there is no milliseconds field.
    /// </summary>
    public class _DirectSSEvents_VisualEvent
    {
      public Int32 timehi;
      public Int32 timelo;
      public Int16 phoneme;
      public Int16 enginePhoneme;
      public Int32 hints;
      public Int16 mouthHeight;
      public Int16 bMouthWidth;
      public Int16 bMouthUpturn;
      public Int16 bJawOpen;
      public Int16 teethUpperVisible;
      public Int16 teethLowerVisible;
      public Int16 tonguePosn;
      public Int16 lipTension;
      public _DirectSSEvents_VisualEvent(Int32 timehi,Int32 timelo,Int16 phoneme,Int16 enginePhoneme,Int32 hints,Int16 mouthHeight,Int16 bMouthWidth,Int16 bMouthUpturn,Int16 bJawOpen,Int16 teethUpperVisible,Int16 teethLowerVisible,Int16 tonguePosn,Int16 lipTension)
      {
        this.timehi = timehi;
        this.timelo = timelo;
        this.phoneme = phoneme;
        this.enginePhoneme = enginePhoneme;
        this.hints = hints;
        this.mouthHeight = mouthHeight;
        this.bMouthWidth = bMouthWidth;
        this.bMouthUpturn = bMouthUpturn;
        this.bJawOpen = bJawOpen;
        this.teethUpperVisible = teethUpperVisible;
        this.teethLowerVisible = teethLowerVisible;
        this.tonguePosn = tonguePosn;
        this.lipTension = lipTension;
      }
    }

    /// <summary>
    /// The attribute identifier is kept as a raw Int32 and is not mapped to any named value.
    /// </summary>
    public class _DirectSSEvents_AttribChangedEvent
    {
      public Int32 which_attribute;
      public _DirectSSEvents_AttribChangedEvent(Int32 which_attribute)
      {
        this.which_attribute = which_attribute;
      }
    }
    public class _DirectSSEvents_AudioStopEvent
    {
      public Int32 hi;
      public Int32 lo;
      public _DirectSSEvents_AudioStopEvent(Int32 hi,Int32 lo)
      {
        this.hi = hi;
        this.lo = lo;
      }
    }

    public class _DirectSSEvents_AudioStartEvent
    {
      public Int32 hi;
      public Int32 lo;
      public _DirectSSEvents_AudioStartEvent(Int32 hi,Int32 lo)
      {
        this.hi = hi;
        this.lo = lo;
      }
    }

    /// <summary>
    /// Holds the x and y integers of the ClickOut callback; ClickIn below has the same shape.
    /// </summary>
    public class _DirectSSEvents_ClickOutEvent
    {
      public Int32 x;
      public Int32 y;
      public _DirectSSEvents_ClickOutEvent(Int32 x,Int32 y)
      {
        this.x = x;
        this.y = y;
      }
    }

    public class _DirectSSEvents_ClickInEvent
    {
      public Int32 x;
      public Int32 y;
      public _DirectSSEvents_ClickInEvent(Int32 x,Int32 y)
      {
        this.x = x;
        this.y = y;
      }
    }



    /// <summary>
    /// Sink object that implements the COM event interface. Every callback method follows the same
    /// two steps: build a new event object from the arguments, then call the matching RaiseOn
    /// method on parent. The methods are virtual, so a subclass can override one callback without
    /// touching the rest.
    /// </summary>
    public class AxDirectSSEventMulticaster : ACTIVEVOICEPROJECTLib._DirectSSEvents
    {
            /// <summary>
            /// Owner that receives every raised event. It is set once in the constructor and used
            /// without a null check, so a null parent makes the first callback throw
            /// NullReferenceException.
            /// </summary>
            private AxDirectSS parent;

            public AxDirectSSEventMulticaster(AxDirectSS parent)
            {
                this.parent = parent;
            }


        /// <summary>
        /// Passes all fourteen values through in parameter order to the event constructor; changing
        /// the order of that constructor's parameters would silently swap fields.
        /// </summary>
        public virtual void VisualFuture(int milliseconds, int timehi, int timelo, short phoneme, short enginePhoneme, int hints, short mouthHeight, short bMouthWidth, short bMouthUpturn, short bJawOpen, short teethUpperVisible, short teethLowerVisible, short tonguePosn, short lipTension)
      {
          _DirectSSEvents_VisualFutureEvent e = new _DirectSSEvents_VisualFutureEvent(milliseconds, timehi, timelo, phoneme, enginePhoneme, hints, mouthHeight, bMouthWidth, bMouthUpturn, bJawOpen, teethUpperVisible, teethLowerVisible, tonguePosn, lipTension);
         // The sender passed on is parent rather than this sink, so handlers see the control
         // itself as the source.
         parent.RaiseOnVisualFuture(parent, e);

      }


      /// <summary>
      /// The parameter named warning shadows this method's own name inside the body and is only
      /// forwarded into the event object.
      /// </summary>
      public virtual void warning(uint warning, System.String details, System.String message)
      {
          _DirectSSEvents_warningEvent e = new _DirectSSEvents_warningEvent(warning, details, message);
         parent.RaiseOnwarning(parent, e);

      }


      /// <summary>
      /// Error uses the same argument shape as warning but builds a distinct event type and goes to
      /// RaiseOnError, so warning and error handlers stay separate.
      /// </summary>
      public virtual void Error(uint warning, System.String details, System.String message)
      {
          _DirectSSEvents_ErrorEvent e = new _DirectSSEvents_ErrorEvent(warning, details, message);
         parent.RaiseOnError(parent, e);

      }


      /// <summary>
      /// Debugging has no arguments, so a plain EventArgs instance is raised instead of a dedicated
      /// event class.
      /// </summary>
      public virtual void Debugging()
      {
          EventArgs e = new EventArgs();
         parent.RaiseOnDebugging(parent, e);

      }


      /// <summary>
      /// Both startup integers are forwarded without interpretation.
      /// </summary>
      public virtual void ActiveVoiceStartup(int init, int init2)
      {
          _DirectSSEvents_ActiveVoiceStartupEvent e = new _DirectSSEvents_ActiveVoiceStartupEvent(init, init2);
         parent.RaiseOnActiveVoiceStartup(parent, e);

      }


      /// <summary>
      /// Each callback allocates a new event object, so event objects are never reused between
      /// callbacks.
      /// </summary>
      public virtual void TextDataDone(int hi, int lo, int flags)
      {
          _DirectSSEvents_TextDataDoneEvent e = new _DirectSSEvents_TextDataDoneEvent(hi, lo, flags);
         parent.RaiseOnTextDataDone(parent, e);

      }


      /// <summary>
      /// Unlike TextDataDone, this callback carries no flags, only the hi and lo pair.
      /// </summary>
      public virtual void TextDataStarted(int hi, int lo)
      {
          _DirectSSEvents_TextDataStartedEvent e = new _DirectSSEvents_TextDataStartedEvent(hi, lo);
         parent.RaiseOnTextDataStarted(parent, e);

      }


      /// <summary>
      /// Forwards the mark number together with the hi and lo pair, unchanged.
      /// </summary>
      public virtual void BookMark(int hi, int lo, int markNum)
      {
          _DirectSSEvents_BookMarkEvent e = new _DirectSSEvents_BookMarkEvent(hi, lo, markNum);
         parent.RaiseOnBookMark(parent, e);

      }


      /// <summary>
      /// The byte offset is forwarded as received, with no conversion to a character position.
      /// </summary>
      public virtual void WordPosition(int hi, int lo, int byteoffset)
      {
          _DirectSSEvents_WordPositionEvent e = new _DirectSSEvents_WordPositionEvent(hi, lo, byteoffset);
         parent.RaiseOnWordPosition(parent, e);

      }


      /// <summary>
      /// Same construction as VisualFuture except that there is no milliseconds argument, so the
      /// constructor takes thirteen values starting at timehi.
      /// </summary>
      public virtual void Visual(int timehi, int timelo, short phoneme, short enginePhoneme, int hints, short mouthHeight, short bMouthWidth, short bMouthUpturn, short bJawOpen, short teethUpperVisible, short teethLowerVisible, short tonguePosn, short lipTension)
      {
          _DirectSSEvents_VisualEvent e = new _DirectSSEvents_VisualEvent(timehi, timelo, phoneme, enginePhoneme, hints, mouthHeight, bMouthWidth, bMouthUpturn, bJawOpen, teethUpperVisible, teethLowerVisible, tonguePosn, lipTension);
         parent.RaiseOnVisual(parent, e);

      }


      /// <summary>
      /// The attribute identifier is forwarded as a bare integer; handlers must interpret it
      /// themselves.
      /// </summary>
      public virtual void AttribChanged(int which_attribute)
      {
          _DirectSSEvents_AttribChangedEvent e = new _DirectSSEvents_AttribChangedEvent(which_attribute);
         parent.RaiseOnAttribChanged(parent, e);

      }


        /// <summary>
        /// Audio start and stop each carry only the hi and lo pair and are raised through separate
        /// methods on parent.
        /// </summary>
        public virtual void AudioStop(int hi, int lo)
      {
          _DirectSSEvents_AudioStopEvent e = new _DirectSSEvents_AudioStopEvent(hi, lo);
         parent.RaiseOnAudioStop(parent, e);

      }


      /// <summary>
      /// Mirrors AudioStop: wraps hi and lo and raises them through RaiseOnAudioStart.
      /// </summary>
      public virtual void AudioStart(int hi, int lo)
      {
          _DirectSSEvents_AudioStartEvent e = new _DirectSSEvents_AudioStartEvent(hi, lo);
         parent.RaiseOnAudioStart(parent, e);

      }


      /// <summary>
      /// The click coordinates are forwarded exactly as the callback reports them, with no
      /// conversion.
      /// </summary>
      public virtual void ClickOut(int x, int y)
      {
          _DirectSSEvents_ClickOutEvent e = new _DirectSSEvents_ClickOutEvent(x, y);
         parent.RaiseOnClickOut(parent, e);

      }


      /// <summary>
      /// Same wrapping as ClickOut, but raised through RaiseOnClickIn.
      /// </summary>
      public virtual void ClickIn(int x, int y)
      {
          _DirectSSEvents_ClickInEvent e = new _DirectSSEvents_ClickInEvent(x, y);
         parent.RaiseOnClickIn(parent, e);

      }


    }

}
