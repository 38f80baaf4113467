namespace WoWArmoryParser
{
    /// <summary>
    /// Values for one spell school; CriticalChance is a percent, e.g. 5.5 means 5.5%.
    /// </summary>
    public class SpellSchoolInfo
    {
        #region Property

        /// <summary>
        /// Gets the bonus damage
        /// </summary>
        public int BonusDamage { get; internal set; }

        /// <summary>
        /// Gets the critical chance in percent
        /// </summary>
        public double CriticalChance { get; internal set; }

        #endregion
    }
}
