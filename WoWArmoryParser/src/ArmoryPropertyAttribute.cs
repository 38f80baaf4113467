using System;
using System.Xml.Linq;

namespace WoWArmoryParser
{
    #region ArmoryPropertyAttribute

    /// <summary>
    /// Base class for all Armory Parser attribute
    /// </summary>
    public abstract class ArmoryPropertyAttribute : Attribute
    {
        /// <summary>
        /// Default constructor
        /// </summary>
        public ArmoryPropertyAttribute()
        {
            // Threading is off unless a caller sets UseThread explicitly.
            UseThread = false;
        }

        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="path">XPath to property (for example: @level would fetch the attribute 'level'')</param>
        public ArmoryPropertyAttribute(string path)
            : this()
        {
            // The XPath is relative to the element being loaded, e.g. @level reads that element's
            // level attribute.
            XPath = path;
        }

        /// <summary>
        /// XPath to the property
        /// </summary>
        public string XPath { get; set; }

        /// <summary>
        /// Whether or not to use thread
        /// </summary>
        public bool UseThread { get; set; }
    }

    #endregion

    #region Extract an attribute value

    /// <summary>
    /// Extract an attribute value
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class ArmoryAttributePropertyAttribute : ArmoryPropertyAttribute
    {
        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="path">XPath to property (for example: @level would fetch the attribute 'level'')</param>
        public ArmoryAttributePropertyAttribute(string path)
            : base(path) { }
    }

    #endregion

    #region Extract an element value

    /// <summary>
    /// Extract an element value
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class ArmoryElementPropertyAttribute : ArmoryPropertyAttribute
    {
        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="path">XPath to property (for example: @level would fetch the attribute 'level'')</param>
        public ArmoryElementPropertyAttribute(string path)
            : base(path) { }
    }

    #endregion

    #region Extract Collection from XPath

    /// <summary>
    /// Extract collection from an XPath result
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class ArmoryCollectionPropertyAttribute : ArmoryPropertyAttribute
    {

        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="path">XPath to property (for example: @level would fetch the attribute 'level'')</param>
        public ArmoryCollectionPropertyAttribute(string path)
            : base(path) { }

        /// <summary>
        /// XML attribute to fetch. Will work only if Type is IEnumerable&lt;string&gt;
        /// </summary>
        public string AttributeName { get; set; }
    }

    #endregion

    #region Extract Dictionary from XPath

    /// <summary>
    /// Maps each matched element to a key read from KeyAttribute and a value read from
    /// ValueAttribute.
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class ArmoryDictionaryPropertyAttribute : ArmoryPropertyAttribute
    {
        public ArmoryDictionaryPropertyAttribute(string path, string keyAttribute)
            : base(path)
        {
            KeyAttribute = keyAttribute;
            // Keys are read as int and values as whole XElements unless TypeToReadKey or
            // TypeToReadValue is set.
            TypeToReadKey = typeof(int);
            TypeToReadValue = typeof(XElement);
        }

        /// <summary>
        /// Attribute's name to retrieve the key in the XML
        /// </summary>
        public string KeyAttribute { get; set; }

        /// <summary>
        /// Type to use to read the key
        /// </summary>
        public Type TypeToReadKey { get; set; }

        /// <summary>
        /// Attribute's name to retrieve the value in the XML
        /// </summary>
        public string ValueAttribute { get; set; }

        /// <summary>
        /// Type to use to read the value
        /// </summary>
        public Type TypeToReadValue { get; set; }
    }

    #endregion
}
