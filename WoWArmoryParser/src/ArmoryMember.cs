/*
 * Base for guild roster members whose name, gender, class and race come from XML attributes. A
 * member can load its full character record on demand: it is fetched through the parser once,
 * using a value taken from the member's link, and then cached.
 */
using System;
using System.Web;
using System.Xml.XPath;
namespace WoWArmoryParser
{
    public abstract class ArmoryMember : ArmoryEntity
    {
        [ArmoryAttributeProperty("@name")]
        public string Name { get; protected set; }

        [ArmoryAttributeProperty("@genderId")]
        public GenderEnum Gender { get; protected set; }

        [ArmoryAttributeProperty("@classId")]
        public ClassEnum Class { get; protected set; }

        [ArmoryAttributeProperty("@raceId")]
        public RaceEnum Race { get; protected set; }

        private CharacterInfo _Character;
        public CharacterInfo Character {
            get 
            {
                if (_Character == null)
                {
                    // Takes the first query pair of the decoded link, then its value after the
                    // equals sign: a=X&amp;b=Y decodes to a=X&b=Y, keeps a=X and passes X with
                    // Name to GetCharacter; a pair without an equals sign throws
                    // IndexOutOfRangeException.
                    string url = HttpUtility.HtmlDecode(CharUrl).Split(new char[] { '&' })[0];
                    string id = url.Split(new char[] { '=' })[1];
                    _Character = _Parser.GetCharacter(id, Name);
                }
                return _Character;
            }
        }

        protected abstract string CharUrl { get; set; }
    }

    public class GuildMemberInfo : ArmoryMember
    {
        [ArmoryAttributeProperty("@url")]
        protected override string CharUrl { get; set; }

        [ArmoryAttributeProperty("@rank")]
        public int Rank { get; internal set; }
    }
}
