/*
 * Handler type for Error, taking a uint code and two strings marshaled as BSTRs.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_ErrorEventHandler(uint warning, [MarshalAs(UnmanagedType.BStr)] string Details, [MarshalAs(UnmanagedType.BStr)] string Message);
}
