/*
 * Numbers the selection modes 1 to 5, so the default value 0 matches none of them.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("6ADB108C-140F-4709-80FD-88C87C2E91F7")]
    public enum UsrSelectOperation
    {
        SelectCircle = 5,
        SelectLine = 3,
        SelectNone = 1,
        SelectNormal = 2,
        SelectPolygon = 4
    }
}
