/*
 * Handler type for WordPosition, taking hi, lo, then byteoffset.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_WordPositionEventHandler(int hi, int lo, int byteoffset);
}
