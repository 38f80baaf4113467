namespace WoWArmoryParser
{
    /// <summary>
    /// Class of item you are dealing with
    /// </summary>
    public enum ItemClassEnum
    {
        /// <summary>
        /// Numbers 5, 8 and 14 are unnamed; casting them gives an enum value with no name.
        /// </summary>
        Consumable = 0,
        Container = 1,
        Weapon = 2,
        Gem = 3,
        Armor = 4,
        Projectiles = 6,
        TradeGood = 7,
        Recipe = 9,
        Currency = 10,
        Quiver = 11,
        Quest = 12,
        Key = 13,
        Miscellaneous = 15,
        Glyph = 16
    }
}
