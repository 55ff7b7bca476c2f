using Cyberex.Classes;
using Cyberex.View;
using System;
using System.Linq;

namespace Cyberex.Controller
{
    /// <summary>
    /// Controller for the GSM settings screen. It loads the access-level list into the view and
    /// handles the view's save event.
    /// </summary>
    public class GSMController
    {
        IGSMView view;

        public GSMController(IGSMView view)
        {
            this.view = view;
            Initialize();
            this.view.SaveData += this.SaveData;
        }

        private void Initialize()
        {
            LoadMasterData();
        }

        public void LoadMasterData()
        {
            view.SetAccessLevel = MasterData.AccessLevel.ToList();
        }

        /// <summary>
        /// The save handler currently does nothing with the view's data.
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {

        }
    }
}
