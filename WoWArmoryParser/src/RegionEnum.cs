namespace WoWArmoryParser
{
    /// <summary>
    /// Region of the Armory, available for US/Chinese/Korean/Taiwan Hosting
    /// </summary>
    public enum RegionEnum
    {
        /// <summary>
        /// Europe is 0, so an unset RegionEnum means Europe.
        /// </summary>
        Europe = 0,
        USA = 1,
        Korea = 2,
        China = 3,
        Taiwan = 4
    }
}
