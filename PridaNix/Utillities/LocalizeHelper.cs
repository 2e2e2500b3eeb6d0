/*
 * Loads localized strings from LocalizedString.xml, which sits beside the executing assembly,
 * keeping one table of key-to-text pairs for each language. A current language chooses which table
 * lookups read. The file is parsed once, the first time the tables are needed.
 */
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Xml.Linq;

namespace PridaNix.Utillities
{
    public static class LocalizeHelper
    {
        #region CurrentLanguage
        /// <summary>
        /// This static initializer reads LocalizedString, so the XML is parsed as soon as the class
        /// is first used, and the first key enumerated becomes the default; an empty language list
        /// makes First throw and the class fail to initialize.
        /// </summary>
        private static Language _currentLanguage = LocalizedString.Keys.First();

        public static Language CurrentLanguage
        {
            get { return _currentLanguage; }
            set { _currentLanguage = value; }
        }
        #endregion
        #region LocalizedString

        /// <summary>
        /// Null means not yet parsed; the LocalizedString getter fills it on first access.
        /// </summary>
        public static Dictionary<Language, Dictionary<string, string>> _localizedString;

        public static Dictionary<Language, Dictionary<string, string>> LocalizedString
        {
            get
            {
                if (_localizedString == null)
                {
                    _localizedString = ParseXML();
                }
                return _localizedString;
            }
        }

        /// <summary>
        /// Language does not override equality, so CurrentLanguage must be one of the Language
        /// instances used as keys here; a new Language with the same culture name throws
        /// KeyNotFoundException.
        /// </summary>
        public static Dictionary<string, string> CurrentCulturLocalizedString
        {
            get { return LocalizedString[CurrentLanguage]; }
        }
        #endregion

        #region Private Methods
        private static Dictionary<Language, Dictionary<string, string>> ParseXML()
        {
            // Expects a strings root whose children are one element per language, each with
            // culture, displayname and isrighttoleft attributes.
            var xml = XDocument.Load(Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location),"LocalizedString.xml")).Elements("strings");
            Dictionary<Language, Dictionary<string, string>>myDictionary = 
                new Dictionary<Language, Dictionary<string, string>>();

            foreach( var myElement in xml.Elements())
            {
                var cultureName = myElement.Attribute("culture").Value;
                var displayName = myElement.Attribute("displayname").Value;
                // A missing attribute throws on Value, and bool.Parse accepts only true or false,
                // in any letter case.
                var isRightToLeft = myElement.Attribute("isrighttoleft").Value;

                var language = new Language
                    {
                        CultureName = cultureName,
                        DisplayName = displayName,
                        IsRightToLeft = bool.Parse(isRightToLeft)
                    };
                myDictionary.Add(language,new Dictionary<string, string>());

                foreach (var xElement in myElement.Elements())
                {
                    // Each child element maps its local name to its text, for example an element
                    // named CantEmpty gives key CantEmpty; a repeated name within one language
                    // throws ArgumentException.
                    myDictionary[language].Add(xElement.Name.LocalName, xElement.Value);
                }
            }
            return myDictionary;
        }

        #endregion

    }
}
