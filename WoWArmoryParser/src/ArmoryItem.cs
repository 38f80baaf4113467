/*
 * Models item data read from Armory XML: a page base that builds its web address, the item tooltip
 * with its stats, spell effects and weapon damage, and a character's equipped items. Simple
 * properties carry paths into the tooltip XML in their attributes, while types deriving from
 * CustomProperty parse their own element in LoadXElement. EquippedItemCollection first records
 * only slot-to-item-ID pairs from the XML. It fetches each full ItemInfo through the parser the
 * first time that slot is read, then caches it. Equip is a named-slot view that routes every
 * property through that same indexer.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;
using System.Xml.XPath;


namespace WoWArmoryParser
{
    /// <summary>
    /// Base for entities loaded from one Armory page: subclasses supply the query string and the
    /// requested file name, and the parser passed in supplies the domain they are resolved against.
    /// </summary>
    public abstract class ArmoryPage : ArmoryEntity
    {
        internal abstract string Url { get; set; }

        internal abstract string FileSourceName { get; set; }

        internal ArmoryPage(ArmoryParser parser)
        {
            this._Parser = parser;
        }

        /// <summary>
        /// Resolves FileSourceName, a question mark and Url as a relative address against the
        /// parser's domain; for example a file name of page.xml and a Url of i=7 give page.xml?i=7
        /// under that domain.
        /// </summary>
        public Uri ArmoryWebPath
        {
            get
            {
                return new Uri(this._Parser.Domain, FileSourceName + "?" + Url);
            }
        }
    }

    /// <summary>
    /// Item tooltip data; each element path starts at itemTooltips/itemTooltip, while
    /// FileSourceName comes from the requestUrl attribute of the root those paths start from.
    /// </summary>
    public class ItemInfo : ArmoryPage
    {
        public ItemInfo()
            : base(null)
        {
        }

        /// <summary>
        /// Built from ID rather than read from XML, so an item with ID 12345 yields i=12345; the
        /// empty setter discards any assigned value and keeps the query tied to ID.
        /// </summary>
        internal override string Url
        {
            get
            {
                return string.Format("i={0}", this.ID);
            }
            set { }
        }

        [ArmoryAttributeProperty("@requestUrl")]
        internal override string FileSourceName { get; set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/id")]
        public int ID { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/name")]
        public string Name { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/icon")]
        public string Icon { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/overallQualityId")]
        public QualityEnum Quality { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/bonding")]
        public BondingEnum Bonding { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/classId")]
        public ItemClassEnum ItemClass { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/bonusStrength")]
        public int BonusStrength { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/bonusAgility")]
        public int BonusAgility { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/bonusStamina")]
        public int BonusStamina { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/bonusIntellect")]
        public int BonusIntellect { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/bonusSpirit")]
        public int BonusSpirit { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/armor")]
        public int Armor { get; internal set; }

        /// <summary>
        /// Comes from an attribute on the armor element, separate from that element's own text,
        /// which fills Armor.
        /// </summary>
        [ArmoryAttributeProperty("itemTooltips/itemTooltip/armor/@armorBonus")]
        public int ArmorBonus { get; internal set; }

        /// <summary>
        /// One string per socket element, taken from its color attribute rather than from the
        /// element text.
        /// </summary>
        [ArmoryCollectionProperty("itemTooltips/itemTooltip/socketData/socket",
            AttributeName = "color")]
        public IEnumerable<string> Gems { get; internal set; }

        [ArmoryAttributeProperty("itemTooltips/itemTooltip/durability/@max")]
        public int Durability { get; internal set; }

        [ArmoryCollectionProperty("itemTooltips/itemTooltip/allowableClasses/class")]
        public IEnumerable<string> AllowableClasses { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/requiredLevel")]
        public int RequiredLevel { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/startQuestId")]
        public int StartsQuestID { get; internal set; }

        [ArmoryElementProperty("itemTooltips/itemTooltip/desc")]
        public string Description { get; internal set; }

        /// <summary>
        /// Elements are ItemEffectInfo values, whose LoadXElement reads the trigger and desc
        /// children of each spell element.
        /// </summary>
        [ArmoryCollectionProperty("itemTooltips/itemTooltip/spellData/spell")]
        public IEnumerable<ItemEffectInfo> Effects { get; internal set; }

        /// <summary>
        /// DamageData.LoadXElement leaves all four numbers at zero when the damageData element has
        /// no child elements.
        /// </summary>
        [ArmoryElementProperty("itemTooltips/itemTooltip/damageData")]
        public DamageData Damage { get; internal set; }
    }

    public class ItemEffectInfo : CustomProperty
    {
        public ItemEffectEnum Effect { get; internal set; }

        public string Description { get; internal set; }

        /// <summary>
        /// Parses the trigger child as an invariant-culture integer and casts it to ItemEffectEnum
        /// with no range check, so an unknown number becomes an unnamed enum value; a missing
        /// trigger or desc child makes .Value throw NullReferenceException.
        /// </summary>
        internal override void LoadXElement(XElement element)
        {
            Effect = (ItemEffectEnum)int.Parse(element.Element("trigger").Value, CultureInfo.InvariantCulture.NumberFormat);
            Description = element.Element("desc").Value;
        }
    }

    public class DamageData : CustomProperty
    {
        public int Min { get; internal set; }

        public int Max { get; internal set; }

        public double Speed { get; internal set; }

        public double Dps { get; internal set; }

        internal override void LoadXElement(XElement element)
        {
            // Guards against an empty damageData element: only when it has at least one child are
            // damage/min, damage/max, speed and dps read, and then all four must be present.
            if (element.Elements().Count() > 0)
            {
                // Invariant culture keeps the decimal point meaningful whatever the thread
                // culture, so a speed of 2.60 parses as 2.6 instead of failing under a
                // comma-decimal culture.
                CultureInfo provider = CultureInfo.InvariantCulture;
                Min = int.Parse(element.XPathSelectElement("damage/min").Value, provider.NumberFormat);
                Max = int.Parse(element.XPathSelectElement("damage/max").Value, provider.NumberFormat);

                Speed = double.Parse(element.Element("speed").Value, provider.NumberFormat);
                Dps = double.Parse(element.Element("dps").Value, provider.NumberFormat);
            }
        }
    }

    public class EquippedItemCollection : CustomProperty
    {     
        /// <summary>
        /// Cache of fetched items, filled lazily by the indexer.
        /// </summary>
        private Dictionary<EquipSlotEnum, ItemInfo> EquippedItems;

        /// <summary>
        /// Slot-to-item-ID map filled by LoadXElement; the indexer reads IDs from here before it
        /// can fetch anything.
        /// </summary>
        private Dictionary<EquipSlotEnum, int> EquippedItemIDs;
        
        public EquippedItemCollection()
        {
            EquippedItems = new Dictionary<EquipSlotEnum, ItemInfo>();
            EquippedItemIDs = new Dictionary<EquipSlotEnum, int>();
        }

        /// <summary>
        /// On the first read of a slot, fetches the item via Parser.GetItemInfo and stores it, so
        /// later reads reuse it; a slot absent from the XML throws KeyNotFoundException from the ID
        /// lookup and nothing is cached.
        /// </summary>
        public ItemInfo this[EquipSlotEnum slot]
        {
            get
            {
                if (!EquippedItems.ContainsKey(slot))
                {
                    EquippedItems[slot] = Parser.GetItemInfo(EquippedItemIDs[slot]);
                }
                return EquippedItems[slot];
            }
        }

        /// <summary>
        /// Reads the slot and id attributes of every item child; Add throws ArgumentException if
        /// two items share a slot, and slot numbers are cast to EquipSlotEnum unchecked.
        /// </summary>
        internal override void LoadXElement(XElement element)
        {
            foreach (XElement itemEl in element.Elements("item"))
            {
               int slotId = Utils.GetAttributeValueAsInt(itemEl, "@slot");
               int itemId = Utils.GetAttributeValueAsInt(itemEl, "@id");

                EquippedItemIDs.Add((EquipSlotEnum)slotId, itemId);
            }
        }

        /// <summary>
        /// Created on first read and reused, so all callers share one Equip view over this
        /// collection.
        /// </summary>
        private Equip _Slots;
        public Equip Slots
        {
            get
            {
                if (_Slots == null)
                {
                    _Slots = new Equip(this);
                }
                return _Slots;
            }
        }

        /// <summary>
        /// Named-slot wrapper: every property forwards to the owning collection's indexer, so
        /// reading one triggers the lazy fetch, or throws for a slot the XML did not list.
        /// </summary>
        public class Equip
        {
            private EquippedItemCollection _Source;
            public Equip(EquippedItemCollection source)
            {
                _Source = source;
            }

            public ItemInfo Head
            {
                get
                {
                    return _Source[EquipSlotEnum.Head];
                }
            }

            public ItemInfo Necklace
            {
                get
                {
                    return _Source[EquipSlotEnum.Neck];
                }
            }

            public ItemInfo Shoulders
            {
                get
                {
                    return _Source[EquipSlotEnum.Shoulder];
                }
            }

            public ItemInfo Back
            {
                get
                {
                    return _Source[EquipSlotEnum.Back];
                }
            }

            public ItemInfo Chest
            {
                get
                {
                    return _Source[EquipSlotEnum.Chest];
                }
            }

            public ItemInfo Tabard
            {
                get
                {
                    return _Source[EquipSlotEnum.Tabard];
                }
            }

            public ItemInfo Wrists
            {
                get
                {
                    return _Source[EquipSlotEnum.Wrist];
                }
            }

            public ItemInfo Hands
            {
                get
                {
                    return _Source[EquipSlotEnum.Hand];
                }
            }

            public ItemInfo Waist
            {
                get
                {
                    return _Source[EquipSlotEnum.Waist];
                }
            }

            public ItemInfo Legs
            {
                get
                {
                    return _Source[EquipSlotEnum.Legs];
                }
            }

            public ItemInfo Feet
            {
                get
                {
                    return _Source[EquipSlotEnum.Feet];
                }
            }

            public ItemInfo Ring1
            {
                get
                {
                    return _Source[EquipSlotEnum.Ring1];
                }
            }

            public ItemInfo Ring2
            {
                get
                {
                    return _Source[EquipSlotEnum.Ring2];
                }
            }

            public ItemInfo Trinket1
            {
                get
                {
                    return _Source[EquipSlotEnum.Trinket1];
                }
            }

            public ItemInfo Trinket2
            {
                get
                {
                    return _Source[EquipSlotEnum.Trinket2];
                }
            }

            public ItemInfo MainHand
            {
                get
                {
                    return _Source[EquipSlotEnum.MainHand];
                }
            }

            public ItemInfo OffHand
            {
                get
                {
                    return _Source[EquipSlotEnum.OffHand];
                }
            }

            public ItemInfo Ranged
            {
                get
                {
                    return _Source[EquipSlotEnum.Ranged];
                }
            }

            public ItemInfo Ammo
            {
                get
                {
                    return _Source[EquipSlotEnum.Ammo];
                }
            }

            public ItemInfo Shirt
            {
                get
                {
                    return _Source[EquipSlotEnum.Shirt];
                }
            }
        }
    }
}
