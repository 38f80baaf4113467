/*
 * Fills the properties of an entity from XML by reflection: each instance property with exactly
 * one ArmoryPropertyAttribute is found, and LoadProperty reads it from one of four sources, chosen
 * by the attribute's subclass and XPath. The four are an XML attribute, a single child element, a
 * list of elements or a keyed set of elements. Nested CustomProperty and ArmoryEntity values are
 * built with their parameterless constructors, loaded from the matched element and given the same
 * _Parser, so one parser reference is shared down the whole tree. Callers start at Load, which
 * runs OnLoading, then every mapped property, then OnLoaded, in that order.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Xml.Linq;
using System.Xml.XPath;
using System.Globalization;

namespace WoWArmoryParser
{
    public abstract class ArmoryEntity
    {
        private delegate void LoadPropertyDelegate(XElement element, ArmoryProperty property);

        #region Custom properties holder

        /// <summary>
        /// Parser shared with every child: LoadProperty copies it into each nested CustomProperty
        /// and ArmoryEntity it creates, so a root that has a parser passes it down the tree.
        /// </summary>
        protected ArmoryParser _Parser;
        private IEnumerable<ArmoryProperty> _Properties;
        /// <summary>
        /// Only the deferred LINQ query is cached in _Properties, not its results, so each
        /// enumeration repeats the reflection and builds new ArmoryProperty wrappers; a property
        /// with no such attribute, or with two or more including inherited ones, is skipped.
        /// </summary>
        private IEnumerable<ArmoryProperty> Properties
        {
            get
            {
                if (this._Properties == null)
                {
                    var properties = GetType().GetProperties(BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance);
                    this._Properties = from property in properties
                                       where property.GetCustomAttributes(typeof(ArmoryPropertyAttribute), true).Length == 1
                                       select new ArmoryProperty(this, property, (ArmoryPropertyAttribute)property.GetCustomAttributes(typeof(ArmoryPropertyAttribute), true)[0]);
                }

                return this._Properties;
            }
        }
        #endregion

        /// <summary>
        /// Sets one mapped property from element, dispatching on the kind of
        /// ArmoryPropertyAttribute; when the XPath matches nothing in the attribute or element
        /// cases, the property keeps the value it already had, so a missing stat stays 0 rather
        /// than failing.
        /// </summary>
        private void LoadProperty(XElement element, ArmoryProperty property)
        {
            if (property.Attribute is ArmoryAttributePropertyAttribute)
            {
                var attributePropertyAttribute = (ArmoryAttributePropertyAttribute)property.Attribute;
                var attribute = Utils.FindAttribute(element, attributePropertyAttribute.XPath);

                if (attribute == null)
                    return;

                var propertyType = property.Property.PropertyType;
                object value = null;
                // The invariant culture makes an attribute such as "12.5" read as 12.5 on every
                // machine; int and enum properties both take integer text, so "12.5" for an int
                // throws FormatException, and any type other than string, int, enum, double or
                // DateTime throws NotSupportedException.
                var supportedCultureInfo = CultureInfo.InvariantCulture;
                var attributeValue = attribute.Value;

                if (propertyType.Equals(typeof(string)))
                    value = attributeValue;
                else if (propertyType.Equals(typeof(int)) || (typeof(Enum).IsAssignableFrom(propertyType)))
                    value = int.Parse(attributeValue, supportedCultureInfo.NumberFormat);
                else if (propertyType.Equals(typeof(double)))
                    value = double.Parse(attributeValue, supportedCultureInfo.NumberFormat);
                else if (propertyType.Equals(typeof(DateTime)))
                    value = DateTime.Parse(attributeValue, supportedCultureInfo.DateTimeFormat);
                else
                    throw new NotSupportedException();

                property.Property.SetValue(this, value, null);
            }
            else if (property.Attribute is ArmoryElementPropertyAttribute)
            {
                var pAttribute = (ArmoryElementPropertyAttribute)property.Attribute;
                // XPathSelectElement returns only the first matching element; later matches are
                // ignored.
                var pElement = element.XPathSelectElement(pAttribute.XPath);

                if (pElement == null)
                    return;

                var supportedCultureInfo = CultureInfo.InvariantCulture;

                // Nested values are built fresh, loaded, then given the parser; because _Parser is
                // set only after Load returns, a nested entity's OnLoading and OnLoaded run before
                // it has a parser.
                if (typeof(CustomProperty).IsAssignableFrom(property.Property.PropertyType))
                {
                    var value = Activator.CreateInstance(property.Property.PropertyType, null);
                    var customProperty = value as CustomProperty;

                    customProperty.LoadXElement(pElement);
                    customProperty.Parser = _Parser;

                    property.Property.SetValue(this, value, null);
                }
                else if (typeof(ArmoryEntity).IsAssignableFrom(property.Property.PropertyType))
                {
                    var value = Activator.CreateInstance(property.Property.PropertyType, null);
                    var entity = value as ArmoryEntity;

                    entity.Load(pElement);
                    entity._Parser = _Parser;

                    property.Property.SetValue(this, value, null);
                }
                else
                {
                    // Simple types follow the same parsing rules as the attribute branch, but an
                    // unsupported type here throws NotImplementedException instead of
                    // NotSupportedException.
                    if (property.Property.PropertyType.Equals(typeof(string)))
                    {
                        property.Property.SetValue(this, pElement.Value, null);
                    }
                    else if (property.Property.PropertyType.Equals(typeof(int)) || (typeof(Enum).IsAssignableFrom(property.Property.PropertyType)))
                    {
                        property.Property.SetValue(this, int.Parse(pElement.Value, supportedCultureInfo.NumberFormat), null);
                    }
                    else if (property.Property.PropertyType.Equals(typeof(double)))
                    {
                        property.Property.SetValue(this, double.Parse(pElement.Value, supportedCultureInfo.NumberFormat), null);
                    }
                    else if (property.Property.PropertyType.Equals(typeof(DateTime)))
                    {
                        property.Property.SetValue(this, DateTime.Parse(pElement.Value, supportedCultureInfo.DateTimeFormat), null);
                    }
                    else
                        throw new NotImplementedException();
                }
            }
            else if (property.Attribute is ArmoryCollectionPropertyAttribute)
            {
                var colPropertyAttribute = property.Attribute as ArmoryCollectionPropertyAttribute;
                var collections = element.XPathSelectElements(property.Attribute.XPath);

                if (collections == null)
                    return;

                // The property must be generic with the item type as its first type argument and
                // must accept a List of that type, for example IEnumerable<string>; the list is
                // always assigned, so zero matches leave an empty list rather than null.
                var elementType = property.Property.PropertyType.GetGenericArguments()[0];
                var colType = typeof(List<>).MakeGenericType(new Type[] { elementType });
                var listObj = Activator.CreateInstance(colType, null);
                var listAddMethod = colType.GetMethod("Add", BindingFlags.Public | BindingFlags.Instance);

                foreach (var cElement in collections)
                {
                    if (elementType.Equals(typeof(string)))
                    {
                        string text = string.Empty;
                        // With no AttributeName the element's text is used; otherwise an element
                        // without the named attribute makes Attribute return null, and reading
                        // .Value then throws NullReferenceException.
                        if (string.IsNullOrEmpty(colPropertyAttribute.AttributeName))
                            text = cElement.Value;
                        else
                            text = cElement.Attribute(colPropertyAttribute.AttributeName).Value;
                        listAddMethod.Invoke(listObj, new object[] { text });
                    }
                    else if (typeof(CustomProperty).IsAssignableFrom(elementType))
                    {
                        var colObj = Activator.CreateInstance(elementType, null);
                        var colProp = colObj as CustomProperty;
                        colProp.LoadXElement(cElement);

                        colProp.Parser = _Parser;
                        listAddMethod.Invoke(listObj, new object[] { colObj });
                    }
                    else if (typeof(ArmoryEntity).IsAssignableFrom(elementType))
                    {
                        var ecObj = Activator.CreateInstance(elementType, null);
                        var ecEntity = ecObj as ArmoryEntity;

                        ecEntity.Load(cElement);
                        ecEntity._Parser = _Parser;

                        listAddMethod.Invoke(listObj, new object[] { ecObj });
                    }
                    else
                        throw new NotImplementedException();
                }

                property.Property.SetValue(this, listObj, null);

            }
            else if (property.Attribute is ArmoryDictionaryPropertyAttribute)
            {
                var dicPropertyAttribute = property.Attribute as ArmoryDictionaryPropertyAttribute;
                var dics = element.XPathSelectElements(property.Attribute.XPath);

                if (dics == null)
                    return;

                // Each matched element supplies both the key, read from its KeyAttribute, and the
                // whole value, so one element becomes one entry; two elements with the same key
                // make Dictionary.Add throw, which Invoke surfaces as a TargetInvocationException.
                Type[] keyValueType = property.Property.PropertyType.GetGenericArguments();
                Type keyType = keyValueType[0];
                Type valueType = keyValueType[1];
                Type dicType = typeof(Dictionary<,>).MakeGenericType(new Type[] { keyType, valueType });
                object dicObj = Activator.CreateInstance(dicType);
                MethodInfo dicAddMethod = dicType.GetMethod("Add", BindingFlags.Public | BindingFlags.Instance);

                foreach (var dElement in dics)
                {
                    var keyStr = dElement.Attribute(dicPropertyAttribute.KeyAttribute).Value;
                    object fKey = null;
                    object fValue = null;

                    // Key decoding has three cases. When TypeToReadKey is int and the key is an
                    // enum, the text is parsed as an integer, so key="7" becomes 7, using the
                    // current culture because no format is given. A key type equal to
                    // TypeToReadKey is handled only for string and int. With no TypeToReadKey,
                    // only int keys are parsed.
                    if (typeof(int).Equals(dicPropertyAttribute.TypeToReadKey) &&
                        typeof(Enum).IsAssignableFrom(keyType))
                    {
                        fKey = int.Parse(keyStr);
                    }
                    else if (keyType.Equals(dicPropertyAttribute.TypeToReadKey))
                    {
                        if (keyType.Equals(typeof(string)))
                            fKey = keyStr;
                        else if (keyType.Equals(typeof(int)))
                            fKey = int.Parse(keyStr, CultureInfo.InvariantCulture.NumberFormat);
                        else
                            throw new NotImplementedException();
                    }
                    else if (dicPropertyAttribute.TypeToReadKey == null)
                    {
                        if (keyType.Equals(typeof(int)))
                            fKey = int.Parse(keyStr, CultureInfo.InvariantCulture.NumberFormat);
                    }
                    else
                        throw new NotImplementedException();

                    // Values must be CustomProperty or ArmoryEntity types; anything else throws
                    // NotImplementedException.
                    if (typeof(CustomProperty).IsAssignableFrom(valueType))
                    {
                        fValue = Activator.CreateInstance(valueType, null);
                        var customProp = fValue as CustomProperty;
                        customProp.LoadXElement(dElement);
                        customProp.Parser = _Parser;
                    }
                    else if (typeof(ArmoryEntity).IsAssignableFrom(valueType))
                    {
                        fValue = Activator.CreateInstance(valueType, null);
                        var armEntity = fValue as ArmoryEntity;
                        // Unlike the single-element and list branches, the parser is assigned
                        // before Load here, so the value's OnLoading and OnLoaded can already use
                        // it.
                        armEntity._Parser = _Parser;
                        armEntity.Load(dElement);
                    }
                    else
                        throw new NotImplementedException();

                    dicAddMethod.Invoke(dicObj, new object[] { fKey, fValue });
                }
                property.Property.SetValue(this, dicObj, null);
            }
            else
                throw new NotImplementedException();
        }

        /// <summary>
        /// OnLoading sees the raw element before any property is set and OnLoaded sees it after all
        /// of them, so an override that fills derived state belongs in OnLoaded.
        /// </summary>
        internal void Load(XElement element)
        {
            OnLoading(element);
            foreach (var property in this.Properties)
            {
                LoadProperty(element, property);
            }
            OnLoaded(element);
        }

        protected virtual void OnLoading(XElement element) { }

        protected virtual void OnLoaded(XElement element) { }
    }
}
