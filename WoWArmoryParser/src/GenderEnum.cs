namespace WoWArmoryParser
{
    /// <summary>
    /// Gender available for characters
    /// </summary>
    public enum GenderEnum
    {
        /// <summary>
        /// Character is male
        /// </summary>
        Male = 0,
        /// <summary>
        /// Character is female
        /// </summary>
        Female = 1
    }
}
