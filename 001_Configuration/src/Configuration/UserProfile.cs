namespace Configuration
{
    internal enum UserProfile
    {
        /// <summary>
        /// Members start at 1, so default(UserProfile) is 0 and names no choice.
        /// </summary>
        Choice1 = 1,
        Choice2 = 2,
        Choice3 = 3
    }
}
