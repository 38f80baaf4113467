namespace WoWArmoryParser
{
    /// <summary>
    /// All Factions
    /// </summary>
    public enum FactionEnum
    {
        /// <summary>
        /// Alliance is 0, so it is also the enum's default value.
        /// </summary>
        Alliance = 0,
        Horde = 1
    }
}
