/*
 * Maps the armory character sheet onto typed properties that only this assembly can set. Each
 * property is tagged with a path into the sheet's XML: paths ending in an @ name point at an
 * attribute, and the others point at elements or repeated elements. Reputation and Talents have no
 * path. PageOfItsOwn fills them on demand from the already loaded Url, so the sheet must be loaded
 * before either is read.
 */
using System.Collections.Generic;
using System.Web;

namespace WoWArmoryParser
{
    /// <summary>
    /// The character sheet. Reputation and talents are served on pages of their own, fetched with
    /// the sheet's realm and name on first access and then kept.
    /// </summary>
    public class CharacterInfo : ArmoryPage
    {
        #region Constructor

        /// <summary>
        /// Internal, so only code in this assembly creates sheets. The parser goes to ArmoryPage,
        /// and PageOfItsOwn later fetches through _Parser.
        /// </summary>
        internal CharacterInfo(ArmoryParser parser) : base(parser) { }

        #endregion

        /// <summary>
        /// Holds the charUrl attribute, which PageOfItsOwn parses as a query string. The pairs in
        /// it are sent along with the reputation and talents requests.
        /// </summary>
        [ArmoryAttributeProperty("characterInfo/character/@charUrl")]
        internal override string Url { get; set; }

        /// <summary>
        /// This path has no element step, so it reads requestUrl from the node the paths start at,
        /// not from the character element.
        /// </summary>
        [ArmoryAttributeProperty("@requestUrl")]
        internal override string FileSourceName { get; set; }

        #region Character

        [ArmoryAttributeProperty("characterInfo/character/@raceId")]
        public RaceEnum Race { get; internal set; }

        [ArmoryAttributeProperty("characterInfo/character/@classId")]
        public ClassEnum CharacterClass { get; internal set; }

        [ArmoryAttributeProperty("characterInfo/character/@genderId")]
        public GenderEnum Gender { get; internal set; }

        [ArmoryAttributeProperty("characterInfo/character/@factionId")]
        public FactionEnum Faction { get; internal set; }

        [ArmoryAttributeProperty("characterInfo/character/@level")]
        public int Level { get; internal set; }

        [ArmoryAttributeProperty("characterInfo/character/@guildName")]
        public string GuildName { get; internal set; }

        [ArmoryAttributeProperty("characterInfo/character/@points")]
        public int AchievementPoints { get; internal set; }

        #endregion

        #region Character tab

        [ArmoryElementProperty("characterInfo/characterTab/characterBars/health")]
        public CharacterBar HealthBar { get; internal set; }

        [ArmoryElementProperty("characterInfo/characterTab/characterBars/secondBar")]
        public CharacterBar SecondBar { get; internal set; }

        [ArmoryElementProperty("characterInfo/characterTab/baseStats")]
        public BaseStatsTab BaseStats { get; internal set; }

        [ArmoryElementProperty("characterInfo/characterTab/resistances")]
        public ResistancesTab Resistances { get; internal set; }

        [ArmoryElementProperty("characterInfo/characterTab/melee")]
        public MeleeDamageTab Melee { get; internal set; }

        [ArmoryElementProperty("characterInfo/characterTab/ranged")]
        public RangedDamageTab Ranged { get; internal set; }

        [ArmoryElementProperty("characterInfo/characterTab/spell")]
        public SpellTab Spell { get; internal set; }

        [ArmoryElementProperty("characterInfo/characterTab/defenses")]
        public DefenseTab Defense { get; internal set; }

        [ArmoryCollectionProperty("characterInfo/characterTab/professions/skill")]
        public IEnumerable<Skill> Professions { get; internal set; }

        [ArmoryCollectionProperty("characterInfo/characterTab/talentSpecs/talentSpec")]
        public IEnumerable<TalentSpec> TalentSpecs { get; internal set; }

        [ArmoryElementProperty("characterInfo/characterTab/items")]
        public EquippedItemCollection EquippedItems { get; internal set; }

        #endregion

        #region Pages of their own

        private ReputationTab _Reputation;
        public ReputationTab Reputation
        {
            // The first read requests character-reputation.xml. Later reads return that same
            // instance, which ReputationIsReadByCategoryAndTier checks with Assert.Same.
            get { return PageOfItsOwn(ref _Reputation, "/character-reputation.xml"); }
        }

        private TalentGroupsTab _Talents;
        public TalentGroupsTab Talents
        {
            get { return PageOfItsOwn(ref _Talents, "/character-talents.xml"); }
        }

        /// <summary>
        /// Fetches the page with the sheet's realm and name the first time, then returns the kept one.
        /// </summary>
        private T PageOfItsOwn<T>(ref T page, string fileName) where T : ArmoryEntity, new()
        {
            // Only a null field triggers a fetch, so a fetch that yields null is not kept and the
            // next read tries again.
            if (page == null)
            {
                // ParseQueryString splits Url into decoded name and value pairs, so r=Aerie%20Peak
                // becomes r with the value Aerie Peak. Those pairs go to GetEntity together with
                // fileName.
                page = _Parser.GetEntity<T>(fileName, HttpUtility.ParseQueryString(Url));
            }
            return page;
        }

        #endregion
    }
}
