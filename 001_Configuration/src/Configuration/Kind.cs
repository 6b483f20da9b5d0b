namespace Configuration
{
    internal enum Kind
    {
        /// <summary>
        /// Starts at 1, so the default value 0 names no kind.
        /// </summary>
        Choice1 = 1,
        Choice2 = 2,
        Choice3 = 3
    }
}
