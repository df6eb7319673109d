/*
 * Declares the library's coclass interfaces, each pairing a default interface with the class that
 * new creates. It also declares the _ExtDB dispatch interface, the map and map-control event
 * interfaces, and delegate types for map events. Map and MapObject also inherit their event
 * interfaces, so one reference carries both method calls and events. The delegates fix only the
 * shape of handler methods.
 */
namespace PrileRel
{
    using System.Runtime.InteropServices;
    using LannezaDrawP;

    // Coclass interfaces: each carries its default interface's Guid, and CoClass routes "new" to
    // the registered class, as the type library importer writes them.
    [ComImport, Guid("42E42E68-D41A-477D-A908-0871C5C182BA"), CoClass(typeof(MapClass))]
    public interface Map : _Map, __Map_Event
    {
    }

    [ComImport, Guid("7EFBC3C9-A367-4364-81CE-B81B2BB5D935"), CoClass(typeof(ViewClass))]
    public interface View : _View
    {
    }

    [ComImport, Guid("73C051F6-52FF-4BB6-B061-6FD11E8824B1"), CoClass(typeof(LayerClass))]
    public interface Layer : _Layer
    {
    }

    [ComImport, Guid("9758CDFE-5ED8-4041-ACA3-5EA7711AEA21"), CoClass(typeof(LayersClass))]
    public interface Layers : _Layers
    {
    }

    [ComImport, Guid("FE01723A-D266-4CBC-B088-F625B7AFED4A"), CoClass(typeof(PolygonClass))]
    public interface Polygon : _Polygon
    {
    }

    [ComImport, Guid("CDFC0B1F-ECC0-480C-BBC8-36BC8617423B"), CoClass(typeof(PolygonsClass))]
    public interface Polygons : _Polygons
    {
    }

    [ComImport, Guid("D6E9A3C7-C3C4-4C14-A95E-CB1CEF9088D0"), CoClass(typeof(PolylineClass))]
    public interface Polyline : _Polyline
    {
    }

    [ComImport, Guid("A0D08FAA-D0AF-44CB-95D0-573C6A2117EF"), CoClass(typeof(PolylinesClass))]
    public interface Polylines : _Polylines
    {
    }

    /// <summary>
    /// new Arc() yields an ArcClass, whose members take a device context as a plain int and points
    /// as POINTAPI or DPOINTAPI records.
    /// </summary>
    [ComImport, Guid("62A40835-A92E-409B-8B46-006E9892B46B"), CoClass(typeof(ArcClass))]
    public interface Arc : _Arc
    {
    }

    /// <summary>
    /// new Arcs() yields an ArcsClass: Add takes a feature and an optional key and returns an Arc,
    /// and its enumerator lets foreach run over the items.
    /// </summary>
    [ComImport, Guid("0907C1DB-5F60-41D2-AFDE-9441CAD8DE19"), CoClass(typeof(ArcsClass))]
    public interface Arcs : _Arcs
    {
    }

    [ComImport, Guid("D5C70E35-BB29-4EC5-9701-05C078B30C7D"), CoClass(typeof(EllipseClass))]
    public interface Ellipse : _Ellipse
    {
    }

    [ComImport, Guid("0A7063C2-6D23-47FD-BEDB-F3C9704DBB5D"), CoClass(typeof(EllipsesClass))]
    public interface Ellipses : _Ellipses
    {
    }

    /// <summary>
    /// new Donut() yields a DonutClass; its DispIds differ from those of same-named members on
    /// ArcClass and CompoundClass.
    /// </summary>
    [ComImport, Guid("07EAA2D6-587B-4A1A-864E-2BE88889EFA1"), CoClass(typeof(DonutClass))]
    public interface Donut : _Donut
    {
    }

    [ComImport, Guid("B2B90064-C873-451A-8F46-87487CCE5B79"), CoClass(typeof(DonutsClass))]
    public interface Donuts : _Donuts
    {
    }

    [ComImport, Guid("EC4B4652-EF70-49D0-A738-7AA6C6B30F88"), CoClass(typeof(CompositeClass))]
    public interface Composite : _Composite
    {
    }

    [ComImport, Guid("EC3CD3D9-B9F7-434B-AC81-768B5348FD1F"), CoClass(typeof(CompositesClass))]
    public interface Composites : _Composites
    {
    }

    [ComImport, Guid("6E16A51A-962E-4664-847E-727F1E1E0C12"), CoClass(typeof(CompoundClass))]
    public interface Compound : _Compound
    {
    }

    /// <summary>
    /// CompoundsClass behind this interface has Add returning a Compound and Remove taking an index
    /// or key as a VARIANT.
    /// </summary>
    [ComImport, Guid("82732703-106E-46A9-82AB-BAE11EDE2AAE"), CoClass(typeof(CompoundsClass))]
    public interface Compounds : _Compounds
    {
    }

    [ComImport, Guid("D6FC3F09-2748-404A-A5E7-3A84EA015D99"), CoClass(typeof(LabelClass))]
    public interface Label : _Label
    {
    }

    [ComImport, Guid("984EC489-AA2F-4914-9ECD-3D2CE9FF7187"), CoClass(typeof(LabelsClass))]
    public interface Labels : _Labels
    {
    }

    [ComImport, Guid("74010DBD-7955-49E3-A526-C4C8DB18DB19"), CoClass(typeof(PointClass))]
    public interface Point : _Point
    {
    }

    [ComImport, Guid("6D8AEB41-3037-4128-A292-F21C50371E56"), CoClass(typeof(PointsClass))]
    public interface Points : _Points
    {
    }

    /// <summary>
    /// new Bitmap() yields a BitmapClass, whose only declared method is CreateBitmapObject.
    /// </summary>
    [ComImport, Guid("AC357E60-ABE0-4B44-90C4-2AD806CFB596"), CoClass(typeof(BitmapClass))]
    public interface Bitmap : _Bitmap
    {
    }

