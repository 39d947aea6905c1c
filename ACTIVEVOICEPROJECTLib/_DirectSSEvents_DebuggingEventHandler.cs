/*
 * Handler type for Debugging, an event that passes no arguments.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_DebuggingEventHandler();
}
