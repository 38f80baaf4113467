/*
 * Configuration section listing cache service providers and naming the default one, which is
 * DirectAccessArmoryProvider when unset and, per the validator, may not be an empty string.
 */
namespace WoWArmoryParser.Provider
{
    using System.Configuration;

    public class ArmoryCacheServiceSection : ConfigurationSection
    {
        [ConfigurationProperty("providers")]
        public ProviderSettingsCollection Providers
        {
            get
            {
                return (ProviderSettingsCollection)base["providers"];
            }
        }

        [ConfigurationProperty("defaultProvider", DefaultValue = "DirectAccessArmoryProvider"), StringValidator(MinLength = 1)]
        public string DefaultProvider
        {
            get
            {
                return (string)base["defaultProvider"];
            }
            set
            {
                base["defaultProvider"] = value;
            }
        }
    }
}
