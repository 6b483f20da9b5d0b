namespace Diagnostics
{
    internal enum Origin
    {
        /// <summary>
        /// Numbered from 0, so default(Origin) equals Choice1.
        /// </summary>
        Choice1 = 0,
        Choice2 = 1
    }
}
