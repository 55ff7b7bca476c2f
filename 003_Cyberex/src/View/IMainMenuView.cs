namespace Cyberex.View
{
    /// <summary>
    /// Navigation tree of the main window.
    /// </summary>
    public interface IMainMenuView
    {
    }
}
