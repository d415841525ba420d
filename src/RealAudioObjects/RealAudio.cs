namespace RealAudioObjects
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface of RealAudioClass: the player's IRealAudio methods and its events.
    /// </summary>
    [ComImport, Guid("CFCDAA01-8BE4-11CF-B84B-0020AFBBCCFA"), CoClass(typeof(RealAudioClass))]
    public interface RealAudio : IRealAudio, DRealAudioEvents_Event
    {
    }
}
