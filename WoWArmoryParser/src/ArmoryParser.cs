using System;
using System.Xml.Linq;
using System.Collections.Specialized;
using System.Net;
using System.Xml;
using System.Web.Configuration;
using WoWArmoryParser.Provider;
using System.Web;

namespace WoWArmoryParser
{
    /// <summary>
    /// Each instance loads its own cache provider on first use and passes itself to that provider
    /// as Parser.
    /// </summary>
    public class ArmoryParser
    {
        /// <summary>
        /// Current Region of the Armory
        /// </summary>
        private RegionEnum _Region;

        /// <summary>
        /// Cache provider
        /// </summary>
        private ArmoryCacheServiceProvider _provider = null;

        /// <summary>
        /// Cache providers collection
        /// </summary>
        private ArmoryCacheServiceProviderCollection _providers;

        /// <summary>
        /// Variable to lock
        /// </summary>
        private object _lock = new object();

        #region Constructor

        public ArmoryParser(RegionEnum region)
        {
            _Region = region;
        }

        #endregion

        #region Provider

        /// <summary>
        /// Loaded lazily, so the configuration is read on the first request, not in the
        /// constructor.
        /// </summary>
        private ArmoryCacheServiceProvider ArmoryProvider
        {
            get
            {
                if (_provider == null)
                {
                    LoadProviders();
                }
                return _provider;
            }
        }

        #endregion

        #region Character

        /// <summary>
        /// Gets the character information on the currently defined location (using the parser Region)
        /// </summary>
        /// <param name="realm">character's realm</param>
        /// <param name="characterName">character name</param>
        public CharacterInfo GetCharacter(string realm, string characterName)
        {
            var parameters = new NameValueCollection();
            parameters.Add("r", realm);
            parameters.Add("n", characterName);
            // r is the realm and n the name; false lets a caching provider return a stored copy.
            var xml = ArmoryProvider.GetArmoryPage(GetFilePath("/character-sheet.xml"), parameters, false);
            var characterInfo = new CharacterInfo(this);
            characterInfo.Load(xml);
            return characterInfo;
        }

        /// <summary>
        /// Gets the character information on the defined location
        /// </summary>
        /// <param name="region">desired region</param>
        /// <param name="realm">character's realm</param>
        /// <param name="characterName">character name</param>
        public static CharacterInfo GetCharacter(RegionEnum region, string realm, string characterName)
        {
            // A new parser per call, so the provider configuration is read again on every static
            // call.
            var parser = new ArmoryParser(region);
            return parser.GetCharacter(realm, characterName);
        }
        #endregion

        #region Guild

        /// <summary>
        /// Gets the guild information on the currently defined location (using the parser Region)
        /// </summary>
        /// <param name="realm">guild's realm</param>
        /// <param name="guildName"> guild name</param>
        public GuildInfo GetGuild(string realm, string guildName)
        {
            var parameters = new NameValueCollection();
            parameters.Add("r", realm);
            parameters.Add("n", guildName);
            var xml = ArmoryProvider.GetArmoryPage(GetFilePath("/guild-info.xml"), parameters, false);
            var guildInfo = new GuildInfo(this);
            guildInfo.Load(xml);
            return guildInfo;
        }

        /// <summary>
        /// Gets the guild information on the defined location
        /// </summary>
        /// <param name="region">desired region</param>
        /// <param name="realm">guild's realm</param>
        /// <param name="guildName">guild name</param>
        public static GuildInfo GetGuild(RegionEnum region, string realm, string guildName)
        {
            var parser = new ArmoryParser(region);
            return parser.GetGuild(realm, guildName);
        }
        #endregion

        #region Arena Teams

        /// <summary>
        /// Gets the team information on the currently defined location (using the parser Region)
        /// </summary>
        /// <param name="realm">team's realm</param>
        /// <param name="teamName">team name</param>
        /// <param name="size">team size</param>
        public ArenaTeamInfo GetArenaTeam(string realm, string teamName, ArenaTeamSizeEnum size)
        {
            var parameters = new NameValueCollection();
            parameters.Add("r", realm);
            parameters.Add("t", teamName);
            // The size is sent as its numeric value, e.g. Team3v3 becomes "3".
            parameters.Add("ts", ((int)size).ToString());
            var xml = ArmoryProvider.GetArmoryPage(GetFilePath("/team-info.xml"), parameters, false);
            var arenaTeamInfo = new ArenaTeamInfo(this);
            arenaTeamInfo.Load(xml);
            return arenaTeamInfo;
        }

        /// <summary>
        /// Gets the team information on the defined location
        /// </summary>
        /// <param name="region">desired region</param>
        /// <param name="realm">team's realm</param>
        /// <param name="teamName">team name</param>
        /// <param name="size">team size</param>
        public static ArenaTeamInfo GetArenaTeam(RegionEnum region, string realm, string teamName, ArenaTeamSizeEnum size)
        {
            var parser = new ArmoryParser(region);
            return parser.GetArenaTeam(realm, teamName, size);
        }
        #endregion

