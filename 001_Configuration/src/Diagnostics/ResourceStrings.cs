namespace Diagnostics
{
    internal static class ResourceStrings
    {
        /// <summary>
        /// Shared static text; every caller reads and writes the same value.
        /// </summary>
        internal static string Text;

        internal struct NamePair
        {
            public string First;
            public string Second;
        }
    }
}
