/*
 * Rejects an empty string with a localized message: the CantEmpty template filled with the text
 * stored under LocalizedKey.
 */
using System.Globalization;
using System.Windows.Controls;

namespace PridaNix.Utillities
{
    public class EmptyStringValidationRule : ValidationRule
    {
        public string LocalizedKey { get; set; }

        public override ValidationResult Validate(object value, CultureInfo cultureInfo)
        {
            // The value is cast to string, so a non-string value throws, and so does null on
            // Length.
            if (((string) value).Length == 0)
                return new ValidationResult(false,
                                            string.Format(LocalizeHelper.CurrentCulturLocalizedString["CantEmpty"],
                                                          LocalizeHelper.CurrentCulturLocalizedString[LocalizedKey]));
            return new ValidationResult(true, null);
        }
    }
}
