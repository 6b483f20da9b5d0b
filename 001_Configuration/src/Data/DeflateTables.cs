using System;
using System.IO;
using Configuration;

namespace Data
{
    internal static class DeflateTables
    {
        public static string CachedText;

        internal sealed class DeflateEncoder
        {
            internal static readonly int[] LengthBase;

            internal static readonly int[] DistanceBase;

            internal static readonly int[] LengthExtra;

            internal static readonly int[] DistanceExtra;

            private const int State0 = 0;

            private const int State1 = 1;

            private const int State2 = 2;

            private const int State3 = 3;

            private const int State4 = 4;

            private const int State5 = 5;

            private const int State6 = 6;

            private const int State7 = 7;

            private const int State8 = 8;

            private const int State9 = 9;

            private const int State10 = 10;

            private const int State11 = 11;

            private const int State12 = 12;

            internal int State;

            internal int BitBuffer;

            internal int BitCount;

            internal int OutputPosition;

            internal int Remaining;

            internal bool IsFinal;

            internal DeflateInput Input;

            internal DeflateWindow Window;

            internal BlockBuffers Blocks;

            internal HuffmanTree LiteralTree;

            internal HuffmanTree DistanceTree;

            /// <summary>
            /// The encoder starts in State 2 with an empty window; data must not be null because
            /// its Length is read before the call.
            /// </summary>
            public DeflateEncoder(byte[] data)
            {
                Input = new DeflateInput();
                Window = new DeflateWindow();
                State = State2;
                LicenseValidator.SetInput(0, data.Length, data, Input);
            }
        }

        internal sealed class DeflateInput
        {
            internal byte[] Data;

            internal int Offset;

            internal int Length;

            internal uint Checksum;

            internal int ReadPosition;
        }

        internal sealed class DeflateWindow
        {
            /// <summary>
            /// The window holds 32768 bytes, the largest back-reference distance deflate allows;
            /// WindowMask wraps a position with a bitwise AND, e.g. 32770 &amp; 32767 = 2.
            /// </summary>
            private const int WindowSize = 32768;

            private const int WindowMask = 32767;

            internal byte[] WindowBuffer = new byte[WindowSize];

            internal int WindowPosition;

            internal int WindowFill;
        }

        internal sealed class HuffmanTree
        {
            private const int MaxBitLength = 15;

            public static readonly HuffmanTree FixedLiteral;

            public static readonly HuffmanTree FixedDistance;

            internal short[] CodeLengths;

            /// <summary>
            /// Builds the fixed literal/length and distance code-length tables of RFC 1951 once per
            /// process; every fixed-code block reuses these two shared instances.
            /// </summary>
            static HuffmanTree()
            {
                byte[] codeLengths = new byte[288];
                int index = 0;
                // Symbols 0-143 take 8 bits, 144-255 take 9, 256-279 take 7 and 280-287 take 8, so
                // the four loops must keep this order and end exactly at 288.
                while (index < 144)
                {
                    codeLengths[index++] = 8;
                }
                while (index < 256)
                {
                    codeLengths[index++] = 9;
                }
                while (index < 280)
                {
                    codeLengths[index++] = 7;
                }
                while (index < 288)
                {
                    codeLengths[index++] = 8;
                }
                FixedLiteral = new HuffmanTree(codeLengths);
                // A fresh array is needed because FixedLiteral was handed the previous one;
                // overwriting it would change the literal tree's lengths.
                codeLengths = new byte[32];
                index = 0;
                // All 32 distance symbols share a 5-bit code, although only 30 of them appear in
                // valid streams.
                while (index < 32)
                {
                    codeLengths[index++] = 5;
                }
                FixedDistance = new HuffmanTree(codeLengths);
            }

            public HuffmanTree(byte[] codeLengths)
            {
                LicenseValidator.SetCodeLengths(this, codeLengths);
            }
        }

        internal sealed class BlockBuffers
        {
            private const int Mode0 = 0;

            private const int Mode1 = 1;

            private const int Mode2 = 2;

            private const int Mode3 = 3;

            private const int Mode4 = 4;

            private const int Mode5 = 5;

            internal static readonly int[] BaseTable;

            internal static readonly int[] ExtraBitsTable;

            internal byte[] InputBuffer;

            internal byte[] OutputBuffer;

            internal HuffmanTree CodeTree;

            internal int BlockLength;

            internal int Index;

            internal int BitIndex;

            internal int Count;

            internal int Depth;

            internal int Flags;

            internal byte Mode;

            internal int Pending;

            internal static readonly int[] SymbolCounts;
        }

        internal sealed class DeflateSession
        {
            private const int SessionState1 = 4;

            private const int SessionState2 = 8;

            private const int SessionState3 = 16;

            private const int SessionState4 = 20;

            private const int SessionState5 = 28;

            private const int SessionState6 = 30;

            /// <summary>
            /// BitWidth defaults to 16.
            /// </summary>
            internal int BitWidth = 16;

            internal long TotalBytes;

            internal OutputBuffer Output;

            internal LzMatcher Matcher;

            public DeflateSession()
            {
                Output = new OutputBuffer();
                Matcher = new LzMatcher(Output);
            }
        }

        internal sealed class HuffmanEncoder
        {
            private const int BufferSize = 16384;

