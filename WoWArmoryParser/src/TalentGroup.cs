/*
 * Parses a character's talent groups and the glyphs within them. TalentGroupsTab holds a
 * dictionary of TalentGroup keyed by group number and exposes fixed keys 1 and 2 plus whichever
 * group is marked active. TalentGroup reads its header from attributes, tree points and the spec
 * string from a talentSpec child, and builds a Glyph from every child of glyphs. TalentSpec reads
 * the same header and tree points but takes the points from its own attributes.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Linq;

namespace WoWArmoryParser
{
    public class TalentGroupsTab : ArmoryEntity
    {
        /// <summary>
        /// Keys come from each talentGroup's group value; the accessors below expect the keys 1 and
        /// 2.
        /// </summary>
        [ArmoryDictionaryProperty("characterInfo/talentGroups/talentGroup", "group")]
        private Dictionary<int, TalentGroup> TalentSpecs
        {
            get;
            set;
        }

        public TalentGroup PrimarySpec
        {
            get
            {
                // Throws KeyNotFoundException when no group 1 was loaded.
                return TalentSpecs[1];
            }
        }

        public TalentGroup SecondarySpec
        {
            get
            {
                // When the XML holds no group 2, this throws KeyNotFoundException.
                return TalentSpecs[2];
            }
        }

        public TalentGroup ActiveSpec
        {
            get
            {
                // Single requires exactly one group with IsActive true; none or several throw
                // InvalidOperationException.
                return TalentSpecs.Values.Where(s => s.IsActive == true).Single();
            }
        }
    }

    public class TalentGroup : CustomProperty
    {
        public bool IsActive
        {
            get;
            protected set;
        }

        public int Group
        {
            get;
            protected set;
        }

        public string Icon
        {
            get;
            protected set;
        }

        public string Name
        {
            get;
            protected set;
        }

        public int TreeOne
        {
            get;
            protected set;
        }

        public int TreeTwo
        {
            get;
            protected set;
        }

        public int TreeThree
        {
            get;
            protected set;
        }

        public string Spec
        {
            get;
            protected set;
        }

        public IEnumerable<Glyph> Glyphs
        {
            get;
            protected set;
        }
        
        internal override void LoadXElement(XElement element)
        {
            // Active only when the attribute is present and exactly 1; a missing attribute gives
            // false rather than an exception.
            IsActive = element.Attribute("active") != null && element.Attribute("active").Value == "1";
            Group = Utils.GetAttributeValueAsInt(element, "@group");
            Icon = element.Attribute("icon").Value;
            Name = element.Attribute("prim").Value;
            // Tree points and the spec string sit on this child, not on the group element; if
            // talentSpec is missing, spec is null and spec.Attribute below throws.
            XElement spec = element.Element("talentSpec");

            TreeOne = Utils.GetAttributeValueAsInt(spec, "@treeOne");
            TreeTwo = Utils.GetAttributeValueAsInt(spec, "@treeTwo");
            TreeThree = Utils.GetAttributeValueAsInt(spec, "@treeThree");
            Spec = spec.Attribute("value").Value;

            // Each child element becomes a Glyph whatever its name; a missing glyphs element
            // throws NullReferenceException at the loop, and an empty one yields an empty
            // sequence.
            XElement glyphsElement = element.Element("glyphs");

            List<Glyph> glyphs = new List<Glyph>();
            Glyph glyph;
            foreach (XElement glyphEl in glyphsElement.Elements())
            {
                glyph = new Glyph();
                glyph.LoadXElement(glyphEl);
                glyphs.Add(glyph);
            }
            Glyphs = glyphs;
        }
    }

    public class Glyph : CustomProperty
    {
        public string Effect
        {
            get;
            protected set;
        }

        public string Icon
        {
            get;
            protected set;
        }

        public string Name
        {
            get;
            protected set;
        }

        public GlyphTypeEnum Type
        {
            get;
            protected set;
        }

        /// <summary>
        /// The effect, icon and name attributes are required; a missing one throws
        /// NullReferenceException.
        /// </summary>
        internal override void LoadXElement(XElement element)
        {
            Effect = element.Attribute("effect").Value;
            Icon = element.Attribute("icon").Value;
            Name = element.Attribute("name").Value;
            // Exact, case-sensitive match: only major gives Major, so any other value, including
            // Major with a capital letter, becomes Minor; a missing type attribute throws.
            if (element.Attribute("type").Value == "major")
            {
                Type = GlyphTypeEnum.Major;
            }
            else
            {
                Type = GlyphTypeEnum.Minor;
            }
        }
    }

    /// <summary>
    /// Same header fields as TalentGroup, but tree points are read from this element's own
    /// attributes, and no spec string or glyphs are loaded.
    /// </summary>
    public class TalentSpec : CustomProperty
    {
        public bool IsActive
        {
            get;
            protected set;
        }

        public int Group
        {
            get;
            protected set;
        }

        public string Icon
        {
            get;
            protected set;
        }

        public string Name
        {
            get;
            protected set;
        }

        public int TreeOne
        {
            get;
            protected set;
        }

        public int TreeTwo
        {
            get;
            protected set;
        }

        public int TreeThree
        {
            get;
            protected set;
        }

        internal override void LoadXElement(XElement element)
        {
            IsActive = element.Attribute("active") != null && element.Attribute("active").Value == "1";
            Group = Utils.GetAttributeValueAsInt(element, "@group");
            Icon = element.Attribute("icon").Value;
            Name = element.Attribute("prim").Value;
            TreeOne = Utils.GetAttributeValueAsInt(element, "@treeOne");
            TreeTwo = Utils.GetAttributeValueAsInt(element, "@treeTwo");
            TreeThree = Utils.GetAttributeValueAsInt(element, "@treeThree");
        }
    }
}
