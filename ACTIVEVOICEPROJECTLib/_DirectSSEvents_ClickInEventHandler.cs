/*
 * Handler type for ClickIn, taking the x and y ints.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_ClickInEventHandler([In] int x, [In] int y);
}
