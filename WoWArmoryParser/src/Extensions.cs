/*
 * Encodes which races can take which classes, in two hand-kept tables, one keyed by race and one
 * by class, and which resource bar each class uses. CanBe answers in either direction by
 * rebuilding the matching list and searching it, so the two tables must be edited together to keep
 * both answers in step. The methods hold no state and return a new list on every call.
 */
using System;
namespace WoWArmoryParser
{
    using System.Collections.Generic;
    using System.Linq;

    public static class Extensions
    {
        /// <summary>
        /// Death Knight is added before the switch, so it is open to every race, and a race value
        /// not listed below gets only that class; for example Gnome returns Death Knight, Mage,
        /// Rogue, Warlock and Warrior, five entries.
        /// </summary>
        public static IEnumerable<ClassEnum> AvailableClasses(this RaceEnum race)
        {
            // A fresh list is built per call, so a caller that changes the result through a cast
            // affects only its own copy.
            List<ClassEnum> classes = new List<ClassEnum>();
            classes.Add(ClassEnum.DeathKnight);
            // For the ten races listed, each race here appears in the class table below for
            // exactly the same classes, so both CanBe overloads agree on these pairs.
            switch (race)
            {
                // Blood Elf adds six classes, Hunter through Warlock, giving seven entries with
                // Death Knight.
                case RaceEnum.BloodElf:
                    classes.Add(ClassEnum.Hunter);
                    classes.Add(ClassEnum.Mage);
                    classes.Add(ClassEnum.Paladin);
                    classes.Add(ClassEnum.Priest);
                    classes.Add(ClassEnum.Rogue);
                    classes.Add(ClassEnum.Warlock);
                    break;
                case RaceEnum.Draenei:
                    classes.Add(ClassEnum.Hunter);
                    classes.Add(ClassEnum.Mage);
                    classes.Add(ClassEnum.Paladin);
                    classes.Add(ClassEnum.Priest);
                    classes.Add(ClassEnum.Shaman);
                    classes.Add(ClassEnum.Warrior);
                    break;
                case RaceEnum.Dwarf:
                    classes.Add(ClassEnum.Hunter);
                    classes.Add(ClassEnum.Paladin);
                    classes.Add(ClassEnum.Priest);
                    classes.Add(ClassEnum.Rogue);
                    classes.Add(ClassEnum.Warrior);
                    break;
                case RaceEnum.Gnome:
                    classes.Add(ClassEnum.Mage);
                    classes.Add(ClassEnum.Rogue);
                    classes.Add(ClassEnum.Warlock);
                    classes.Add(ClassEnum.Warrior);
                    break;
                case RaceEnum.Human:
                    classes.Add(ClassEnum.Mage);
                    classes.Add(ClassEnum.Paladin);
                    classes.Add(ClassEnum.Priest);
                    classes.Add(ClassEnum.Rogue);
                    classes.Add(ClassEnum.Warlock);
                    classes.Add(ClassEnum.Warrior);
                    break;
                case RaceEnum.NightElf:
                    classes.Add(ClassEnum.Druid);
                    classes.Add(ClassEnum.Hunter);
                    classes.Add(ClassEnum.Priest);
                    classes.Add(ClassEnum.Rogue);
                    classes.Add(ClassEnum.Warrior);
                    break;
                case RaceEnum.Orc:
                    classes.Add(ClassEnum.Hunter);
                    classes.Add(ClassEnum.Rogue);
                    classes.Add(ClassEnum.Shaman);
                    classes.Add(ClassEnum.Warlock);
                    classes.Add(ClassEnum.Warrior);
                    break;
                case RaceEnum.Tauren:
                    classes.Add(ClassEnum.Druid);
                    classes.Add(ClassEnum.Hunter);
                    classes.Add(ClassEnum.Shaman);
                    classes.Add(ClassEnum.Warrior);
                    break;
                case RaceEnum.Troll:
                    classes.Add(ClassEnum.Hunter);
                    classes.Add(ClassEnum.Mage);
                    classes.Add(ClassEnum.Priest);
                    classes.Add(ClassEnum.Rogue);
                    classes.Add(ClassEnum.Shaman);
                    classes.Add(ClassEnum.Warrior);
                    break;
                // Undead adds five classes, so CanBe(Undead, Hunter) is false.
                case RaceEnum.Undead:
                    classes.Add(ClassEnum.Mage);
                    classes.Add(ClassEnum.Priest);
                    classes.Add(ClassEnum.Rogue);
                    classes.Add(ClassEnum.Warlock);
                    classes.Add(ClassEnum.Warrior);
                    break;
            }

            return classes;
        }