        #region Item

        /// <summary>
        /// Gets the item information based on item id on the currently defined location (using the parser Region)
        /// </summary>
        /// <param name="id">Item Id</param>
        public ItemInfo GetItemInfo(int id)
        {
            var parameters = new NameValueCollection();
            parameters.Add("i", id.ToString());
            return GetEntity<ItemInfo>("/item-tooltip.xml", parameters);
        }
        #endregion

        #region Private Methods


        /// <summary>
        /// Gets the domain based on the region
        /// </summary>
        public Uri Domain
        {
            get
            {
                // A region outside this switch leaves no domain, and new Uri then throws
                // UriFormatException.
                var domain = "";
                switch (_Region)
                {
                    case RegionEnum.USA: domain = "http://www.wowarmory.com"; break;
                    case RegionEnum.Taiwan: domain = "http://tw.wowarmory.com"; break;
                    case RegionEnum.Korea: domain = "http://kr.wowarmory.com"; break;
                    case RegionEnum.China: domain = "http://cn.wowarmory.com"; break;
                    case RegionEnum.Europe: domain = "http://eu.wowarmory.com"; break;
                }
                return new Uri(domain);
            }
        }

        /// <summary>
        /// Gets the absolute path based on the armory domain
        /// </summary>
        private Uri GetFilePath(string fileName)
        {
            return new Uri(Domain, fileName);
        }

        /// <summary>
        /// Gets the custom property
        /// </summary>
        internal T GetCustomProperty<T>(string fileName, NameValueCollection parameters) where T : CustomProperty, new()
        {
            // T is created with its parameterless constructor and fills itself from the page's
            // root element.
            var xml = ArmoryProvider.GetArmoryPage(GetFilePath(fileName), parameters, false);
            T property = new T();
            property.LoadXElement(xml);
            return property;
        }

        /// <summary>
        /// Gets the entity based on the url
        /// </summary>
        internal T GetEntity<T>(string fileName, NameValueCollection parameters) where T : ArmoryEntity, new()
        {
            var xml = ArmoryProvider.GetArmoryPage(GetFilePath(fileName), parameters, false);
            var entity = new T();
            entity.Load(xml);
            return entity;
        }

        /// <summary>
        /// Load an armory file from the Armory
        /// </summary>
        /// <param name="path">The path of the original file (without extension and parameters)</param>
        /// <param name="parameters">Parameters of the url</param>
        public XElement LoadPageFromArmory(Uri path, NameValueCollection parameters)
        {
            using (var wc = new WebClient())
            {
                // Every parameter becomes a query-string pair, e.g. r=realm and n=name.
                foreach (string key in parameters.AllKeys)
                {
                    wc.QueryString.Add(key, parameters[key]);
                }
                // The page is requested with this browser-like user agent string.
                wc.Headers.Add("user-agent", "MSIE 7.0");
                // Closing the reader closes the response, which frees its connection for the next
                // page, also when the page fails to parse.
                using (var reader = new XmlTextReader(wc.OpenRead(path)))
                {
                    // With no resolver, the reader does not fetch external DTDs or entities the page
                    // refers to.
                    reader.XmlResolver = null;
                    return XElement.Load(reader);
                }
            }
        }

        /// <summary>
        /// Load the cache providers from the configuration file
        /// </summary>
        private void LoadProviders()
        {
            // Double-checked: the outer test avoids the lock once a provider exists; the inner
            // test stops two threads from both loading one.
            if (_provider == null)
            {
                lock (_lock)
                {
                    if (_provider == null)
                    {
                        ArmoryCacheServiceProvider provider;
                        var section = (ArmoryCacheServiceSection)WebConfigurationManager.GetSection("system.web/ArmoryCacheService");
                        // With no configuration section, pages are always fetched directly from
                        // the armory.
                        if (section == null)
                        {
                            provider = new DirectAccessArmoryCacheServiceProvider();
                        }
                        else
                        {
                            _providers = new ArmoryCacheServiceProviderCollection();
                            ProvidersHelper.InstantiateProviders(section.Providers, _providers, typeof(ArmoryCacheServiceProvider));
                            // The indexer gives null when DefaultProvider names no configured
                            // provider, handled just below.
                            provider = _providers[section.DefaultProvider];

                            if (provider == null)
                            {
                                provider = new DirectAccessArmoryCacheServiceProvider();
                            }
                        }
                        // Set for every provider, because the direct provider calls back into this
                        // parser to fetch pages; only then is it shared, so that no other thread
                        // uses it before.
                        provider.Parser = this;
                        _provider = provider;
                    }
                }
            }
        }
        #endregion

    }
}
