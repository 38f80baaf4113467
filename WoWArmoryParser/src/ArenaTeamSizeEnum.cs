namespace WoWArmoryParser
{
    /// <summary>
    /// Represents the size of an Arena Team
    /// </summary>
    public enum ArenaTeamSizeEnum
    {
        /// <summary>
        /// Team contains 2 people
        /// </summary>
        Team2v2 = 2,

        /// <summary>
        /// Team contains 3 people
        /// </summary>
        Team3v3 = 3,

        /// <summary>
        /// Team contains 5 people
        /// </summary>
        Team5v5 = 5
    }
}
