namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The _DirectSSEvents methods as .NET events. Adding or removing a handler is handed to
    /// _DirectSSEvents_EventProvider, which advises one sink per handler on the control's
    /// connection point.
    /// </summary>
    [ComEventInterface(typeof(_DirectSSEvents), typeof(_DirectSSEvents_EventProvider)), ComVisible(false)]
    public interface _DirectSSEvents_Event
    {
        event _DirectSSEvents_ClickInEventHandler ClickIn;
        event _DirectSSEvents_ClickOutEventHandler ClickOut;
        event _DirectSSEvents_AudioStartEventHandler AudioStart;
        event _DirectSSEvents_AudioStopEventHandler AudioStop;
        event _DirectSSEvents_AttribChangedEventHandler AttribChanged;
        event _DirectSSEvents_VisualEventHandler Visual;
        event _DirectSSEvents_WordPositionEventHandler WordPosition;
        event _DirectSSEvents_BookMarkEventHandler BookMark;
        event _DirectSSEvents_TextDataStartedEventHandler TextDataStarted;
        event _DirectSSEvents_TextDataDoneEventHandler TextDataDone;
        event _DirectSSEvents_ActiveVoiceStartupEventHandler ActiveVoiceStartup;
        event _DirectSSEvents_DebuggingEventHandler Debugging;
        event _DirectSSEvents_ErrorEventHandler Error;
        event _DirectSSEvents_warningEventHandler warning;
        event _DirectSSEvents_VisualFutureEventHandler VisualFuture;
    }
}
