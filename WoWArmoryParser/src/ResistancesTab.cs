/*
 * Reads six resistance values from one element: each is the int in the value attribute of the
 * child named for that school, for example ./fire/@value.
 */
using System.Xml.Linq;

namespace WoWArmoryParser
{
    #region Resistance tab

    public class ResistancesTab : CustomProperty
    {
        public int Arcane { get; private set; }
        public int Fire { get; private set; }
        public int Frost { get; private set; }
        public int Holy { get; private set; }
        public int Nature { get; private set; }
        public int Shadow { get; private set; }

        internal override void LoadXElement(XElement element)
        {
            Arcane = ExtractValue(element, "arcane");
            Fire = ExtractValue(element, "fire");
            Frost = ExtractValue(element, "frost");
            Holy = ExtractValue(element, "holy");
            Nature = ExtractValue(element, "nature");
            Shadow = ExtractValue(element, "shadow");
        }

        private int ExtractValue(XElement element, string key)
        {
            // FindAttribute yields null when the child or attribute is absent, so the read then
            // throws rather than yielding zero.
            return element.GetAttributeValueAsInt("./" + key + "/@value");
        }
    }

    #endregion
}
