namespace WoWArmoryParser
{
    /// <summary>
    /// Holds one whole-number amount; only this library can set it.
    /// </summary>
    public class SpellPenetrationStat
    {
        /// <summary>
        /// Gets the amount of penetration
        /// </summary>
        public int Value { get; internal set; }
    }
}
