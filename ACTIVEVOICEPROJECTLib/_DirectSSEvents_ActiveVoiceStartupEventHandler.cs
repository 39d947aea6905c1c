/*
 * Handler type for ActiveVoiceStartup, taking its two ints, init and init2.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_ActiveVoiceStartupEventHandler(int init, int init2);
}
