/*
 * Declares two read-write integer properties, Status and Logic.
 */
namespace Cyberex.View
{
    public interface IOutputUCView
    {
        #region Properties

        // Properties
        int Status { get; set; }
        int Logic { get; set; }

        #endregion Properties
    }
}
