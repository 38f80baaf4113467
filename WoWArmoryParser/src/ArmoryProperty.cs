/*
 * Groups an entity instance, one of its reflected properties and the armory attribute found on
 * that property, so the three travel together as one record.
 */
using System;
using System.Reflection;

namespace WoWArmoryParser
{
    #region ArmoryProperty

    /// <summary>
    /// Armory Property to fix
    /// </summary>
    internal class ArmoryProperty
    {
        public ArmoryProperty(ArmoryEntity entity, PropertyInfo property, ArmoryPropertyAttribute attribute)
        {
            Entity = entity;
            Property = property;
            Attribute = attribute;
        }

        public ArmoryEntity Entity { get; set; }

        public PropertyInfo Property { get; set; }
        public ArmoryPropertyAttribute Attribute { get; set; }
    }

    #endregion
}
