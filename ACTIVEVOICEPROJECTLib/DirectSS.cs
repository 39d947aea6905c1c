namespace ACTIVEVOICEPROJECTLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface: the speech engine's methods and properties together with its events.
    /// Creating it with new creates DirectSSClass.
    /// </summary>
    [ComImport, Guid("eee78590-fe22-11d0-8bef-0060081841de"), CoClass(typeof(DirectSSClass))]
    public interface DirectSS : IDirectSS, _DirectSSEvents_Event
    {
    }
}
