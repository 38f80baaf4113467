/*
 * Runs the parser end to end through the shared ArmoryStandIn fixture and checks each entry point.
 * It covers sheet fields, the regional web path, equipped items fetched when first read, item
 * tooltips, guild members, arena team requests, reputation tiers and talents. Checks on requests
 * read the fixture's log of request lines, which collects requests from every test in the
 * collection. They therefore count or pick lines with that sharing in mind.
 */
using System.Collections.Generic;
using System.Linq;
using Xunit;

namespace WoWArmoryParser.Tests
{
    /// <summary>
    /// Every test class in the armory collection gets the same fixture instance, and xUnit does not
    /// run those tests in parallel with each other.
    /// </summary>
    [Collection("armory")]
    public class ParserTests
    {
        private readonly ArmoryStandIn _armory;

        /// <summary>
        /// xUnit passes the shared fixture in here; the tests only use it to read Requests.
        /// </summary>
        public ParserTests(ArmoryStandIn armory)
        {
            _armory = armory;
        }

        [Fact]
        public void GetCharacterReadsTheSheet()
        {
            // A page that is no XML must still free its connection, or the sheet below waits.
            var image = new System.Uri("http://eu.wowarmory.com/_images/icons/class/2.gif");
            // Repeated three times before the sheet is fetched, so non-XML pages that do not free
            // their connection hold several before that request.
            for (int i = 0; i < 3; i++)
                Assert.Throws<System.Xml.XmlException>(() => new ArmoryParser(RegionEnum.Europe).LoadPageFromArmory(image, new System.Collections.Specialized.NameValueCollection()));

            var c = ArmoryParser.GetCharacter(RegionEnum.Europe, "Aerie Peak", "Aldric");

            Assert.Equal(RaceEnum.Human, c.Race);
            Assert.Equal(ClassEnum.Paladin, c.CharacterClass);
            Assert.Equal(GenderEnum.Male, c.Gender);
            Assert.Equal(FactionEnum.Alliance, c.Faction);
            Assert.Equal(80, c.Level);
            Assert.Equal("Silver Hand", c.GuildName);
            Assert.Equal(2150, c.AchievementPoints);
            Assert.Equal(BarTypeEnum.Health, c.HealthBar.Type);
            Assert.Equal(22450, c.HealthBar.Total);
            Assert.Equal(BarTypeEnum.Mana, c.SecondBar.Type);
            Assert.Equal(9870, c.SecondBar.Total);
            // Compared in order: strength, agility, stamina, intellect, spirit, then armor.
            Assert.Equal(new[] { 1420, 310, 1650, 180, 195, 24310 }, new[] { c.BaseStats.Strength, c.BaseStats.Agility, c.BaseStats.Stamina, c.BaseStats.Intellect, c.BaseStats.Spirit, c.BaseStats.Armor });
            Assert.Equal(new[] { 10, 20, 30, 40, 50, 60 }, new[] { c.Resistances.Arcane, c.Resistances.Fire, c.Resistances.Frost, c.Resistances.Holy, c.Resistances.Nature, c.Resistances.Shadow });

            Assert.Equal(1240, c.Melee.MainHand.Damage.Max);
            // Assert.Equal on doubles is exact here, so the parsed value must round to exactly
            // this double.
            Assert.Equal(286.1, c.Melee.MainHand.Damage.Dps);
            Assert.Equal(410, c.Melee.MainHand.Speed.Rating);
            Assert.Equal(3050, c.Melee.AttackPower.Base);
            Assert.Equal(263, c.Melee.Hit.Rating);
            Assert.Equal(140, c.Melee.ArmorPenetration.Rating);
            Assert.Equal(27.55, c.Melee.CritChance.Percent);
            Assert.Equal(26, c.Melee.Expertise.Value);
            Assert.Equal(400, c.Ranged.Weapon.Skill.Value);
            Assert.Equal(180, c.Ranged.Weapon.Damage.Max);
            Assert.Equal(2.80, c.Ranged.Weapon.Speed.Value);
            Assert.Equal(318, c.Ranged.AttackPower.Effective);

            // SpellSchools is indexed by SpellSchoolEnum, so each school's figures are read by
            // key.
            Assert.Equal(640, c.Spell.SpellSchools[SpellSchoolEnum.Holy].BonusDamage);
            Assert.Equal(18.40, c.Spell.SpellSchools[SpellSchoolEnum.Holy].CriticalChance);
            Assert.Equal(720, c.Spell.HealingBonus);
            Assert.Equal(212, c.Spell.CritRating);
            Assert.Equal(45, c.Spell.HitRating.Rating);
            Assert.Equal(12, c.Spell.Penetration.Value);
            Assert.Equal(310.25, c.Spell.ManaRegen.WhileNotCasting);
            Assert.Equal(6.75, c.Spell.HasteRating.Percent);

            Assert.Equal(24310, c.Defense.Armor.Effective);
            Assert.Equal(542, c.Defense.Defense.Total);
            Assert.Equal(14.12, c.Defense.Dodge.Percent);
            Assert.Equal(15.33, c.Defense.Parry.Percent);
            Assert.Equal(22.07, c.Defense.Block.Percent);
            Assert.Equal(120, c.Defense.Resilience.Value);

            // Names compared in order, so Blacksmithing must come before Mining, and Last() is
            // Mining at 441.
            Assert.Equal(new[] { "Blacksmithing", "Mining" }, c.Professions.Select(p => p.Name));
            Assert.Equal(441, c.Professions.Last().Value);
            Assert.Equal(new[] { true, false }, c.TalentSpecs.Select(s => s.IsActive));
            Assert.Equal(53, c.TalentSpecs.First().TreeTwo);
        }

