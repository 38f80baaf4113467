using System;
using System.Xml.Linq;
using System.Collections.Specialized;

namespace WoWArmoryParser.Provider
{
    /// <summary>
    /// Retrieve data directly on the Armory at each call
    /// </summary>
    public class DirectAccessArmoryCacheServiceProvider : ArmoryCacheServiceProvider
    {
        /// <summary>
        /// forceUpdate is ignored; every call fetches the page from the armory, so nothing is
        /// cached.
        /// </summary>
        public override XElement GetArmoryPage(Uri path, NameValueCollection parameters, bool forceUpdate)
        {
            return Parser.LoadPageFromArmory(path, parameters);
        }
    }
}
