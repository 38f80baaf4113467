/*
 * Base for types that parse their own XElement and hold a parser.
 */
using System.Xml.Linq;

namespace WoWArmoryParser
{
    public abstract class CustomProperty
    {
        internal abstract void LoadXElement(XElement element);
        internal ArmoryParser Parser { get; set; }
    }
}
