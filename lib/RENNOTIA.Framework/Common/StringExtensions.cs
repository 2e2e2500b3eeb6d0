namespace RENNOTIA.Framework.Common
{
    /// <summary>Reads stored configuration text as typed values; null where the text is empty or not of the type.</summary>
    public static class StringExtensions
    {
        public static bool? AsBool(this string value)
        {
            bool result;
            return bool.TryParse(value, out result) ? result : (bool?)null;
        }

        public static int? AsInt(this string value)
        {
            int result;
            return int.TryParse(value, out result) ? result : (int?)null;
        }
    }
}