        [Fact]
        public void ArmoryWebPathIsTheSheetOnTheRegionsHost()
        {
            var eu = ArmoryParser.GetCharacter(RegionEnum.Europe, "Aerie Peak", "Aldric");
            var us = new ArmoryParser(RegionEnum.USA).GetCharacter("Aegwynn", "Grubnak");

            Assert.Equal("http://eu.wowarmory.com/character-sheet.xml?r=Aerie%20Peak&n=Aldric", eu.ArmoryWebPath.AbsoluteUri);
            Assert.Equal("http://www.wowarmory.com/character-sheet.xml?r=Aegwynn&n=Grubnak", us.ArmoryWebPath.AbsoluteUri);
            Assert.Equal(FactionEnum.Horde, us.Faction);
            Assert.Equal(BarTypeEnum.Rage, us.SecondBar.Type);
        }

        [Fact]
        public void EquippedItemIsFetchedOnFirstReadAndKept()
        {
            var c = ArmoryParser.GetCharacter(RegionEnum.Europe, "Aerie Peak", "Elwyna");
            var head = c.EquippedItems.Slots.Head;

            Assert.Equal("Circlet of the Grove", head.Name);
            Assert.Same(head, c.EquippedItems[EquipSlotEnum.Head]);
            // Head was read through both Slots.Head and the indexer, yet the log must hold exactly
            // one request for item 40101. Because the log is shared, no other test may request
            // that item.
            Assert.Single(_armory.Requests, r => r.EndsWith("item-tooltip.xml?i=40101"));
            // An empty slot throws KeyNotFoundException instead of returning null.
            Assert.Throws<KeyNotFoundException>(() => c.EquippedItems.Slots.Necklace);
        }

        [Fact]
        public void GetItemInfoReadsTheTooltip()
        {
            var parser = new ArmoryParser(RegionEnum.Europe);
            var chest = parser.GetItemInfo(40005);
            var token = parser.GetItemInfo(40016);
            var blade = parser.GetItemInfo(40017);

            Assert.Equal(40005, chest.ID);
            Assert.Equal("Breastplate of the Dawn", chest.Name);
            Assert.Equal("inv_chest_plate_26", chest.Icon);
            Assert.Equal(QualityEnum.Epic, chest.Quality);
            Assert.Equal(BondingEnum.BindsOnPickedUp, chest.Bonding);
            Assert.Equal(ItemClassEnum.Armor, chest.ItemClass);
            Assert.Equal(100, chest.BonusStrength);
            Assert.Equal(2430, chest.Armor);
            Assert.Equal(165, chest.Durability);
            Assert.Equal(70, chest.RequiredLevel);
            Assert.Equal(new[] { "Red", "Yellow", "Blue" }, chest.Gems);
            // Armor has no Damage at all, while item 40018 below has a Damage whose Max is 0.
            Assert.Null(chest.Damage);
            Assert.Equal(new List<ItemEffectEnum> { ItemEffectEnum.Equip, ItemEffectEnum.ChanceOnHit }, token.Effects.Select(e => e.Effect));
            Assert.Equal("Increases defense rating by 40.", token.Effects.First().Description);
            // The object array is compared with boxed Equals, so Min and Max must be ints and
            // Speed and Dps doubles for these to match.
            Assert.Equal(new object[] { 401, 745, 2.60, 220.38 }, new object[] { blade.Damage.Min, blade.Damage.Max, blade.Damage.Speed, blade.Damage.Dps });
            Assert.Equal(0, parser.GetItemInfo(40018).Damage.Max);
        }

