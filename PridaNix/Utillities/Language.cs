/*
 * Describes one UI language: culture name, display name and text direction.
 */
namespace PridaNix.Utillities
{
    public class Language
    { 
        public string CultureName { get; set; }
        public string DisplayName { get; set; }
        public bool IsRightToLeft { get; set; }
    }
}
