/*
 * Groups six defensive stats and loads each from the direct child element with the matching name,
 * leaving the parsing to ArmoryEntity.Load on that stat.
 */
using System.Xml.Linq;
using System.Xml.XPath;

namespace WoWArmoryParser
{
    public class DefenseTab : CustomProperty
    {
        #region Constructors

        /// <summary>
        /// The stats are created here because LoadXElement calls Load on the existing instances
        /// instead of creating them; a null property there would throw NullReferenceException.
        /// </summary>
        public DefenseTab()
        {
            Armor = new ArmorStat();
            Defense = new DefenseStat();
            Dodge = new DodgeStat();
            Parry = new ParryStat();
            Block = new BlockStat();
            Resilience = new ResilienceStat();
        }

        #endregion
        #region Properties

        public ArmorStat Armor
        {
            get;
            internal set;
        }

        public DefenseStat Defense
        {
            get;
            internal set;
        }

        public DodgeStat Dodge
        {
            get;
            internal set;
        }

        public ParryStat Parry
        {
            get;
            internal set;
        }

        public BlockStat Block
        {
            get;
            internal set;
        }

        public ResilienceStat Resilience
        {
            get;
            internal set;
        }

        #endregion


        /// <summary>
        /// Element returns only the first direct child with each name; grandchildren are not
        /// searched.
        /// </summary>
        internal override void LoadXElement(XElement element)
        {
            Armor.Load(element.Element("armor"));
            Defense.Load(element.Element("defense"));
            Dodge.Load(element.Element("dodge"));
            Parry.Load(element.Element("parry"));
            Block.Load(element.Element("block"));
            Resilience.Load(element.Element("resilience"));
        }
    }
}
