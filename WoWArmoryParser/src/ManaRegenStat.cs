namespace WoWArmoryParser
{
    /// <summary>
    /// Kept as doubles, so fractional regeneration values are preserved as read.
    /// </summary>
    public class ManaRegenStat
    {
        /// <summary>
        /// Total Unused Mana regeneration while casting
        /// </summary>
        public double WhileCasting { get; internal set; }

        /// <summary>
        /// Total Unused Mana regeneration while not casting
        /// </summary>
        public double WhileNotCasting { get; internal set; }
    }
}
