/*
 * Spell schools numbered 0 to 5, in the same order as the ResistancesTab properties.
 */
namespace WoWArmoryParser
{
    /// <summary>
    /// Spell schools
    /// </summary>
    public enum SpellSchoolEnum
    {
        Arcane = 0,
        Fire = 1,
        Frost = 2,
        Holy = 3,
        Nature = 4,
        Shadow = 5
    }
}
