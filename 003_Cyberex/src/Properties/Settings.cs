/*
 * Provides one shared settings object for the application, created once and reached through the
 * static Default property.
 */
namespace Cyberex.Properties {
    
    
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0")]
    internal sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase {
        public static Settings Default {
            get {
                return defaultInstance;
            }
        }
        
        public Settings() {
        }

        /// <summary>
        /// SettingsBase.Synchronized wraps the instance so reads and writes made through Default
        /// are synchronized across threads.
        /// </summary>
        private static Settings defaultInstance = ((Settings) global::System.Configuration.SettingsBase.Synchronized(new Settings()));
    }
}
