namespace Preferences
{
    internal enum Priority
    {
        /// <summary>
        /// Five levels numbered 0 to 4; the default value is Choice1.
        /// </summary>
        Choice1 = 0,
        Choice2 = 1,
        Choice3 = 2,
        Choice4 = 3,
        Choice5 = 4
    }
}
