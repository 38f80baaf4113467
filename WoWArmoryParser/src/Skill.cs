/*
 * Fills a skill from four required attributes of one element: max and value parsed as ints, key
 * and name taken as plain strings.
 */
using System.Xml.Linq;

namespace WoWArmoryParser
{
    public class Skill : CustomProperty
    {
        #region Property

        public int Max { get; private set; }
        public int Value { get; private set; }
        public string Key { get; private set; }
        public string Name { get; private set; }

        #endregion

        internal override void LoadXElement(XElement element)
        {
            // A missing attribute throws here, and int.Parse uses the current culture.
            Max = int.Parse(element.Attribute("max").Value);
            Value = int.Parse(element.Attribute("value").Value);
            Key = element.Attribute("key").Value;
            Name = element.Attribute("name").Value;
        }
    }
}
