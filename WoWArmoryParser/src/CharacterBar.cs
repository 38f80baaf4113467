/*
 * Parses one character bar element, taking its kind from the type attribute, or Health when that
 * attribute is absent, and its total from the effective attribute.
 */
using System;
using System.Xml.Linq;

namespace WoWArmoryParser
{
    public class CharacterBar : CustomProperty
    {
        public int Total { get; private set; }

        public BarTypeEnum Type { get; private set; }

        internal override void LoadXElement(XElement element)
        {    
            if (element.Attribute("type") == null)
            {
                Type = BarTypeEnum.Health;
            }
            else
            {
                Type = Utils.GetBarType(element.Attribute("type").Value);
            }

            // int.Parse without a provider uses the current culture; a missing effective attribute
            // throws NullReferenceException.
            Total =
                int.Parse(element.Attribute("effective").Value);
        }
    }
}
