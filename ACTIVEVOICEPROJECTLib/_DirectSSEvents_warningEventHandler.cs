/*
 * Handler type for warning, with the same signature as Error: a uint code and two BSTR strings.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_warningEventHandler(uint warning, [MarshalAs(UnmanagedType.BStr)] string Details, [MarshalAs(UnmanagedType.BStr)] string Message);
}
