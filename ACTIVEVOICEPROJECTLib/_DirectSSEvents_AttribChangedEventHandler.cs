/*
 * Handler type for AttribChanged, taking the single int which_attribute.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_AttribChangedEventHandler(int which_attribute);
}
