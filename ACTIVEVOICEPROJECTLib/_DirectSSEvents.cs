/*
 * Declares a COM event interface that is reached only through IDispatch, with fifteen event
 * methods. Each method is marked InternalCall with a Runtime code type, so it has no managed body
 * and the runtime carries out the call. PreserveSig keeps each void signature exactly as declared.
 * Each delegate type in the other files repeats the parameter list of one method here.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM identifies this interface by its Guid, so the Guid must stay identical to the one the
    /// component uses. If it changes, events no longer reach this interface.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("eee78597-fe22-11d0-8bef-0060081841de")]
    public interface _DirectSSEvents
    {
        /// <summary>
        /// Invoke selects a method by its DispId, so each id must stay with its method. Reordering
        /// the declarations does no harm, but swapping ids sends arguments to the wrong event.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void ClickIn([In] int x, [In] int y);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void ClickOut([In] int x, [In] int y);
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void AudioStart([In] int hi, [In] int lo);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void AudioStop([In] int hi, [In] int lo);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void AttribChanged(int which_attribute);
        /// <summary>
        /// The thirteen arguments arrive by position: two time ints, two phoneme shorts, an int
        /// hints, then eight mouth, jaw, teeth, tongue and lip shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        void Visual(int timehi, int timelo, short Phoneme, short EnginePhoneme, int hints, short MouthHeight, short bMouthWidth, short bMouthUpturn, short bJawOpen, short TeethUpperVisible, short TeethLowerVisible, short TonguePosn, short LipTension);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        void WordPosition(int hi, int lo, int byteoffset);
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void BookMark(int hi, int lo, int MarkNum);
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void TextDataStarted(int hi, int lo);
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void TextDataDone(int hi, int lo, int Flags);
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void ActiveVoiceStartup(int init, int init2);
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void Debugging();
        /// <summary>
        /// Details and Message arrive as BSTRs and are marshaled to strings. The first parameter is
        /// named warning here too, so this event has the same signature as the warning event.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void Error(uint warning, [MarshalAs(UnmanagedType.BStr)] string Details, [MarshalAs(UnmanagedType.BStr)] string Message);
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void warning(uint warning, [MarshalAs(UnmanagedType.BStr)] string Details, [MarshalAs(UnmanagedType.BStr)] string Message);
        /// <summary>
        /// Takes Visual's parameters in the same order, with an extra milliseconds int placed
        /// first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime), DispId(15)]
        void VisualFuture(int milliseconds, int timehi, int timelo, short Phoneme, short EnginePhoneme, int hints, short MouthHeight, short bMouthWidth, short bMouthUpturn, short bJawOpen, short TeethUpperVisible, short TeethLowerVisible, short TonguePosn, short LipTension);
    }
}
