/*
 * Describes a guild page: faction, name, realm and member count come from attributes, and the
 * roster becomes a sequence of GuildMemberInfo. The guild's url attribute and the root requestUrl
 * serve as the query and file name that ArmoryPage combines into the web address.
 */
using System.Collections.Generic;
using System.Linq;

namespace WoWArmoryParser
{
    public class GuildInfo : ArmoryPage
    {
        [ArmoryAttributeProperty("guildKey/@factionId")]
        public FactionEnum Faction { get; internal set; }
        [ArmoryAttributeProperty("guildKey/@name")]
        public string Name { get; internal set; }
        [ArmoryAttributeProperty("guildKey/@realm")]
        public string Realm { get; internal set; }
        [ArmoryAttributeProperty("guildInfo/guild/members/@memberCount")]
        public int MembersCount { get; internal set; }
        [ArmoryAttributeProperty("guildKey/@url")]
        internal override string Url { get; set; }
        [ArmoryAttributeProperty("/@requestUrl")]
        internal override string FileSourceName { get; set; }

        [ArmoryCollectionProperty("guildInfo/guild/members/character")]
        public IEnumerable<GuildMemberInfo> Members { get; internal set; }

        public GuildMemberInfo GuildMaster
        {
            get
            {
                 // Picks the first member of rank 0; if no member has that rank, First throws
                 // InvalidOperationException.
                 return Members.Where(member => member.Rank == 0).First();
            }
        }

        internal GuildInfo(ArmoryParser parser)
            : base(parser)
        {
        }
    }
}
