/*
 * Holds three text settings for the "Testing Configuration" category: server IP, server port and
 * LT unique id. Each is a PropertyModel whose PropertyValue is fixed at 0 and whose text sits in
 * PropertyDisplayValue with IsString set. The port is therefore kept as a string and never parsed.
 */
namespace Cyberex.Model
{
    public class TestingConfigurationModel
    {
        private PropertyModel serverIP;
        private PropertyModel serverPort;
        private PropertyModel ltUniqueId;

        public TestingConfigurationModel(string serverip, string serverport, string ltuniqueid)
        {
            // ToString() on a null argument throws NullReferenceException, so all three strings
            // must be non-null; empty strings are accepted.
            this.serverIP   =   new PropertyModel("","",0,serverip.ToString());
            this.serverPort =   new PropertyModel("","",0,serverport.ToString());
            this.ltUniqueId =   new PropertyModel("", "", 0, ltuniqueid.ToString());

            this.ServerIP   =   this.serverIP;
            this.ServerPort =   this.serverPort;
            this.LTUniqueId =   this.ltUniqueId;
        }

        public PropertyModel ServerIP
        {
            get { return serverIP; }
            set
            {
                serverIP.PropertyCategory           =   "Testing Configuration";
                serverIP.PropertyDisplayName        =   "Server IP";
                serverIP.PropertyValue              =   0;
                // Only the assigned object's text is copied; its PropertyValue and IsString are
                // ignored and reset to 0 and true.
                serverIP.PropertyDisplayValue       =   value.PropertyDisplayValue;
                serverIP.IsString                   =   true;
            }
        }
        
        public PropertyModel ServerPort
        {
            get { return serverPort; }
            set
            {
                serverPort.PropertyCategory         =   "Testing Configuration";
                serverPort.PropertyDisplayName      =   "Server Port";
                serverPort.PropertyValue            =   0;
                serverPort.PropertyDisplayValue     =   value.PropertyDisplayValue;
                serverPort.IsString                 =   true;
            }
        }
        public PropertyModel LTUniqueId
        {
            get { return ltUniqueId; }
            set
            {
                ltUniqueId.PropertyCategory             =   "Testing Configuration";
                ltUniqueId.PropertyDisplayName          =   "LT Unique Id";
                ltUniqueId.PropertyValue                =   0;
                ltUniqueId.PropertyDisplayValue         =   value.PropertyDisplayValue;
                ltUniqueId.IsString                     =   true;
            }
        }
    }
}
