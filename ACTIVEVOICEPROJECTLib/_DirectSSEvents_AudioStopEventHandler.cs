/*
 * Handler type for AudioStop, taking the same two ints as AudioStart.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_AudioStopEventHandler([In] int hi, [In] int lo);
}
