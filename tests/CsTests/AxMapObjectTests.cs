/*
 * Checks that calling CreateMap on a freshly constructed map control, never sited on a form,
 * throws InvalidActiveXStateException.
 */
using System.Windows.Forms;
using Xunit;

public class AxMapObjectTests
{
    [Fact]
    public void CreateMapBeforeTheControlIsAttachedRaisesInvalidActiveXState()
    {
        using (AxPrileRel.AxMapObject control = new AxPrileRel.AxMapObject())
        {
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => control.CreateMap());
        }
    }
}
