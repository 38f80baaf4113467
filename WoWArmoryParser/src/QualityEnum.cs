namespace WoWArmoryParser
{
    /// <summary>
    /// Available quality for an Item (color of the border)
    /// </summary>
    public enum QualityEnum
    {
        /// <summary>
        /// Ascending order, so a comparison such as quality &gt;= Epic selects Epic and above.
        /// </summary>
        Poor = 0,
        Common = 1,
        Uncommon = 2,
        Rare = 3,
        Epic = 4,
        Legendary = 5,
        Artifact = 6,
        Heirloom = 7
    }
}
