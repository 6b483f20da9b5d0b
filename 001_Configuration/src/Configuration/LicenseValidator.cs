using Data;

namespace Configuration
{
    internal static class LicenseValidator
    {
        /// <summary>
        /// Hands the bytes to the encoder's input: the window starts at offset and spans length bytes.
        /// </summary>
        internal static void SetInput(int offset, int length, byte[] data, DeflateTables.DeflateInput input)
        {
            input.Data = data;
            input.Offset = offset;
            input.Length = length;
        }

        /// <summary>
        /// Stores the code lengths in the tree, one entry per symbol.
        /// </summary>
        internal static void SetCodeLengths(DeflateTables.HuffmanTree tree, byte[] codeLengths)
        {
            tree.CodeLengths = new short[codeLengths.Length];
            for (int index = 0; index < codeLengths.Length; index++)
            {
                tree.CodeLengths[index] = codeLengths[index];
            }
        }
    }
}
