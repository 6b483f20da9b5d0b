namespace Codes
{
    internal enum Level
    {
        /// <summary>
        /// Starts at 1, so an uninitialized Level is 0 and names no member.
        /// </summary>
        Choice1 = 1,
        Choice2 = 2,
        Choice3 = 3
    }
}
