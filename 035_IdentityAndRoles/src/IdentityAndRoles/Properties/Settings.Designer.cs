namespace IdentityAndRoles.Properties {
    
    
    internal sealed class Settings : global::System.Configuration.ApplicationSettingsBase {
        
        private static Settings defaultInstance = new Settings();
        
        public static Settings Default {
            get {
                return defaultInstance;
            }
        }
        
        [global::System.Configuration.SpecialSettingAttribute(global::System.Configuration.SpecialSetting.ConnectionString)]
        [global::System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|Employees.mdb")]
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public string EmployeesDBConnectionString {
            get {
                string edata= ((string)(this["EmployeesDBConnectionString"]));
                string data = MyDPAPI.Decrypt(
                    edata, "IdentityAndRoles", 
                    System.Security.Cryptography.DataProtectionScope.LocalMachine);
                return data;
                
             }
        }
    }
}
