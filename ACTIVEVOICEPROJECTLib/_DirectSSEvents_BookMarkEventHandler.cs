/*
 * Handler type for BookMark, taking hi, lo, then MarkNum.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_BookMarkEventHandler(int hi, int lo, int MarkNum);
}
