namespace Cyberex.Controller
{
    using System;
    using System.Linq;
    using Cyberex.Classes;
    using Cyberex.Model;
    using Cyberex.View;

    /// <summary>
    /// This class is having all OutputController operations
    /// </summary>
    class OutputController
    {
        #region ClassMemberDeclaration

        /// <summary>
        /// Interface reference for IOutputView
        /// </summary>
        private IOutputView view;
        #endregion

        /// <summary>
        /// This is a constructor for OutputController class
        /// </summary>
        /// <param name="view">instance of IOutputView</param>
        public OutputController(IOutputView view)
        {
            this.view = view;

            // Unlike RS485Controller, the view is not filled in the constructor; Initialize must
            // be called separately.
            this.view.SaveData += new EventHandler<EventArgs>(this.SaveData);
        }

        /// <summary>
        /// This method will assign the values from controller to the view
        /// </summary>
        public void Initialize()
        {
            this.LoadMasterData();

            view.Output1Status = MainFormController.lt500Device.Output1.Status.PropertyValue;
            view.Output1Logic = MainFormController.lt500Device.Output1.Logic.PropertyValue;

            view.Output2Status = MainFormController.lt500Device.Output2.Status.PropertyValue;
            view.Output2Logic = MainFormController.lt500Device.Output2.Logic.PropertyValue;
        }

        /// <summary>
        /// This method loads the master data into the view from the controller
        /// </summary>
        public void LoadMasterData()
        {
            view.SetStatus = MasterData.Status.ToList();
            view.SetLogic = MasterData.Logic.ToList();
        }

        /// <summary>
        /// This method will save the data given in the controller file
        /// </summary>
        /// <param name="sender">source object reference</param>
        /// <param name="e">event arguments</param>
        public void SaveData(object sender, EventArgs e)
        {
            // The new models have empty display names and IsString false, so later file loads by
            // name no longer reach these properties.
            MainFormController.lt500Device.Output1.Status = new PropertyModel(string.Empty, string.Empty, view.Output1Status, string.Empty, false);
            MainFormController.lt500Device.Output1.Logic = new PropertyModel(string.Empty, string.Empty, view.Output1Logic, string.Empty, false);

            MainFormController.lt500Device.Output2.Status = new PropertyModel(string.Empty, string.Empty, view.Output2Status, string.Empty, false);
            MainFormController.lt500Device.Output2.Logic = new PropertyModel(string.Empty, string.Empty, view.Output2Logic, string.Empty, false);
        }

        /// <summary>
        /// This method will set the headline color for the page
        /// </summary>
        public void SetForeColor()
        {
            this.view.SetForeColor();
        }

        /// <summary>
        /// This method will set the display information about the parameters
        /// </summary>
        /// <param name="parametername">parameter name</param>
        /// <param name="defaultvalue">default value</param>
        /// <param name="minimumvalue">minimum value</param>
        /// <param name="maximumvalue">maximum value</param>
        /// <param name="incrementvalue">increment value</param>
        /// <param name="description">description text</param>
        public void SetInformation(string parametername, string defaultvalue, string minimumvalue, string maximumvalue, string incrementvalue, string description)
        {
            this.view.SetInformation(parametername, defaultvalue, minimumvalue, maximumvalue, incrementvalue, description);
        }
    }
}
