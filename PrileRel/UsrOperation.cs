/*
 * Codes the user's current tool. View tools use 1 to 5, None is 100, and editing tools fill 101 to
 * 123 with no gaps or repeats; for example AddPoint is 0x65 = 101 and CopySpecial is 0x7b = 123.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// No member is 0, so a default or unset value of this type matches none of the names.
    /// </summary>
    [Guid("469C6969-16F0-4D63-8D2F-E2EF2408F396")]
    public enum UsrOperation
    {
        AddArc = 0x6a,
        AddEllipse = 0x69,
        addLabel = 0x6c,
        AddNode = 0x79,
        AddPoint = 0x65,
        AddPolygon = 0x67,
        AddPolyline = 0x66,
        AddRectangle = 0x68,
        AddSymbol = 0x6b,
        AddVertices = 0x77,
        AngleEntity = 0x72,
        ChamferEntity = 0x73,
        CopySpecial = 0x7b,
        DeleteVertices = 120,
        ExtendEntity = 0x71,
        FilletEntity = 0x74,
        Measure = 4,
        MeasureArea = 5,
        MoveEntity = 0x6d,
        MoveVertices = 0x76,
        None = 100,
        OffsetEntity = 0x75,
        PanArrow = 3,
        Paste = 0x7a,
        RotateEntity = 110,
        ScaleEntity = 0x6f,
        TrimEntity = 0x70,
        ZoomIn = 1,
        ZoomOut = 2
    }
}
