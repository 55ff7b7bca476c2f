namespace Cyberex.Controller
{
    using System;
    using Cyberex.View;

    /// <summary>
    /// This class is having all main menu controller operations
    /// </summary>
    public class MainMenuController
    {
        #region Class Member Declaration
        /// <summary>
        /// Interface reference for IMainMenuView
        /// </summary>
        private IMainMenuView view;
        #endregion

        /// <summary>
        /// This is a constructor for MainMenuController class
        /// </summary>
        /// <param name="view">instance of IMainMenuView</param>
        public MainMenuController(IMainMenuView view)
        {
            this.view = view;
            this.Initialize();
        }

        /// <summary>
        /// This method will initialize all the controls
        /// </summary>
        private void Initialize()
        {
        }

        /// <summary>
        /// This is an empty handler that is not subscribed to any view event.
        /// </summary>
        private void ShowModules(object sender, EventArgs e)
        {
        }
    }
}