    [ComImport, Guid("40208950-3CC5-44D6-9E31-79484D00DB63"), CoClass(typeof(EntityClass))]
    public interface Entity : _Entity
    {
    }

    [ComImport, Guid("CC57DF15-0834-40C6-B7CC-66E119F6D453"), CoClass(typeof(IOGatewayClass))]
    public interface IOGateway : _IOGateway
    {
    }

    /// <summary>
    /// AxMapObject holds the control as _MapObject, got from GetOcx, and not through this
    /// interface's new.
    /// </summary>
    [ComImport, Guid("A49D560F-3301-414A-BBDA-452A016E006B"), CoClass(typeof(MapObjectClass))]
    public interface MapObject : _MapObject, __MapObject_Event
    {
    }

    /// <summary>
    /// ExtDB's default interface: the members ExtDBClass implements. The type library's Guid is
    /// not known here, so neither interface is bound to COM.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _ExtDB
    {
        /// <summary>
        /// SelectedSrc has a C# default of false, so early-bound calls may omit it; strings travel
        /// as BSTRs and the field-name lists as VBA Collections.
        /// </summary>
        [DispId(1610809350)]
        void ReBuildObjectAttribute2([In, MarshalAs(UnmanagedType.BStr)] string SrcLayerName, [In, MarshalAs(UnmanagedType.Interface)] VBA.Collection SrcRemoveFieldNames, [In, MarshalAs(UnmanagedType.BStr)] string ExtTableName, [In, MarshalAs(UnmanagedType.Interface)] VBA.Collection ExtFieldNames, [In, MarshalAs(UnmanagedType.BStr)] string RefSrcFieldName, [In, MarshalAs(UnmanagedType.BStr)] string RefExtFieldName, [In] bool SelectedSrc = false);
        /// <summary>
        /// Takes no arguments; its DispId sits one above ReBuildObjectAttribute2, and each number
        /// must stay paired with its method.
        /// </summary>
        [DispId(1610809351)]
        void ReBuildObjectAttribute();
        /// <summary>
        /// Both flags default to false in C#, so a call may pass only the layer-name collection.
        /// </summary>
        [DispId(1610809352)]
        void RebuildGeomTable2([In, MarshalAs(UnmanagedType.Interface)] VBA.Collection LayerNames, [In] bool KeepAttachment = false, [In] bool SelectedObject = false);
        /// <summary>
        /// LayerNames is optional, and IDispatchConstant makes an omitted argument go across as a
        /// null IDispatch reference.
        /// </summary>
        [DispId(1610809353)]
        void RebuildGeomTable([In, MarshalAs(UnmanagedType.Interface), Optional, System.Runtime.CompilerServices.IDispatchConstant] VBA.Collection LayerNames);
    }

    /// <summary>
    /// ExtDB adds nothing to _ExtDB and has no CoClass, so new cannot be used on it.
    /// </summary>
    public interface ExtDB : _ExtDB
    {
    }

    /// <summary>
    /// Event interfaces of the map and of the map control. Their handlers are attached through
    /// __Map_EventProvider's add_ and remove_ methods and the sink helpers, so the interfaces
    /// themselves declare nothing.
    /// </summary>
    [ComVisible(false)]
    public interface __Map_Event
    {
    }

    /// <summary>
    /// Dispatch-only and empty here. AxMapObjectEventMulticaster implements it, and
    /// AxMapObject.CreateSink passes its type to ConnectionPointCookie to attach that sink.
    /// </summary>
    [ComImport, Guid("76BEDFF8-B8CB-42D7-A19D-18CF43CACBAB"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface __MapObject
    {
    }

    /// <summary>
    /// Hidden from COM and empty; MapObject inherits it beside _MapObject.
    /// </summary>
    [ComVisible(false)]
    public interface __MapObject_Event
    {
    }

    // Handlers of the __Map events that PrileRel.5.cs does not declare, with __Map's signatures.
    public delegate void __Map_NotifyOverlapClippedObjectEventHandler([In, MarshalAs(UnmanagedType.BStr)] string RefLayerName, [In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In, MarshalAs(UnmanagedType.BStr)] string RefObjectId, [In, MarshalAs(UnmanagedType.BStr)] string SourceObjectId, [In, Out] ref OBJ_ENTITY ResultObject, [In, Out] ref bool bCancel);
    /// <summary>
    /// LayerName is by ref, so a handler's change is written back to the event source.
    /// </summary>
    public delegate void __Map_NotifyModifyLayerEventHandler([In] DefEditType ModifyType, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string LayerName);
    public delegate void __Map_OnSetThemeEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ThemeName);
    public delegate void __Map_OnClickShowBmpEventHandler([In, MarshalAs(UnmanagedType.BStr)] string UniqueKey);
    /// <summary>
    /// Only UniqueKey is input alone; Message, FontColor, FontSize and Transparent are by ref, so a
    /// handler's values for them go back to the source.
    /// </summary>
    public delegate void __Map_OnMouseMoveShowBmpEventHandler([In, MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Message, [In, Out] ref int FontColor, [In, Out] ref int FontSize, [In, Out] ref bool Transparent);
    public delegate void __Map_NotifyDBChangeTableEventHandler([In, MarshalAs(UnmanagedType.BStr)] string TableName);
    /// <summary>
    /// RecordId arrives as a 32-bit int beside the table name and object id strings.
    /// </summary>
    public delegate void __Map_NotifyDBChangeRecordEventHandler([In, MarshalAs(UnmanagedType.BStr)] string TableName, [In, MarshalAs(UnmanagedType.BStr)] string ObjectId, [In] int RecordId);
}
