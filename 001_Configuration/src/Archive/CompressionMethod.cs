using System;

namespace Archive
{
    internal enum CompressionMethod
    {
        /// <summary>
        /// Legacy members keep their numeric values so stored settings still map to the same
        /// method.
        /// </summary>
        [Obsolete("Use `RawZip`.")]
        LegacyZip = 0,

        RawZip = 1,

        [Obsolete("Use `RawZipAndAes`.")]
        LegacyZipAndAes = 2,

        /// <summary>
        /// Value 3 stands for the combined zip and AES method.
        /// </summary>
        RawZipAndAes = 3
    }
}
