namespace Cyberex.Classes
{
    /// <summary>
    /// Command bytes of the device protocol (second byte of a request).
    /// </summary>
    public enum Commands : byte
    {
        ProgramFlash = 0x04
    }
}
