/*
 * Declares the map control's outgoing event interface, with one member for each DispId from 1 to
 * 27, plus handler delegate types whose parameter lists match those members. __Map_SinkHelper
 * implements this interface, so the control calls into it through IDispatch, and each of its
 * methods forwards to a delegate field of one of these types. Parameters marked In and Out are ref
 * on both sides: whatever a handler writes into them is marshalled back and read by the control
 * after the event call returns. By-value parameters only carry data to the handler.
 */
using LannezaDrawP;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;

namespace PrileRel {
	/// <summary>
	/// Event source interface for the map control, dispatched through IDispatch. The control raises
	/// each event by its DispId, not by its position here, so a DispId must never be renumbered or
	/// reused.
	/// </summary>
	[Guid("F14C1FB2-D8DE-4B53-A8EA-C1164D91F3D2")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface __Map {
		/// <summary>
		/// PreserveSig keeps the signature exactly as the dispatch interface declares it. The same
		/// pattern is used on every member below.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		void OnMonitoring([In][MarshalAs(UnmanagedType.Interface)] Collection SelectedObjects);

		/// <summary>
		/// Message, FontColor, FontSize and Transparent are in/out, so a handler can rewrite the
		/// message and its font settings before the control reads them back. The sink helper
		/// receives them in this order under the names tipText, x, y and show.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		void OnMoveOverMarkPoint([In][MarshalAs(UnmanagedType.Interface)] Collection SelectedObjects, [In][MarshalAs(UnmanagedType.BStr)][Out] ref string Message, [In][Out] ref int FontColor, [In][Out] ref int FontSize, [In][Out] ref bool Transparent);

		/// <summary>
		/// bShow arrives by value, so this is a one-way notice and nothing is returned to the
		/// control through it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void NotifyTreePanelShowStatus([In] bool bShow);

		/// <summary>
		/// Button and Shift are in/out while X and Y are by value. A handler can therefore change
		/// the button and modifier values the control reads back, but not the position.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		void NotifyMouseMove([In][Out] ref short Button, [In][Out] ref short Shift, [In] double X, [In] double Y);

		/// <summary>
		/// Same shape as NotifyMouseMove, and its delegate and the sink forwarder keep the same ref
		/// pattern on Button and Shift.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(5)]
		void NotifyMouseDown([In][Out] ref short Button, [In][Out] ref short Shift, [In] double X, [In] double Y);

		/// <summary>
		/// Takes no arguments, so a handler learns nothing about the click position from this event
		/// itself.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		void NotifyMouseDblClick();

		/// <summary>
		/// SelectArea is a DoubleRECT passed in/out. The whole structure is marshalled back, so a
		/// handler that edits any field changes the rectangle the control sees.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(7)]
		void NotifySelectArea([In][Out] ref DoubleRECT SelectArea);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(8)]
		void NotifyScaleChanged([In] double ScaleFactor);

		/// <summary>
		/// bCancel is the only parameter and is in/out, which makes it the one channel a handler
		/// has for answering this notice.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifyOnProgress([In][Out] ref bool bCancel);

		/// <summary>
		/// Distance is by value, so the handler only observes the measured result.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(10)]
		void NotifyMeasureDistance([In] double Distance);

		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifyMeasureArea([In] double Area);

		[DispId(12)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifyViewOPChanged([In] UsrOperation NewOp);

		/// <summary>
		/// The five BSTR identifiers are in-only, while ResultObject and bCancel are in/out. A
		/// handler can edit the result structure or set the flag before the control reads them
		/// back.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(13)]
		void NotifyOverlapClippedObject([In][MarshalAs(UnmanagedType.BStr)] string RefLayerName, [In][MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In][MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In][MarshalAs(UnmanagedType.BStr)] string RefObjectId, [In][MarshalAs(UnmanagedType.BStr)] string SourceObjectId, [In][Out] ref OBJ_ENTITY ResultObject, [In][Out] ref bool bCancel);

		/// <summary>
		/// ModifiedObject is an OBJ_ENTITY struct passed in/out, so the full structure is copied
		/// back after the handler returns.
		/// </summary>
		[DispId(14)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifyModifyObject([In] DefEditType ModifyType, [In][Out] ref OBJ_ENTITY ModifiedObject);

		/// <summary>
		/// LayerName is an in/out BSTR, so if the handler assigns a new string, that string is
		/// handed back to the control.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(15)]
		void NotifyModifyLayer([In] DefEditType ModifyType, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string LayerName);

		[DispId(16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnSetTheme([In][MarshalAs(UnmanagedType.BStr)] string ThemeName);

		[DispId(17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifySymbolLibShowStatus([In] bool bShow);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(18)]
		void OnClickShowBmp([In][MarshalAs(UnmanagedType.BStr)] string UniqueKey);

		/// <summary>
		/// Carries the same four in/out arguments as OnMoveOverMarkPoint, but the first argument is
		/// the UniqueKey string instead of a Collection.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(19)]
		void OnMouseMoveShowBmp([In][MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Message, [In][Out] ref int FontColor, [In][Out] ref int FontSize, [In][Out] ref bool Transparent);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		void NotifyDBConnection([In] bool Status);

		/// <summary>
		/// Both flags arrive in one call, so a handler always gets the undo and redo state as a
		/// pair.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		void NotifyUndoRedoStatus([In] bool CanUndo, [In] bool CanRedo);

		[DispId(22)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifySelectObjectStatus([In] bool HaveSelected);

		[DispId(23)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifyPasteObjectStatus([In] bool CanPaste, [In] bool CanPasteSpecial);

		[DispId(24)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifyDBChangeTable([In][MarshalAs(UnmanagedType.BStr)] string TableName);

		/// <summary>
		/// RecordId is a 32-bit int that follows the two strings. The sink helper names the second
		/// string fieldName rather than ObjectId; parameter names do not have to match for a C#
		/// class to implement this member.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(25)]
		void NotifyDBChangeRecord([In][MarshalAs(UnmanagedType.BStr)] string TableName, [In][MarshalAs(UnmanagedType.BStr)] string ObjectId, [In] int RecordId);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(26)]
		void NotifyBeginProgress();

		/// <summary>
		/// Carries no data; the handler is only told that the event occurred.
		/// </summary>
		[DispId(27)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NotifyViewPan();
	}

	/// <summary>
	/// Handler delegates mirror the event signatures one for one and are hidden from COM. A
	/// signature change here must match the interface member, including every ref.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyMouseMoveEventHandler([In][Out] ref short Button, [In][Out] ref short Shift, [In] double X, [In] double Y);

	/// <summary>
	/// The ref on Button and Shift must stay in step with NotifyMouseDown, because the sink
	/// forwarder passes its own ref arguments straight into this delegate.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyMouseDownEventHandler([In][Out] ref short Button, [In][Out] ref short Shift, [In] double X, [In] double Y);

	/// <summary>
	/// Parameterless, matching DispId 6.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyMouseDblClickEventHandler();

	/// <summary>
	/// SelectArea stays ref so that edits made in the handler flow back through the sink to the
	/// control.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifySelectAreaEventHandler([In][Out] ref DoubleRECT SelectArea);

	[ComVisible(false)]
	public delegate void __Map_NotifyScaleChangedEventHandler([In] double ScaleFactor);

	/// <summary>
	/// bCancel stays ref. Without it, the control could not see the value the handler leaves in the
	/// flag.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyOnProgressEventHandler([In][Out] ref bool bCancel);

	[ComVisible(false)]
	public delegate void __Map_NotifyMeasureDistanceEventHandler([In] double Distance);

	[ComVisible(false)]
	public delegate void __Map_NotifyMeasureAreaEventHandler([In] double Area);

	/// <summary>
	/// NewOp is by value, matching DispId 12.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyViewOPChangedEventHandler([In] UsrOperation NewOp);

	/// <summary>
	/// ModifiedObject stays ref, matching DispId 14, so the sink can pass the control's structure
	/// through to the handler.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyModifyObjectEventHandler([In] DefEditType ModifyType, [In][Out] ref OBJ_ENTITY ModifiedObject);

	[ComVisible(false)]
	public delegate void __Map_NotifyTreePanelShowStatusEventHandler([In] bool bShow);

	[ComVisible(false)]
	public delegate void __Map_NotifySymbolLibShowStatusEventHandler([In] bool bShow);

	/// <summary>
	/// Collection is the VBA type brought in by the using directive, and it is marshalled as a COM
	/// interface pointer.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_OnMonitoringEventHandler([In][MarshalAs(UnmanagedType.Interface)] Collection SelectedObjects);

	/// <summary>
	/// Its parameter list must stay identical to OnMoveOverMarkPoint, including the ref on Message.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_OnMoveOverMarkPointEventHandler([In][MarshalAs(UnmanagedType.Interface)] Collection SelectedObjects, [In][MarshalAs(UnmanagedType.BStr)][Out] ref string Message, [In][Out] ref int FontColor, [In][Out] ref int FontSize, [In][Out] ref bool Transparent);

	/// <summary>
	/// CanUndo comes before CanRedo, in the same order as DispId 21.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyUndoRedoStatusEventHandler([In] bool CanUndo, [In] bool CanRedo);

	[ComVisible(false)]
	public delegate void __Map_NotifySelectObjectStatusEventHandler([In] bool HaveSelected);

	/// <summary>
	/// CanPaste comes before CanPasteSpecial. The sink helper calls them firstStatus and
	/// secondStatus but passes them on in the same order.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyPasteObjectStatusEventHandler([In] bool CanPaste, [In] bool CanPasteSpecial);

	/// <summary>
	/// Status arrives by value, matching DispId 20.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyDBConnectionEventHandler([In] bool Status);

	/// <summary>
	/// No parameters, so any parameterless void method can be wrapped in this type.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyBeginProgressEventHandler();

	/// <summary>
	/// Parameterless, matching DispId 27.
	/// </summary>
	[ComVisible(false)]
	public delegate void __Map_NotifyViewPanEventHandler();
}
