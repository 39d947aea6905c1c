/*
 * Handler type for Visual, taking all thirteen arguments in order. The widths must match the
 * interface: int for both time values and hints, and short for every other argument.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_VisualEventHandler(int timehi, int timelo, short Phoneme, short EnginePhoneme, int hints, short MouthHeight, short bMouthWidth, short bMouthUpturn, short bJawOpen, short TeethUpperVisible, short TeethLowerVisible, short TonguePosn, short LipTension);
}
