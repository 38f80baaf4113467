/*
 * Checks the race and class tables in both directions, including a full cross-check of every race
 * and class pair. It also checks which bar type each class maps to, with a raw 0 cast to ClassEnum
 * falling back to Health.
 */
using System;
using System.Collections.Generic;
using Xunit;

namespace WoWArmoryParser.Tests
{
    public class ExtensionsTests
    {
        [Fact]
        public void RaceAndClassTablesAgree()
        {
            // Lists are compared element by element, so AvailableClasses and AvailableRaces must
            // return these members in this order.
            Assert.Equal(new List<ClassEnum> { ClassEnum.DeathKnight, ClassEnum.Druid, ClassEnum.Hunter, ClassEnum.Shaman, ClassEnum.Warrior }, RaceEnum.Tauren.AvailableClasses());
            Assert.Equal(new List<RaceEnum> { RaceEnum.NightElf, RaceEnum.Tauren }, ClassEnum.Druid.AvailableRaces());
            // Every RaceEnum and ClassEnum pair is checked, and the message names the pair that
            // disagrees.
            foreach (RaceEnum race in Enum.GetValues(typeof(RaceEnum)))
                foreach (ClassEnum cls in Enum.GetValues(typeof(ClassEnum)))
                    Assert.True(race.CanBe(cls) == cls.CanBe(race), race + " " + cls);
            Assert.False(RaceEnum.Gnome.CanBe(ClassEnum.Paladin));
            Assert.True(ClassEnum.DeathKnight.CanBe(RaceEnum.Gnome));
        }

        [Fact]
        public void BarTypeFollowsTheClass()
        {
            Assert.Equal(BarTypeEnum.RunicPower, ClassEnum.DeathKnight.BarType());
            Assert.Equal(BarTypeEnum.Mana, ClassEnum.Paladin.BarType());
            Assert.Equal(BarTypeEnum.Energy, ClassEnum.Rogue.BarType());
            Assert.Equal(BarTypeEnum.Rage, ClassEnum.Warrior.BarType());
            Assert.Equal(BarTypeEnum.Health, ((ClassEnum)0).BarType());
        }
    }
}
