/*
 * Character classes with explicit numeric ids; casts rely on each stated number, not on
 * declaration order.
 */
namespace WoWArmoryParser
{
    /// <summary>
    /// All available classes
    /// </summary>
    public enum ClassEnum
    {
        DeathKnight = 6,
        Druid = 11,
        Hunter = 3,
        Mage = 8,
        Paladin = 2,
        Priest = 5,
        Rogue = 4,
        Shaman = 7,
        Warlock = 9,
        Warrior = 1
    }
}