        [Fact]
        public void GetGuildReadsMembersAndTheirCharacters()
        {
            var guild = ArmoryParser.GetGuild(RegionEnum.Europe, "Aerie Peak", "Silver Hand");

            Assert.Equal("Silver Hand", guild.Name);
            Assert.Equal(FactionEnum.Alliance, guild.Faction);
            Assert.Equal(2, guild.MembersCount);
            Assert.Equal(new[] { "Aldric", "Elwyna" }, guild.Members.Select(m => m.Name));
            Assert.Equal("Aldric", guild.GuildMaster.Name);
            var elwyna = guild.Members.Last();
            Assert.Equal(ClassEnum.Druid, elwyna.Class);
            Assert.Equal(74, elwyna.Character.Level);
            // Character is read twice, and Assert.Same requires the member to keep the character
            // it loaded.
            Assert.Same(elwyna.Character, elwyna.Character);
        }

        [Fact]
        public void GetArenaTeamSendsRealmTeamAndSize()
        {
            ArmoryParser.GetArenaTeam(RegionEnum.USA, "Aerie Peak", "Dawn Blades", ArenaTeamSizeEnum.Team3v3);

            // Last() picks this test's request, since the shared log may hold earlier
            // team-info.xml lines.
            var request = _armory.Requests.Last(r => r.Contains("team-info.xml"));
            Assert.StartsWith("GET http://www.wowarmory.com/team-info.xml?", request);
            Assert.Contains("r=Aerie%20Peak", request);
            Assert.Contains("t=Dawn%20Blades", request);
            // Only the request is checked; the ts value 3 stands for Team3v3.
            Assert.Contains("ts=3", request);
        }

        [Fact]
        public void ReputationIsReadByCategoryAndTier()
        {
            // Lower-case realm and name must still reach the same sheet as the other tests.
            var c = ArmoryParser.GetCharacter(RegionEnum.Europe, "aerie peak", "aldric");
            var reputation = c.Reputation;

            Assert.Same(reputation, c.Reputation);
            Assert.Equal(new[] { "alliance", "wrathofthelichking", "classic" }, reputation.Categories.Select(k => k.Key));
            Assert.Equal(3, reputation.Faction.Count());
            Assert.Equal(2, reputation.WrathOfTheLichKing.Count());
            // One tuple per faction in AllFactions order, giving status, RelativeValue,
            // RelativeMax and ToNextLevel. For example, Honored 1000 of 12000 leaves 11000.
            var tiers = reputation.AllFactions.Select(f => new object[] { f.Status, f.RelativeValue, f.RelativeMax, f.ToNextLevel });
            Assert.Equal(new[]
            {
                new object[] { ReputationEnum.Exalted, 500, 999, 499 },
                new object[] { ReputationEnum.Revered, 4000, 21000, 17000 },
                new object[] { ReputationEnum.Honored, 1000, 12000, 11000 },
                new object[] { ReputationEnum.Friendly, 2000, 6000, 4000 },
                new object[] { ReputationEnum.Neutral, 1500, 3000, 1500 },
                new object[] { ReputationEnum.Unfriendly, 500, 3000, 2500 },
                new object[] { ReputationEnum.Hostile, 1500, 3000, 1500 },
                new object[] { ReputationEnum.Hated, 32000, 36000, 4000 },
            }, tiers);
        }

        [Fact]
        public void TalentsHoldBothGroupsAndTheirGlyphs()
        {
            // Reading Talents triggers the fetch of character-talents.xml through PageOfItsOwn.
            var talents = ArmoryParser.GetCharacter(RegionEnum.Europe, "Aerie Peak", "Aldric").Talents;

            Assert.Equal("Protection", talents.PrimarySpec.Name);
            Assert.Equal("Retribution", talents.SecondarySpec.Name);
            // The active spec must be the same object as the primary spec, not an equal copy.
            Assert.Same(talents.PrimarySpec, talents.ActiveSpec);
            Assert.Equal(55, talents.SecondarySpec.TreeThree);
            // Glyph types are compared in order, so the two major glyphs must come before the
            // minor one.
            Assert.Equal(new List<GlyphTypeEnum> { GlyphTypeEnum.Major, GlyphTypeEnum.Major, GlyphTypeEnum.Minor }, talents.PrimarySpec.Glyphs.Select(g => g.Type));
        }
    }
}
