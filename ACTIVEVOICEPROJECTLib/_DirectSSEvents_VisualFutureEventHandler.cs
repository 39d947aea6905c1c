/*
 * Handler type for VisualFuture, taking fourteen arguments. It leads with an int milliseconds,
 * followed by Visual's thirteen parameters in the same order and widths.
 */
namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DirectSSEvents_VisualFutureEventHandler(int milliseconds, int timehi, int timelo, short Phoneme, short EnginePhoneme, int hints, short MouthHeight, short bMouthWidth, short bMouthUpturn, short bJawOpen, short TeethUpperVisible, short TeethLowerVisible, short TonguePosn, short LipTension);
}
