namespace Data
{
    internal enum Format
    {
        /// <summary>
        /// Numbered from 0, so default(Format) is Choice1.
        /// </summary>
        Choice1 = 0,
        Choice2 = 1
    }
}
