namespace Configuration
{
    internal enum Direction
    {
        /// <summary>
        /// Starts at 1, so the default value 0 names no direction.
        /// </summary>
        Choice1 = 1,
        Choice2 = 2
    }
}
