/*
 * Extension helpers that find an attribute by XPath and parse its text with the invariant culture,
 * plus a map from one-letter codes to bar types. The XElement overloads run FindAttribute first,
 * then hand the attribute to the matching XAttribute parser, so parsed numbers and dates do not
 * depend on the machine's locale.
 */
using System;
using System.Xml.Linq;
using System.Xml.XPath;
using System.Linq;
using System.Globalization;

namespace WoWArmoryParser
{
    public static class Utils
    {
        public static XAttribute FindAttribute(this XElement elem, string xpath)
        {
            // XPathEvaluate returns an object that is enumerable for node-set results;
            // FirstOrDefault gives the first matching attribute, or null when nothing matches.
            return ((System.Collections.IEnumerable)elem.XPathEvaluate(xpath)).Cast<XAttribute>().FirstOrDefault();
        }

        #region Extract Value as specific type

        public static Int32 GetAttributeValueAsInt(this XAttribute attribute)
        {
            var culture = CultureInfo.InvariantCulture;
            return Int32.Parse(attribute.Value, culture.NumberFormat);
        }

        public static Double GetAttributeValueAsDouble(this XAttribute attribute)
        {
            var culture = CultureInfo.InvariantCulture;
            // With the invariant culture, "2.5" parses to 2.5 whatever the machine's locale.
            return Double.Parse(attribute.Value, culture.NumberFormat);
        }

        public static DateTime GetAttributeValueAsDateTime(this XAttribute attribute)
        {
            var culture = CultureInfo.InvariantCulture;
            return DateTime.Parse(attribute.Value, culture.DateTimeFormat);
        }

        public static Int32 GetAttributeValueAsInt(this XElement elem, string xpath)
        {
            return elem.FindAttribute(xpath).GetAttributeValueAsInt();
        }

        public static Double GetAttributeValueAsDouble(this XElement elem, string xpath)
        {
            return elem.FindAttribute(xpath).GetAttributeValueAsDouble();
        }

        public static DateTime GetAttributeValueAsDateTime(this XElement elem, string xpath)
        {
            return elem.FindAttribute(xpath).GetAttributeValueAsDateTime();
        }

        #endregion

        /// <summary>
        /// Convert a string to a bar (dispended by Energy, Rage, Health, Mana...) type
        /// </summary>
        public static BarTypeEnum GetBarType(string s)
        {
            // Health is the fallback for any code not listed, null included; for example "m" gives
            // Mana, while "x" gives Health.
            var type = BarTypeEnum.Health;
            switch (s)
            {
                case "m": type = BarTypeEnum.Mana; break;
                case "r": type = BarTypeEnum.Rage; break;
                case "e": type = BarTypeEnum.Energy; break;
                case "p": type = BarTypeEnum.RunicPower; break;
            }
            return type;
        }
    }
}
