namespace Models
{
    internal enum Stage
    {
        /// <summary>
        /// Starts at 1, so an unset Stage is 0 and names no member.
        /// </summary>
        Choice1 = 1,
        Choice2 = 2
    }
}
