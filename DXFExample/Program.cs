/*
 * Reads the DXF file named by the first argument, then prints its version, each layer name, each
 * block name and each entity's type and layer, in that order.
 */
using System;
using DXFUtility;

// Example: prints what a DXF file holds. Usage: DXFExample.exe file.dxf
class Program
{
    static void Main(string[] args)
    {
        DXFDocument doc = new DXFReader().Read(args[0]);
        Console.WriteLine("version: " + doc.version.Trim());
        foreach (DXFLayer l in doc.Layers) Console.WriteLine("layer: " + l.layer);
        foreach (DXFBlock b in doc.Blocks) Console.WriteLine("block: " + b.name);
        foreach (DXFEntity e in doc.Entities) Console.WriteLine("entity: " + e.objectType + " on " + e.layer);
    }
}
