/*
 * Holds a character's spell statistics parsed from one spell element. The constructor creates an
 * entry for each SpellSchoolEnum value and all four nested stat objects. LoadXElement therefore
 * only fills existing objects, and relies on construction having run first.
 */
using System;
using System.Xml.Linq;
using System.Collections.Generic;

namespace WoWArmoryParser
{
    public class SpellTab : CustomProperty
    {
        /// <summary>
        /// Every school gets an entry up front so the load loop can write into each one without
        /// checking for missing keys.
        /// </summary>
        public SpellTab()
        {
            SpellSchools = new Dictionary<SpellSchoolEnum, SpellSchoolInfo>();
            foreach (var item in Enum.GetValues(typeof(SpellSchoolEnum)))
            {
                SpellSchools.Add((SpellSchoolEnum)item, new SpellSchoolInfo());
            }
            HitRating = new HitStat();
            Penetration = new SpellPenetrationStat();
            ManaRegen = new ManaRegenStat();
            HasteRating = new HasteStat();
        }
        public Dictionary<SpellSchoolEnum, SpellSchoolInfo> SpellSchools
        {
            get;
            internal set;
        }

        public int HealingBonus
        {
            get;
            internal set;
        }

        public int CritRating
        {
            get;
            internal set;
        }

        public HitStat HitRating
        {
            get;
            internal set;
        }

        public SpellPenetrationStat Penetration
        {
            get;
            internal set;
        }

        public ManaRegenStat ManaRegen
        {
            get;
            internal set;
        }

        public HasteStat HasteRating
        {
            get;
            internal set;
        }

        internal override void LoadXElement(XElement element)
        {
            // Path segments come from lowercased enum names, so a member named X reads
            // bonusDamage/x/@value and critChance/x/@percent; renaming an enum member changes
            // which XML it reads. The values are updated in place, so the dictionary itself is not
            // altered while it is enumerated.
            foreach (var item in SpellSchools)
            {
                item.Value.BonusDamage = Utils.GetAttributeValueAsInt(element, "bonusDamage/" + item.Key.ToString().ToLower() + "/@value");
                item.Value.CriticalChance = Utils.GetAttributeValueAsDouble(element, "critChance/" + item.Key.ToString().ToLower() + "/@percent");
            }
            HealingBonus = Utils.GetAttributeValueAsInt(element, "bonusHealing/@value");
            // HitStat and HasteStat parse their own child elements; if hitRating or hasteRating is
            // missing they receive null.
            HitRating.Load(element.Element("hitRating"));
            Penetration.Value = Utils.GetAttributeValueAsInt(element, "penetration/@value"); 
            ManaRegen.WhileCasting = Utils.GetAttributeValueAsDouble(element, "manaRegen/@casting");
            ManaRegen.WhileNotCasting = Utils.GetAttributeValueAsDouble(element, "manaRegen/@notCasting");
            HasteRating.Load(element.Element("hasteRating"));
            // Read from the critChance element itself, alongside the per-school percentages
            // beneath it.
            CritRating = Utils.GetAttributeValueAsInt(element, "critChance/@rating");
        }
    }
}
