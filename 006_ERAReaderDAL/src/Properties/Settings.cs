namespace ERAReader.DAL.Properties {
    
    using System.Configuration;
    
    /// <summary>
    /// Connection-string settings come from the connectionStrings entry named
    /// "ERAReader.DAL.Properties.Settings.&lt;setting&gt;", as .NET's settings provider does; Mono's
    /// provider reads only applicationSettings, so the entries are applied here once loaded.
    /// </summary>
    internal sealed partial class Settings {
        
        public Settings() {
            this.SettingsLoaded += (sender, e) => {
                foreach (SettingsProperty property in this.Properties) {
                    ConnectionStringSettings connection = ConfigurationManager.ConnectionStrings[this.GetType().FullName + "." + property.Name];
                    if (connection != null) {
                        this[property.Name] = connection.ConnectionString;
                    }
                }
            };
        }
    }
}
