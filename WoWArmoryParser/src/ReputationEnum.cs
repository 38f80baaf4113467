namespace WoWArmoryParser
{
    // Hated 	-42000 	-42999
    // Hostile 	-6000 	-41999
    // Unfriendly 	-3000 	-5999
    // Neutral 	   0 	  2999
    // Friendly 	3000 	 8999
    // Honored 	9000 	20999
    // Revered	21000	41999 
    // Exalted 	42000 	42999
    /// <summary>
    /// Consts for reputation between factions
    /// </summary>
    public enum ReputationEnum
    {
        /// <summary>
        /// Each value is its band's boundary nearest zero, e.g. 5000 is Friendly and -4000 is
        /// Unfriendly.
        /// </summary>
        Hated = -42000,
        Hostile = -6000,
        Unfriendly = -3000,
        Neutral = 0,
        Friendly = 3000,
        Honored = 9000,
        Revered = 21000,
        Exalted = 42000
    }
}