        /// <summary>
        /// Unlike AvailableClasses there is no entry added for every value, so a class missing from
        /// the switch yields an empty list; for example Druid gives only Night Elf and Tauren.
        /// </summary>
        public static IEnumerable<RaceEnum> AvailableRaces(this ClassEnum cls)
        {
            List<RaceEnum> races = new List<RaceEnum>();

            // Races are added in the same alphabetical order as the race cases above, so each
            // returned list follows that order.
            switch (cls)
            {
                // Death Knight lists all ten races, matching the entry that AvailableClasses adds
                // for every race.
                case ClassEnum.DeathKnight:
                    races.Add(RaceEnum.BloodElf);
                    races.Add(RaceEnum.Draenei);
                    races.Add(RaceEnum.Dwarf);
                    races.Add(RaceEnum.Gnome);
                    races.Add(RaceEnum.Human);
                    races.Add(RaceEnum.NightElf);
                    races.Add(RaceEnum.Orc);
                    races.Add(RaceEnum.Tauren);
                    races.Add(RaceEnum.Troll);
                    races.Add(RaceEnum.Undead);
                    break;
                case ClassEnum.Druid:
                    races.Add(RaceEnum.NightElf);
                    races.Add(RaceEnum.Tauren);
                    break;
                case ClassEnum.Hunter:
                    races.Add(RaceEnum.BloodElf);
                    races.Add(RaceEnum.Draenei);
                    races.Add(RaceEnum.Dwarf);
                    races.Add(RaceEnum.NightElf);
                    races.Add(RaceEnum.Orc);
                    races.Add(RaceEnum.Tauren);
                    races.Add(RaceEnum.Troll);
                    break;
                case ClassEnum.Mage:
                    races.Add(RaceEnum.BloodElf);
                    races.Add(RaceEnum.Draenei);
                    races.Add(RaceEnum.Gnome);
                    races.Add(RaceEnum.Human);
                    races.Add(RaceEnum.Troll);
                    races.Add(RaceEnum.Undead);
                    break;
                case ClassEnum.Paladin:
                    races.Add(RaceEnum.BloodElf);
                    races.Add(RaceEnum.Draenei);
                    races.Add(RaceEnum.Dwarf);
                    races.Add(RaceEnum.Human);
                    break;
                case ClassEnum.Priest:
                    races.Add(RaceEnum.BloodElf);
                    races.Add(RaceEnum.Draenei);
                    races.Add(RaceEnum.Dwarf);
                    races.Add(RaceEnum.Human);
                    races.Add(RaceEnum.NightElf);
                    races.Add(RaceEnum.Troll);
                    races.Add(RaceEnum.Undead);
                    break;
                case ClassEnum.Rogue:
                    races.Add(RaceEnum.BloodElf);
                    races.Add(RaceEnum.Dwarf);
                    races.Add(RaceEnum.Gnome);
                    races.Add(RaceEnum.Human);
                    races.Add(RaceEnum.NightElf);
                    races.Add(RaceEnum.Orc);
                    races.Add(RaceEnum.Troll);
                    races.Add(RaceEnum.Undead);
                    break;
                case ClassEnum.Shaman:
                    races.Add(RaceEnum.Draenei);
                    races.Add(RaceEnum.Orc);
                    races.Add(RaceEnum.Tauren);
                    races.Add(RaceEnum.Troll);
                    break;
                case ClassEnum.Warlock:
                    races.Add(RaceEnum.BloodElf);
                    races.Add(RaceEnum.Gnome);
                    races.Add(RaceEnum.Human);
                    races.Add(RaceEnum.Orc);
                    races.Add(RaceEnum.Undead);
                    break;
                case ClassEnum.Warrior:
                    races.Add(RaceEnum.Draenei);
                    races.Add(RaceEnum.Dwarf);
                    races.Add(RaceEnum.Gnome);
                    races.Add(RaceEnum.Human);
                    races.Add(RaceEnum.NightElf);
                    races.Add(RaceEnum.Orc);
                    races.Add(RaceEnum.Tauren);
                    races.Add(RaceEnum.Troll);
                    races.Add(RaceEnum.Undead);
                    break;
            }

            return races;
        }

        /// <summary>
        /// Checks by race: the race's class list is rebuilt and searched, so Gnome with Druid
        /// returns false and any race with Death Knight returns true.
        /// </summary>
        public static bool CanBe(this RaceEnum race, ClassEnum cls)
        {
            return race.AvailableClasses().Contains(cls);
        }

        /// <summary>
        /// Checks by class: for a class not in the AvailableRaces switch, this returns false for
        /// every race.
        /// </summary>
        public static bool CanBe(this ClassEnum cls, RaceEnum race)
        {
            return cls.AvailableRaces().Contains(race);
        }

        /// <summary>
        /// Any class missing from the switch falls back to Health; otherwise Death Knight maps to
        /// RunicPower, Rogue to Energy, Warrior to Rage, and the seven remaining listed classes,
        /// Druid among them, to Mana.
        /// </summary>
        public static BarTypeEnum BarType(this ClassEnum cls)
        {
            BarTypeEnum barType = BarTypeEnum.Health;
            switch (cls)
            {
                case ClassEnum.DeathKnight:
                    barType = BarTypeEnum.RunicPower;
                    break;
                // These cases fall through to one shared assignment, so adding a class to the
                // group needs only another case label.
                case ClassEnum.Paladin:
                case ClassEnum.Hunter:
                case ClassEnum.Priest:
                case ClassEnum.Shaman:
                case ClassEnum.Mage:
                case ClassEnum.Warlock:
                case ClassEnum.Druid:
                    barType = BarTypeEnum.Mana;
                    break;
                case ClassEnum.Rogue:
                    barType = BarTypeEnum.Energy;
                    break;
                case ClassEnum.Warrior:
                    barType = BarTypeEnum.Rage;
                    break;
            }
            return barType;
        }
    }
}
