using System;
using System.ComponentModel;
using System.Configuration;

namespace TestSupport
{
    /// <summary>
    /// Mono's settings provider reads "entry assembly.config", and a test domain has no entry
    /// assembly, so settings classes never see the test assembly's .config. Load copies that file's
    /// applicationSettings and userSettings into the settings classes of the given assemblies;
    /// call it from the test project's [AssemblyInitialize].
    /// </summary>
    public static class MonoSettings
    {
        public static void Load(params Type[] inAssemblies)
        {
            var config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None);
            foreach (string groupName in new[] { "applicationSettings", "userSettings" })
            {
                var group = config.GetSectionGroup(groupName);
                if (group == null) continue;
                foreach (Type t in inAssemblies)
                    foreach (ConfigurationSection s in group.Sections)
                    {
                        Type settings = t.Assembly.GetType(s.SectionInformation.Name);
                        if (settings == null) continue;
                        var target = (ApplicationSettingsBase)settings.GetProperty("Default").GetValue(null, null);
                        foreach (SettingElement e in ((ClientSettingsSection)s).Settings)
                        {
                            SettingsProperty p = target.Properties[e.Name];
                            if (p != null)
                                target[e.Name] = TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(e.Value.ValueXml.InnerText);
                        }
                    }
            }
        }
    }
}
