namespace Connect_Task
{
    public enum GeneralSetting
    {
        /// <summary>
        /// Values start at 5, so a cast from 0 gives no named member.
        /// </summary>
        UpdateStatus = 5,
        Settings = 6
    }
}
