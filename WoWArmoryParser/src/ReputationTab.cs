/*
 * Models the reputation page. ReputationTab holds faction lists chosen by path, FactionCategory
 * reads one category element with its faction children, and Faction reads a key, a name and the
 * raw reputation number. Status ranks that number against the numeric values of ReputationEnum.
 * RelativeValue, RelativeMax, PercentageToNextLevel and ToNextLevel all build on Status and are
 * recomputed on every read, since nothing is cached. Only Key, Name and Value come from the XML.
 */
using System;
using System.Collections.Generic;
using System.Xml.Linq;

namespace WoWArmoryParser
{
    /// <summary>
    /// AllFactions and Categories cover every category. The other lists filter categories by their
    /// key attribute, so a category whose key none of them names is reachable only through those
    /// two.
    /// </summary>
    public class ReputationTab : ArmoryEntity
    {
        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory/faction")]
        public IEnumerable<Faction> AllFactions
        {
            get;
           internal set;
        }

        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory")]
        public IEnumerable<FactionCategory> Categories
        {
            get;
            internal set;
        }

        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='classic']/faction")]
        public IEnumerable<Faction> Classic
        {
            get;
            internal set;
        }

        /// <summary>
        /// Matches both the alliance and horde keys, so it is filled for a character of either
        /// side; the test page yields three factions here.
        /// </summary>
        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='alliance' or @key='horde']/faction")]
        public IEnumerable<Faction> Faction
        {
            get;
            internal set;
        }

        /// <summary>
        /// Like Faction above, each of these lists pairs the two sides' keys, so one property
        /// serves both factions.
        /// </summary>
        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='allianceforces' or @key='hordeforces']/faction")]
        public IEnumerable<Faction> BattleGrounds
        {
            get;
            internal set;
        }

        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='alliancevanguard' or @key='hordeexpedition']/faction")]
        public IEnumerable<Faction> NorthrendExpedition
        {
            get;
            internal set;
        }

        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='shattrathcity']/faction")]
        public IEnumerable<Faction> ShattrathCity
        {
            get;
            internal set;
        }

        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='sholazarbasin']/faction")]
        public IEnumerable<Faction> SholazarBasin
        {
            get;
            internal set;
        }

        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='steamwheedlecartel']/faction")]
        public IEnumerable<Faction> SteamwheedleCartel
        {
            get;
            internal set;
        }

        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='theburningcrusade']/faction")]
        public IEnumerable<Faction> TheBurningCrusade
        {
            get;
            internal set;
        }

        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='wrathofthelichking']/faction")]
        public IEnumerable<Faction> WrathOfTheLichKing
        {
            get;
            internal set;
        }

        /// <summary>
        /// Picks the category keyed zother, which no other list here selects.
        /// </summary>
        [ArmoryCollectionProperty("characterInfo/reputationTab/factionCategory[@key='zother']/faction")]
        public IEnumerable<Faction> Other
        {
            get;
            internal set;
        }
    }

    /// <summary>
    /// Reads one factionCategory element into Key, Name and the list of factions under it.
    /// </summary>
    public class FactionCategory : CustomProperty
    {
        public string Key
        {
            get;
            internal set;
        }

        public string Name
        {
            get;
            internal set;
        }

        public IEnumerable<Faction> Factions
        {
            get;
            internal set;
        }

        internal override void LoadXElement(XElement element)
        {
            // A missing key or name attribute makes Attribute return null, so .Value throws a
            // NullReferenceException.
            Key = element.Attribute("key").Value;
            Name = element.Attribute("name").Value;

            // A new list on each load replaces any earlier Factions rather than appending to them.
            List<Faction> factions = new List<Faction>();
            Faction faction;
            // Every child element becomes a Faction regardless of its name, kept in document
            // order, so each child needs key, name and reputation attributes or
            // Faction.LoadXElement throws.
            foreach (XElement factionEl in element.Elements())
            {
                faction = new Faction();
                faction.LoadXElement(factionEl);
                factions.Add(faction);
            }

            Factions = factions;
        }
    }

    public class Faction : CustomProperty
    {
        public string Key
        {
            get;
            internal set;
        }

        public string Name
        {
            get;
            internal set;
        }

        public int Value
        {
            get;
            internal set;
        }

        public ReputationEnum Status
        {
            get
            {    
                // Every branch below assigns a tier, and the bounds checks ascend with the enum
                // values, so this initial value is only a fallback.
                ReputationEnum status = ReputationEnum.Neutral;
                // Tier bounds: below -6000 Hated, then Hostile up to -3000, Unfriendly up to 0,
                // Neutral up to 3000, Friendly up to 9000, Honored up to 21000, Revered up to
                // 42000, else Exalted. E.g. 10000 is Honored.
                if (Value < (int)ReputationEnum.Hostile)
                {
                    // This branch compares against Hostile's bound, not Hated's own value. A Value
                    // under Hated's number still lands here, and RelativeValue then goes negative.
                    status = ReputationEnum.Hated;
                }
                else if (Value >= (int)ReputationEnum.Hostile && Value < (int)ReputationEnum.Unfriendly)
                {
                    status = ReputationEnum.Hostile;
                }
                else if (Value >= (int)ReputationEnum.Unfriendly && Value < (int)ReputationEnum.Neutral)
                {
                    status = ReputationEnum.Unfriendly;
                }
                else if (Value >= (int)ReputationEnum.Neutral && Value < (int)ReputationEnum.Friendly)
                {
                    status = ReputationEnum.Neutral;
                }
                else if (Value >= (int)ReputationEnum.Friendly && Value < (int)ReputationEnum.Honored)
                {
                    status = ReputationEnum.Friendly;
                }
                else if (Value >= (int)ReputationEnum.Honored && Value < (int)ReputationEnum.Revered)
                {
                    status = ReputationEnum.Honored;
                }
                else if (Value >= (int)ReputationEnum.Revered && Value < (int)ReputationEnum.Exalted)
                {
                    status = ReputationEnum.Revered;
                }
                else if (Value >= (int)ReputationEnum.Exalted)
                {
                    // Exalted has no upper bound, so a Value far above its base gives a
                    // RelativeValue above RelativeMax, a negative ToNextLevel and a fraction above
                    // 1.
                    status = ReputationEnum.Exalted;
                }
                return status;
            }
        }

        public int RelativeValue
        {
            get
            {
                // Relies on each ReputationEnum member's numeric value being the lower bound of
                // its tier; e.g. 10000 Honored with base 9000 gives 1000.
                return Value - (int)this.Status;
            }
        }

        public int RelativeMax
        {
            get
            {
                // Status only returns one of the eight cases below, so one of them always replaces
                // this 0.
                int max = 0;
                // Tier widths; 3000 to 9000 gives 6000 for Friendly and 9000 to 21000 gives 12000
                // for Honored.
                switch (this.Status)
                {
                    case ReputationEnum.Hated:
                        // Hated is the widest tier; in the test a RelativeValue of 32000 leaves
                        // 36000 - 32000 = 4000 to go.
                        max = 36000;
                        break;
                    case ReputationEnum.Hostile:
                        max = 3000;
                        break;
                    case ReputationEnum.Unfriendly:
                        max = 3000;
                        break;
                    case ReputationEnum.Neutral:
                        max = 3000;
                        break;
                    case ReputationEnum.Friendly:
                        max = 6000;
                        break;
                    case ReputationEnum.Honored:
                        max = 12000;
                        break;
                    case ReputationEnum.Revered:
                        // Revered is 21000 wide. For example, a RelativeValue of 4000 leaves
                        // 17000.
                        max = 21000;
                        break;
                    case ReputationEnum.Exalted:
                        // Exalted has no next tier, so 999 is a fixed cap rather than a width: 500
                        // into Exalted reports 499 still to go.
                        max = 999;
                        break;
                }
                return max;
            }
        }

        /// <summary>
        /// Both operands are cast to double so that the division does not truncate to 0 whenever
        /// RelativeValue is below RelativeMax.
        /// </summary>
        public double PercentageToNextLevel
        {
            get
            {
                // A fraction from 0 to 1, not a percent; e.g. 1000 / 12000 ≈ 0.083 for the Honored
                // example.
                return (double)RelativeValue / (double)RelativeMax;
            }
        }

        public int ToNextLevel
        {
            get
            {
                // E.g. 12000 - 1000 = 11000 still needed in the Honored example.
                return RelativeMax - RelativeValue;
            }
        }

        /// <summary>
        /// Fills only Key, Name and Value from the faction element; everything else on Faction is
        /// derived from Value.
        /// </summary>
        internal override void LoadXElement(XElement element)
        {
            Key = element.Attribute("key").Value;
            Name = element.Attribute("name").Value;
            // Parsed with the current culture; a missing attribute throws.
            Value = int.Parse(element.Attribute("reputation").Value);
        }
    }
}
