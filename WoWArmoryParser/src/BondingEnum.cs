namespace WoWArmoryParser
{
    /// <summary>
    /// Bonding when item is equip or unequip
    /// </summary>
    public enum BondingEnum
    {
        /// <summary>
        /// Item will bind when it's picked up
        /// </summary>
        BindsOnPickedUp = 1,

        /// <summary>
        /// Item will bind when it's equip
        /// </summary>
        BindsOnEquip = 2
    }
}
