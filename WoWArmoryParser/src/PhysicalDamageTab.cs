/*
 * Loads the physical damage panels: a shared abstract base creates and fills four stats from named
 * child elements. The melee and ranged subclasses call that base loader first, then add weapon
 * data through WeaponInfo and, for melee, expertise. Every stat and weapon object is created in a
 * constructor, so loading only fills existing instances.
 */
using System.Xml.Linq;
using System.Xml.XPath;

namespace WoWArmoryParser
{
    public abstract class PhysicalDamageTab : CustomProperty
    {
        #region Constructors

        /// <summary>
        /// Creates a new instance of <see cref="T:PhysicalDamageTab"/>.
        /// </summary>
        public PhysicalDamageTab()
        {
            // Created up front because LoadXElement calls Load on these properties without
            // creating them; a null property there would throw NullReferenceException.
            AttackPower = new AttackPowerStat();
            Hit = new HitStat();
            CritChance = new CriticalStrikeStat();
            ArmorPenetration = new ArmorPenetrationStat();
        }

        #endregion
        #region Properties

        public AttackPowerStat AttackPower
        {
            get;
            internal set;
        }

        public HitStat Hit
        {
            get;
            internal set;
        }

        public CriticalStrikeStat CritChance
        {
            get;
            internal set;
        }

        public ArmorPenetrationStat ArmorPenetration
        {
            get;
            internal set;
        }

        #endregion

        internal override void LoadXElement(XElement element)
        {
            // Each stat reads the first direct child with the given name; attack power, for
            // instance, comes from the power element.
            AttackPower.Load(element.Element("power"));
            Hit.Load(element.Element("hitRating"));
            CritChance.Load(element.Element("critChance"));
            ArmorPenetration.Load(element.Element("hitRating"));
        }
    }

    public class MeleeDamageTab : PhysicalDamageTab
    {
        #region Constructors

        /// <summary>
        /// base() builds the four shared stats before the weapon and expertise objects are added.
        /// </summary>
        public MeleeDamageTab()
            : base()
        {
            MainHand = new WeaponInfo();
            OffHand = new WeaponInfo();
            Expertise = new ExpertiseStat();
        }

        #endregion
        #region Properties

        public WeaponInfo MainHand
        {
            get;
            internal set;
        }

        public WeaponInfo OffHand
        {
            get;
            internal set;
        }

        public ExpertiseStat Expertise
        {
            get;
            internal set;
        }

        #endregion

        internal override void LoadXElement(XElement element)
        {
            // The shared stats load first; then the main-hand and off-hand damage and speed
            // elements go in pairs to each WeaponInfo, and expertise is read last.
            base.LoadXElement(element);
            XElement weaponMain = element.Element("mainHandDamage");
            XElement weaponOff = element.Element("offHandDamage");
            XElement speedMain = element.Element("mainHandSpeed");
            XElement speedOff = element.Element("offHandSpeed");
            XElement expertise = element.Element("expertise");
            
            MainHand.LoadXElements(weaponMain, speedMain);
            OffHand.LoadXElements(weaponOff, speedOff);
            Expertise.Load(expertise);
        }
    }

    public class RangedDamageTab : PhysicalDamageTab
    {
        #region Constructors

        public RangedDamageTab()
            : base()
        {
            Weapon = new WeaponInfo();
        }

        #endregion
        #region Properties

        public WeaponInfo Weapon
        {
            get;
            internal set;
        }

        #endregion

        internal override void LoadXElement(XElement element)
        {
            // Same order as the melee tab, except that a single weapon receives the damage, speed
            // and weapon skill elements together.
            base.LoadXElement(element);
            XElement damage = element.Element("damage");
            XElement speed = element.Element("speed");
            XElement weaponSkill = element.Element("weaponSkill");

            Weapon.LoadXElements(damage, speed, weaponSkill);
        }
    }
}
