namespace WoWArmoryParser
{
    /// <summary>
    /// Represents the place where a item can be equip
    /// </summary>
    public enum EquipSlotEnum
    {
        /// <summary>
        /// Ammo sits at -1, outside the zero-based slots, and Back, Shirt and Tabard are out of
        /// numeric order.
        /// </summary>
        Ammo = -1,
        Head = 0,
        Neck = 1,
        Shoulder = 2,
        Back = 14,
        Chest = 4,
        Shirt = 3,
        Tabard = 18,
        Wrist = 8,
        MainHand = 15,
        OffHand = 16,
        Ranged = 17,
        Hand = 9,
        Waist = 5,
        Legs = 6,
        Feet = 7,
        Ring1 = 10,
        Ring2 = 11,
        Trinket1 = 12,
        Trinket2 = 13
    }
}
