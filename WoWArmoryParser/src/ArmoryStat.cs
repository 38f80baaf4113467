/*
 * Declares the stat types of a character sheet as ArmoryEntity subclasses whose values come only
 * from XML attributes mapped with ArmoryAttributeProperty. Each XPath, such as "@base", is
 * resolved against the element handed to Load. Dodge, parry and block share their three mappings
 * through ArmoryRatedStat, and most setters are internal, so code outside the assembly can only
 * read them.
 */
using System;

namespace WoWArmoryParser
{
    /// <summary>
    /// Has no members of its own; it groups the stat types under one base, and each still loads
    /// through ArmoryEntity.Load.
    /// </summary>
    public abstract class ArmoryStat : ArmoryEntity
    {

    }

    public class AttackPowerStat : ArmoryStat
    {

        /// <summary>
        /// If the base attribute is absent, LoadProperty returns early and Base stays 0.
        /// </summary>
        [ArmoryAttributeProperty("@base")]
        public int Base
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@effective")]
        public int Effective
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@increasedDps")]
        public double IncreasedDps
        {
            get;
            internal set;
        }
    }

    public class DefenseStat : ArmoryStat
    {
        [ArmoryAttributeProperty("@decreasePercent")]
        public double DecreasePercent
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@increasePercent")]
        public double IncreasePercent
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@plusDefense")]
        public int PlusDefense
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@rating")]
        public int Rating
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@value")]
        public double Value
        {
            get;
            internal set;
        }

        /// <summary>
        /// Derived, not loaded: Convert.ToInt32 rounds Value to the nearest integer with ties to
        /// even, then PlusDefense is added; for example Value 400.5 with PlusDefense 20 gives 400 +
        /// 20 = 420, while 401.5 gives 402 + 20 = 422.
        /// </summary>
        public int Total
        {
            get {
                return Convert.ToInt32(this.Value) + this.PlusDefense;
            }
        }
    }

    public class ArmorStat : ArmoryStat
    {
        [ArmoryAttributeProperty("@percent")]
        public double Percent
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@base")]
        public int Base
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@effective")]
        public int Effective
        {
            get;
            internal set;
        }
    }

    public class ResilienceStat : ArmoryStat
    {
        /// <summary>
        /// These setters are public, unlike those of the other stats, so any caller can overwrite
        /// resilience values after loading.
        /// </summary>
        [ArmoryAttributeProperty("@damagePercent")]
        public double DamagePercent
        {
            get;
            set;
        }

        [ArmoryAttributeProperty("@hitPercent")]
        public double HitPercent
        {
            get;
            set;
        }

        [ArmoryAttributeProperty("@value")]
        public double Value
        {
            get;
            set;
        }
    }

    public abstract class ArmoryRatedStat : ArmoryStat
    {
        [ArmoryAttributeProperty("@percent")]
        public double Percent
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@rating")]
        public int Rating
        {
            get;
            internal set;
        }

        /// <summary>
        /// PlusPercent is read from the increasePercent attribute here, whereas CriticalStrikeStat
        /// maps its PlusPercent to plusPercent.
        /// </summary>
        [ArmoryAttributeProperty("@increasePercent")]
        public double PlusPercent
        {
            get;
            internal set;
        }
    }

    /// <summary>
    /// Declares the same three property names as ArmoryRatedStat but derives from ArmoryStat
    /// directly, so it is not an ArmoryRatedStat and reads its bonus from a different attribute.
    /// </summary>
    public class CriticalStrikeStat : ArmoryStat
    {
        [ArmoryAttributeProperty("@percent")]
        public double Percent
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@rating")]
        public int Rating
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@plusPercent")]
        public double PlusPercent
        {
            get;
            internal set;
        }
    }

    public class WeaponSkillStat : ArmoryStat
    {
        [ArmoryAttributeProperty("@rating")]
        public int Rating
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@value")]
        public int Value
        {
            get;
            internal set;
        }
    }

    public class HitStat : ArmoryStat
    {
        /// <summary>
        /// Rating comes from the value attribute and Percent from increasedHitPercent, so the
        /// property names and XML names differ here.
        /// </summary>
        [ArmoryAttributeProperty("@value")]
        public int Rating
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@increasedHitPercent")]
        public double Percent
        {
            get;
            internal set;
        }
    }

    public class ArmorPenetrationStat : ArmoryStat
    {
        /// <summary>
        /// The integer rating is taken from the penetration attribute.
        /// </summary>
        [ArmoryAttributeProperty("@penetration")]
        public int Rating
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@reducedArmorPercent")]
        public double Percent
        {
            get;
            internal set;
        }
    }

    public class HasteStat : ArmoryStat
    {
        [ArmoryAttributeProperty("@hastePercent")]
        public double Percent
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@hasteRating")]
        public int Rating
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@value")]
        public double Value
        {
            get;
            internal set;
        }
    }

    public class ExpertiseStat : ArmoryStat
    {
        [ArmoryAttributeProperty("@percent")]
        public double Percent
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@additional")]
        public int Additional
        {
            get;
            internal set;
        }

        [ArmoryAttributeProperty("@rating")]
        public int Rating
        {
            get;
            internal set;
        }

        /// <summary>
        /// Additional and Value must both be integer text, since int properties are parsed with
        /// int.Parse.
        /// </summary>
        [ArmoryAttributeProperty("@value")]
        public int Value
        {
            get;
            internal set;
        }
    }

    /// <summary>
    /// Adds nothing: GetProperties on this type also returns the three public properties declared
    /// in ArmoryRatedStat, so their mappings load unchanged.
    /// </summary>
    public class DodgeStat : ArmoryRatedStat
    {

    }


    public class ParryStat : ArmoryRatedStat
    {

    }

    public class BlockStat : ArmoryRatedStat
    {

    }
}
