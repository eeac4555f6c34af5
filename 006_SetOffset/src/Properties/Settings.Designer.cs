namespace SetOffset.Properties {

    /// <summary>
    /// The program's settings: the address of the module's SOAP service.
    /// </summary>
    internal sealed partial class Settings : System.Configuration.ApplicationSettingsBase {

        private static Settings defaultInstance = ((Settings)(System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));

        public static Settings Default {
            get {
                return defaultInstance;
            }
        }

        [System.Configuration.ApplicationScopedSettingAttribute()]
        [System.Configuration.SpecialSettingAttribute(System.Configuration.SpecialSetting.WebServiceUrl)]
        [System.Configuration.DefaultSettingValueAttribute("http://localhost:5555")]
        public string Sequence_WebReference_MX370x {
            get {
                return ((string)(this["Sequence_WebReference_MX370x"]));
            }
        }
    }
}
