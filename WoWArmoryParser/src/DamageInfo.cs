namespace WoWArmoryParser
{
    public class DamageInfo : ArmoryStat
    {
        /// <summary>
        /// Gets the DPS of the weapon
        /// </summary>
        [ArmoryAttributeProperty("@dps")]
        public double Dps { get; internal set; }
        
        /// <summary>
        /// Gets the maximal damage of the weapon
        /// </summary>
        [ArmoryAttributeProperty("@max")]
        public int Max { get; internal set; }
        
        /// <summary>
        /// Gets the minimal damage of the weapon
        /// </summary>
        [ArmoryAttributeProperty("@min")]
        public double Min { get; internal set; }

        /// <summary>
        /// Gets the speed of the weapon
        /// </summary>
        [ArmoryAttributeProperty("@speed")]
        public double Speed { get; internal set; }
    }
}
