/*
 * Turns handler registration on _DirectSSEvents_Event into calls on the provider's own add_ and
 * remove_ methods, one pair per event, and tears all registrations down in Finalize. Finalize
 * works on two fields: the connection point m_ConnectionPoint, and the list m_aEventSinkHelpers,
 * whose entries each carry the cookie under which one sink was advised.
 */
namespace ACTIVEVOICEPROJECTLib {
    
    
    /// <summary>
    /// The events of _DirectSSEvents_Event, each handed on to the add_ and remove_ method of the
    /// same name in the other part of this class, and the Finalize that Dispose calls.
    /// </summary>
    internal sealed partial class _DirectSSEvents_EventProvider {
        
        /// <summary>
        /// Implemented explicitly, so these events are reached only through a _DirectSSEvents_Event
        /// reference. Each add and remove accessor passes the handler, unchanged, to the matching
        /// add_ or remove_ method.
        /// </summary>
        event _DirectSSEvents_ClickInEventHandler _DirectSSEvents_Event.ClickIn {
            add {
                this.add_ClickIn(value);
            }
            remove {
                this.remove_ClickIn(value);
            }
        }
        
        event _DirectSSEvents_ClickOutEventHandler _DirectSSEvents_Event.ClickOut {
            add {
                this.add_ClickOut(value);
            }
            remove {
                this.remove_ClickOut(value);
            }
        }
        
        event _DirectSSEvents_AudioStartEventHandler _DirectSSEvents_Event.AudioStart {
            add {
                this.add_AudioStart(value);
            }
            remove {
                this.remove_AudioStart(value);
            }
        }
        
        event _DirectSSEvents_AudioStopEventHandler _DirectSSEvents_Event.AudioStop {
            add {
                this.add_AudioStop(value);
            }
            remove {
                this.remove_AudioStop(value);
            }
        }
        
        event _DirectSSEvents_AttribChangedEventHandler _DirectSSEvents_Event.AttribChanged {
            add {
                this.add_AttribChanged(value);
            }
            remove {
                this.remove_AttribChanged(value);
            }
        }
        
        event _DirectSSEvents_VisualEventHandler _DirectSSEvents_Event.Visual {
            add {
                this.add_Visual(value);
            }
            remove {
                this.remove_Visual(value);
            }
        }
        
        event _DirectSSEvents_WordPositionEventHandler _DirectSSEvents_Event.WordPosition {
            add {
                this.add_WordPosition(value);
            }
            remove {
                this.remove_WordPosition(value);
            }
        }
        
        event _DirectSSEvents_BookMarkEventHandler _DirectSSEvents_Event.BookMark {
            add {
                this.add_BookMark(value);
            }
            remove {
                this.remove_BookMark(value);
            }
        }
        
        event _DirectSSEvents_TextDataStartedEventHandler _DirectSSEvents_Event.TextDataStarted {
            add {
                this.add_TextDataStarted(value);
            }
            remove {
                this.remove_TextDataStarted(value);
            }
        }
        
        event _DirectSSEvents_TextDataDoneEventHandler _DirectSSEvents_Event.TextDataDone {
            add {
                this.add_TextDataDone(value);
            }
            remove {
                this.remove_TextDataDone(value);
            }
        }
        
        event _DirectSSEvents_ActiveVoiceStartupEventHandler _DirectSSEvents_Event.ActiveVoiceStartup {
            add {
                this.add_ActiveVoiceStartup(value);
            }
            remove {
                this.remove_ActiveVoiceStartup(value);
            }
        }
        
        event _DirectSSEvents_DebuggingEventHandler _DirectSSEvents_Event.Debugging {
            add {
                this.add_Debugging(value);
            }
            remove {
                this.remove_Debugging(value);
            }
        }
        
        event _DirectSSEvents_ErrorEventHandler _DirectSSEvents_Event.Error {
            add {
                this.add_Error(value);
            }
            remove {
                this.remove_Error(value);
            }
        }
        
        event _DirectSSEvents_warningEventHandler _DirectSSEvents_Event.warning {
            add {
                this.add_warning(value);
            }
            remove {
                this.remove_warning(value);
            }
        }
        
        event _DirectSSEvents_VisualFutureEventHandler _DirectSSEvents_Event.VisualFuture {
            add {
                this.add_VisualFuture(value);
            }
            remove {
                this.remove_VisualFuture(value);
            }
        }
        
        /// <summary>
        /// Unadvises every sink still listed and drops the list, so the control calls none of them
        /// again and the next add starts over with Init.
        /// </summary>
        public void Finalize() {
            // The lock on this object is held for the whole loop. The finally below releases it
            // even when Unadvise throws, so an exception never leaves the provider locked.
            System.Threading.Monitor.Enter(this);
            try {
                // A null connection point skips everything, so a second call to Finalize finds
                // nothing to do.
                if ((this.m_ConnectionPoint != null)) {
                    // The count is read once before the loop. With three helpers listed, the loop
                    // unadvises the cookies of entries 0, 1 and 2, in that order.
                    int i = this.m_aEventSinkHelpers.Count;
                    int j = 0;
                    for (; (j < i); j = (j + 1)) {
                        // Each entry is cast to _DirectSSEvents_SinkHelper to reach m_dwCookie. An
                        // entry of another type would throw InvalidCastException, and the finally
                        // would still release the lock.
                        _DirectSSEvents_SinkHelper tmp = ((_DirectSSEvents_SinkHelper)(this.m_aEventSinkHelpers[j]));
                        // Unadvise is given the cookie the sink was advised under, which is how
                        // the connection point knows which sink to stop calling.
                        this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                    }
                    // Both fields are cleared only after every sink has been unadvised. If an
                    // Unadvise throws first, they keep their values.
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
