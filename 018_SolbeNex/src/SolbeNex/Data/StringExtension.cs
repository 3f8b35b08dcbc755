// Stand-in for the SolbeNex.Data library (the maker's own code, not served): only the member
// that ADLayer calls.
namespace SolbeNex.Data
{
    /// <summary>
    /// String helpers.
    /// </summary>
    public static class StringExtension
    {
        /// <summary>
        /// Determines whether the string has at least one character.
        /// </summary>
        /// <param name="value">The string.</param>
        /// <returns><c>true</c> if the string is neither null nor empty.</returns>
        public static bool IsNotNullOrEmpty(string value)
        {
            return !string.IsNullOrEmpty(value);
        }
    }
}
