/*
 * Arena team page; ArmoryParser.GetArenaTeam creates it, passing itself, then calls Load with
 * fetched XML.
 */
namespace WoWArmoryParser
{
    public class ArenaTeamInfo : ArmoryPage
    {
        #region Constructor

        internal ArenaTeamInfo(ArmoryParser parser) : base(parser) { }

        #endregion

        internal override string Url { get; set; }
        internal override string FileSourceName { get; set; }
    }
}
