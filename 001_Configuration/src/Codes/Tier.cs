namespace Codes
{
    internal enum Tier
    {
        /// <summary>
        /// Starts at 1, so the default value 0 names no tier.
        /// </summary>
        Choice1 = 1,
        Choice2 = 2
    }
}
