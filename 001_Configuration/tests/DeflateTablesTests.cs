using System.Linq;
using Data;
using Xunit;

public class DeflateTablesTests
{
    [Fact]
    public void FixedTreesHoldRfc1951LengthsAndEncoderHoldsItsInput()
    {
        short[] literal = DeflateTables.HuffmanTree.FixedLiteral.CodeLengths;
        Assert.Equal(288, literal.Length);
        Assert.All(literal.Take(144), length => Assert.Equal(8, length));
        Assert.All(literal.Skip(144).Take(112), length => Assert.Equal(9, length));
        Assert.All(literal.Skip(256).Take(24), length => Assert.Equal(7, length));
        Assert.All(literal.Skip(280), length => Assert.Equal(8, length));
        Assert.Equal(Enumerable.Repeat((short)5, 32), DeflateTables.HuffmanTree.FixedDistance.CodeLengths);

        byte[] data = { 1, 2, 3, 4, 5 };
        DeflateTables.DeflateInput input = new DeflateTables.DeflateEncoder(data).Input;
        Assert.Same(data, input.Data);
        Assert.Equal(0, input.Offset);
        Assert.Equal(5, input.Length);
    }
}
