// Stand-in for the FME Objects type library, which can't be had here: the types that PrileRel's
// members take.
namespace FMEOBJECTSLib
{
    public interface FMEOFeature { }
    public interface FMEOPipeline { }
}
