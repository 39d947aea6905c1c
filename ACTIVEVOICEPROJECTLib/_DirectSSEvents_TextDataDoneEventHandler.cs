/*
 * Handler type for TextDataDone, taking hi, lo, then Flags.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_TextDataDoneEventHandler(int hi, int lo, int Flags);
}
