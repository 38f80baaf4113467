namespace WoWArmoryParser
{
    /// <summary>
    /// Glyph type
    /// </summary>
    public enum GlyphTypeEnum
    {
        /// <summary>
        /// Major Glyph
        /// </summary>
        Major = 0,

        /// <summary>
        /// Minor Glyph
        /// </summary>
        Minor = 1
    }
}
