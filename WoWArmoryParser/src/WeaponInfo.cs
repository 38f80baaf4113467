using System.Xml.Linq;

namespace WoWArmoryParser
{
    public class WeaponInfo
    {
        /// <summary>
        /// Sub-objects are created up front so Load fills existing instances and the properties are
        /// never null.
        /// </summary>
        public WeaponInfo()
        {
            Skill = new WeaponSkillStat();
            Damage = new DamageInfo();
            Speed = new HasteStat();
        }

        /// <summary>
        /// Gets the skill associated with the weapon
        /// </summary>
        public WeaponSkillStat Skill { get; internal set; }

        /// <summary>
        /// Gets the damage information
        /// </summary>
        public DamageInfo Damage { get; internal set; }

        /// <summary>
        /// Gets the speed information
        /// </summary>
        public HasteStat Speed { get; internal set; }

        /// <summary>
        /// Order is positional: damage, then speed, then an optional skill, which is read only when
        /// exactly three are passed.
        /// </summary>
        public void LoadXElements(params XElement[] elements)
        {
            Damage.Load(elements[0]);
            Speed.Load(elements[1]);
            if (elements.Length == 3)
            {
                Skill.Load(elements[2]);
            }
        }
    }
}
