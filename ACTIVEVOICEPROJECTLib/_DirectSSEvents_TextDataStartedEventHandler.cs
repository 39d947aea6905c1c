/*
 * Handler type for TextDataStarted, taking the hi and lo ints.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_TextDataStartedEventHandler(int hi, int lo);
}
