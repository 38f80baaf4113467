/*
 * Reads the six primary character values, each from the effective attribute of a child element
 * with the same name, through fixed calls rather than ArmoryEntity's attribute mapping.
 */
using System.Xml.Linq;
using System.Xml.XPath;

namespace WoWArmoryParser
{
    /// <summary>
    /// Base stats tab in the character sheet.
    /// </summary>
    public class BaseStatsTab : CustomProperty
    {
        #region Properties

        /// <summary>
        /// Character’s strength.
        /// </summary>
        public int Strength
        {
            get;
            private set;
        }

        /// <summary>
        /// Character’s agility.
        /// </summary>
        public int Agility
        {
            get;
            private set;
        }

        /// <summary>
        /// Character’s stamina.
        /// </summary>
        public int Stamina
        {
            get;
            private set;
        }

        /// <summary>
        /// Character’s intellect.
        /// </summary>
        public int Intellect
        {
            get;
            private set;
        }

        /// <summary>
        /// Character’s spirit.
        /// </summary>
        public int Spirit
        {
            get;
            private set;
        }

        /// <summary>
        /// Character’s armor.
        /// </summary>
        public int Armor
        {
            get;
            private set;
        }
        #endregion

        /// <summary>
        /// Every property is set on each call, so loading again overwrites all six; the values come
        /// from children named strength through armor directly under the given element.
        /// </summary>
        internal override void LoadXElement(XElement element)
        {
            Strength = ExtractValue(element, "strength");
            Agility = ExtractValue(element, "agility");
            Stamina = ExtractValue(element, "stamina");
            Intellect = ExtractValue(element, "intellect");
            Spirit = ExtractValue(element, "spirit");
            Armor = ExtractValue(element, "armor");
        }

        private int ExtractValue(XElement element, string key)
        {
            return Utils.GetAttributeValueAsInt(element, "./" + key + "/@effective");
        }
    }
}
