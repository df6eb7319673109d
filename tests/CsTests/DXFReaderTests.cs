/*
 * Runs DXFReader on sample files and on small inline DXF texts. The tests check the version,
 * layer, block and entity lists it builds, how LWPOLYLINE closed flags are read, where records
 * end, and what moveTextToMemo does.
 */
using System.IO;
using System.Linq;
using DXFUtility;
using Xunit;

public class DXFReaderTests
{
    static DXFDocument ReadText(string text)
    {
        string path = Path.GetTempFileName();
        // Inline samples use LF, so they are converted to CRLF to match the sample files' line
        // endings; the temp file stays on disk.
        File.WriteAllText(path, text.Replace("\n", "\r\n"));
        return new DXFReader().Read(path);
    }

    [Fact]
    public void ReadsVersionLayersBlocksAndEntitiesOfACrlfFile()
    {
        DXFDocument doc = new DXFReader().Read(Path.Combine("data", "sample.dxf"));
        Assert.Equal("AC1015", doc.version.Trim());
        Assert.Equal(new[] { "WALL", "MEMO" }, doc.Layers.Select(l => l.layer));
        Assert.Equal(new[] { "DOOR", "WINDOW" }, doc.Blocks.Select(b => b.name));
        Assert.Equal(new[] { "LWPOLYLINE", "LINE" }, doc.Entities.Select(e => e.objectType));
        Assert.Equal(new[] { "WALL", "MEMO" }, doc.Entities.Select(e => e.layer));
    }

    [Fact]
    public void ClosedIsTrueOnlyForFlagExactlyOne()
    {
        // Three entities with group 70 values 1, 129 and absent: only the first reads as closed,
        // so bit 1 set inside 129 is not enough.
        DXFDocument doc = ReadText("  0\nSECTION\n  2\nENTITIES\n  0\nLWPOLYLINE\n  8\nA\n 70\n     1\n  0\nLWPOLYLINE\n  8\nA\n 70\n   129\n  0\nLINE\n  8\nA\n  0\nENDSEC\n");
        Assert.Equal(new[] { true, false, false }, doc.Entities.Select(e => e.closed));
    }

    [Fact]
    public void LayerRecordsAreFlushedAtNextLayerAndAtEndtabOnly()
    {
        // Layer C comes after ENDTAB, so it is never flushed, and B's source text must stop before
        // the ENDTAB record.
        DXFDocument doc = ReadText("  0\nTABLE\n  2\nLAYER\n  0\nLAYER\n  2\nA\n  0\nLAYER\n  2\nB\n  0\nENDTAB\n  0\nLAYER\n  2\nC\n");
        Assert.Equal(new[] { "A", "B" }, doc.Layers.Select(l => l.layer));
        Assert.DoesNotContain("ENDTAB", doc.Layers[1].src.ToString());
    }

    [Fact]
    public void BlocksRunToEndsecAndKeepTheirEndblk()
    {
        DXFDocument doc = ReadText("  0\nSECTION\n  2\nBLOCKS\n  0\nBLOCK\n  2\nX\n  0\nENDBLK\n  0\nBLOCK\n  2\nY\n  0\nENDBLK\n  0\nENDSEC\n");
        Assert.Equal(new[] { "X", "Y" }, doc.Blocks.Select(b => b.name));
        Assert.Contains("ENDBLK", doc.Blocks[1].src.ToString());
        Assert.DoesNotContain("ENDSEC", doc.Blocks[1].src.ToString());
    }

    [Fact]
    public void MoveTextToMemoPutsTextsOnTheMemoLayerOnlyWhenOneExists()
    {
        string path = Path.Combine("data", "memo.dxf");
        DXFDocument doc = new DXFReader().moveTextToMemo(new DXFReader().Read(path));
        Assert.Equal(new[] { "MEMO", "MEMO", "0" }, doc.Entities.Select(e => e.layer));
        // Removing the MEMO layer record leaves no memo layer, so the same entities must all stay
        // on layer 0.
        string noMemo = File.ReadAllText(path).Replace("\r\n", "\n").Replace("  0\nLAYER\n  2\nMEMO\n", "");
        doc = new DXFReader().moveTextToMemo(ReadText(noMemo));
        Assert.Equal(new[] { "0", "0", "0" }, doc.Entities.Select(e => e.layer));
    }
}
