/*
 * Playable races with explicit numeric ids; casts rely on each stated number, since members are
 * listed alphabetically.
 */
namespace WoWArmoryParser
{
    /// <summary>
    /// All available races
    /// </summary>
    public enum RaceEnum
    {
        BloodElf = 10,
        Draenei = 11,
        Dwarf = 3,
        Gnome = 7,
        Human = 1,
        NightElf = 4,
        Orc = 2,
        Tauren = 6,
        Troll = 8,
        Undead = 5
    }
}
