/*
 * Base for providers that return an Armory page as XML for a path and parameters, with a
 * force-update flag each implementation interprets.
 */
using System;
using System.Configuration.Provider;
using System.Collections.Specialized;
using System.Web.Caching;
using System.Web.Hosting;
using System.Xml.Linq;
using System.Xml.XPath;

namespace WoWArmoryParser.Provider
{
    public abstract class ArmoryCacheServiceProvider: ProviderBase
    {
        public abstract XElement GetArmoryPage(Uri path, NameValueCollection parameters, bool forceUpdate);

        internal ArmoryParser Parser { get; set; }
    }
}
