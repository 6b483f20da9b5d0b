namespace Models
{
    internal enum Channel
    {
        /// <summary>
        /// Numbered from 0, so default(Channel) equals Choice1.
        /// </summary>
        Choice1 = 0,
        Choice2 = 1,
        Choice3 = 2
    }
}
