namespace WoWArmoryParser
{
    /// <summary>
    /// Effect of the item
    /// </summary>
    public enum ItemEffectEnum
    {
        /// <summary>
        /// Item is an Use item
        /// </summary>
        Use = 0,

        /// <summary>
        /// Item is an Equip item
        /// </summary>
        Equip = 1,

        /// <summary>
        /// Item is an On hit Effect
        /// </summary>
        ChanceOnHit = 2,

        /// <summary>
        /// Item Teach a Spell
        /// </summary>
        TeachUse = 6
    }
}