            private const int LiteralCount = 286;

            private const int DistanceCount = 30;

            private const int CodeLengthCount = 19;

            private const int RepeatPrevious = 16;

            private const int RepeatZerosShort = 17;

            private const int RepeatZerosLong = 18;

            private const int EndOfBlock = 256;

            internal static readonly int[] ExtraLengthBits;

            internal static readonly byte[] ExtraDistanceBits;

            internal OutputBuffer Output;

            internal CodeTree LiteralTree;

            internal CodeTree DistanceTree;

            internal CodeTree CodeLengthTree;

            internal short[] Tokens;

            internal byte[] TokenFlags;

            internal int TokenCount;

            internal int Position;

            internal static readonly short[] LengthBaseCodes;

            internal static readonly byte[] LengthExtraBits;

            internal static readonly short[] DistanceBaseCodes;

            internal static readonly byte[] DistanceExtraBits;

            public HuffmanEncoder(OutputBuffer output)
            {
                Output = output;
                // Literal tree covers 286 codes with at least 257 elements (256 literals plus
                // end-of-block), distance tree 30 codes, code-length tree 19 codes limited to
                // 7-bit lengths while the other two allow 15.
                LiteralTree = new CodeTree(this, LiteralCount, 257, 15);
                DistanceTree = new CodeTree(this, DistanceCount, 1, 15);
                CodeLengthTree = new CodeTree(this, CodeLengthCount, 4, 7);
                // Tokens and TokenFlags are sized alike at 16384 entries and indexed together, so
                // resizing one requires resizing the other.
                Tokens = new short[BufferSize];
                TokenFlags = new byte[BufferSize];
            }

            public sealed class CodeTree
            {
                public short[] Codes;

                public byte[] CodeLengths;

                public int ElementCount;

                public int MaxCode;

                internal short[] Heap;

                internal int[] Frequencies;

                internal int MaxLength;

                internal HuffmanEncoder Owner;

                public CodeTree(HuffmanEncoder owner, int codeCount, int elementCount, int maxLength)
                {
                    Owner = owner;
                    ElementCount = elementCount;
                    MaxLength = maxLength;
                    Codes = new short[codeCount];
                    // Frequencies is sized by maxLength, not by codeCount, so it holds one entry
                    // per code length (15 or 7).
                    Frequencies = new int[maxLength];
                }
            }
        }

        internal sealed class LzMatcher
        {
            /// <summary>
            /// Matches run from 3 to 258 bytes, the length range deflate can encode.
            /// </summary>
            private const int MaxMatch = 258;

            private const int MinMatch = 3;

            private const int WindowSize = 32768;

            private const int WindowMask = 32767;

            private const int HashSize = 32768;

            private const int HashMask = 32767;

            private const int HashShift = 5;

            /// <summary>
            /// MinLookahead is MaxMatch + MinMatch + 1 = 262, enough input to test a full-length
            /// match at any position.
            /// </summary>
            private const int MinLookahead = 262;

            /// <summary>
            /// MaxDistance is 32768 - 262 = 32506, keeping a match source inside the window while
            /// lookahead bytes are still pending.
            /// </summary>
            private const int MaxDistance = 32506;

            /// <summary>
            /// TooFar marks 4096 as the distance at which a 3-byte match is considered too costly.
            /// </summary>
            private const int TooFar = 4096;

            internal int HashValue;

            internal short[] HashHead;

            internal short[] HashPrev;

            internal int BlockStart;

            internal int Lookahead;

            internal bool Flushing;

            internal int CurrentMatch;

            internal int PreviousMatch;

            internal int MatchAvailable;

            internal byte[] WindowBuffer;

            internal byte[] PendingBuffer;

            internal int PendingCount;

            internal int BlockStartIndex;

            internal int Strategy;

            internal OutputBuffer Output;

            internal HuffmanEncoder Encoder;

            public LzMatcher(OutputBuffer output)
            {
                Output = output;
                Encoder = new HuffmanEncoder(output);
                // The window buffer is twice WindowSize (65536) so data can slide down by 32768
                // without losing the current window.
                WindowBuffer = new byte[65536];
                // HashHead and HashPrev each have 32768 entries, matching HashSize and WindowSize
                // so positions masked by 32767 index them directly.
                HashHead = new short[HashSize];
                HashPrev = new short[WindowSize];
                // CurrentMatch and PreviousMatch start at 1, below MinMatch, so no match is
                // treated as pending before any input arrives.
                CurrentMatch = PreviousMatch = 1;
            }
        }

        internal sealed class OutputBuffer
        {
            /// <summary>
            /// Compressed output is staged in a 64 KB buffer; BitBits and BitCount hold bits not
            /// yet written out as a full byte.
            /// </summary>
            internal byte[] Buffer = new byte[65536];

            internal int BitPosition;

            internal int BitCount;

            internal uint BitBits;

            internal int OutputCount;
        }

        internal sealed class BufferStream : MemoryStream
        {
            public BufferStream()
            {
            }

            /// <summary>
            /// Wraps the given array without copying; passing false makes the stream read-only.
            /// </summary>
            public BufferStream(byte[] data) : base(data, false)
            {
            }
        }
    }
}
