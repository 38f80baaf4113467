namespace WoWArmoryParser
{
    /// <summary>
    /// Represents the type of bar a class could have
    /// </summary>
    public enum BarTypeEnum
    {
        /// <summary>
        /// Bar is about energy
        /// </summary>
        Energy = 0,

        /// <summary>
        /// Bar is about health
        /// </summary>
        Health = 1,

        /// <summary>
        /// Bar is about mana
        /// </summary>
        Mana = 2,

        /// <summary>
        /// Bar is about rage
        /// </summary>
        Rage = 3,

        /// <summary>
        /// Bar is about runic power
        /// </summary>
        RunicPower = 4
    }
}
