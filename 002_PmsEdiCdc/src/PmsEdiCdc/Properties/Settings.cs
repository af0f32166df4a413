/*
 * The program's own application settings: the address of the RMN IBAN directory read by the
 * IbanRmnService proxy's constructor (execRMNIBAN then sets the proxy's Url from [URL] RMNIBAN
 * of PmsEdiCdc.ini). No address in code: the value comes from the program's App.config.
 */
namespace PmsEdiCdc.Properties
{
    internal sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase
    {
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));

        public static Settings Default
        {
            get
            {
                return defaultInstance;
            }
        }

        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.SpecialSettingAttribute(global::System.Configuration.SpecialSetting.WebServiceUrl)]
        [global::System.Configuration.DefaultSettingValueAttribute("")]
        public string PmsEdiCdc_WebReference1_IbanRmnService
        {
            get
            {
                return ((string)(this["PmsEdiCdc_WebReference1_IbanRmnService"]));
            }
        }
    }
}
