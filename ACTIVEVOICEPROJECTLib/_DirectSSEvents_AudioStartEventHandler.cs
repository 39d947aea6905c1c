/*
 * Handler type for AudioStart, taking two ints passed in only.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_AudioStartEventHandler([In] int hi, [In] int lo);
}
