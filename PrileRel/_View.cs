/*
 * Declares a dual COM interface that forwards view calls to an external COM object by dispatch ID
 * and keeps no state of its own. Many methods take [In, Out] ref parameters, so the COM object can
 * write new values back into the caller's variables. Several of those parameters are optional with
 * declared defaults. As with any dual interface, the declaration order fixes the vtable layout and
 * must not change.
 */
using LannezaDrawP;
using Scripting;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PrileRel
{
    [ComImport, Guid("7EFBC3C9-A367-4364-81CE-B81B2BB5D935"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _View
    {
        [DispId(1610809374), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetMapToolbarShowOption([In] int ShowOpt);
        /// <summary>
        /// SymbolName is both input and output, so the caller passes a variable whose contents may
        /// be replaced by the call.
        /// </summary>
        [DispId(1610809375), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ShowSymbolSelect([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SymbolName);
        /// <summary>
        /// bEnable is passed by reference even though it is a flag. C# allows ref to be omitted
        /// when calling methods of a ComImport interface, so callers can still pass a literal.
        /// </summary>
        [DispId(1610809377), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnableTimerRefresh([In, Out] ref bool bEnable);
        [DispId(1610809378), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowSelectNext();
        [DispId(1610809379), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double GetZoomFactor([In] double ViewScale);
        [DispId(1610809380), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Fit();
        [DispId(1610809383), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsOptViewVisible();
        [DispId(1610809384), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowOptView([In, Out, Optional, DefaultParameterValue(true)] ref bool bShow);
        [DispId(1610809385), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RefreshMapViewWnd();
        [DispId(1610809386), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RefreshOverviewWnd();
        [DispId(1610809387), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RefreshLayerTreeWnd();
        [DispId(1610809388), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RefreshThemeTreeWnd();
        [DispId(1610809389), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RefreshAll();
        /// <summary>
        /// get_MapExt and set_MapExt share one dispatch ID, which is how COM pairs a property's
        /// accessors. They are declared as methods, so C# code calls them directly rather than
        /// through property syntax. The setter takes the DoubleRECT by reference.
        /// </summary>
        [DispId(1745027075), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_MapExt([In, Out] ref DoubleRECT p0);
        [DispId(1745027075), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        DoubleRECT get_MapExt();
        /// <summary>
        /// Left and top go in by value, while right and bottom are in/out, so the COM object may
        /// write changed values back into the caller's right and bottom variables. ZoomFactor 0.0,
        /// Redraw false and AlignLeftTop are used when those arguments are omitted.
        /// </summary>
        [DispId(1610809390), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetViewMapExt([In] double leftExt, [In] double topExt, [In, Out] ref double rightExt, [In, Out] ref double bottomExt, [In] double ZoomFactor = 0.0, [In] bool Redraw = false, [In] defViewAlign ViewAlign = defViewAlign.AlignLeftTop);
        [DispId(1610809391), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MapMoveTo([In] double srcX, [In] double srcY, [In, Out, Optional, DefaultParameterValue(defViewAlign.AlignLeftTop)] ref defViewAlign ViewAlign);
        /// <summary>
        /// This has the same extent shape as SetViewMapExt but no zoom, redraw or alignment
        /// parameters.
        /// </summary>
        [DispId(1610809392), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetViewMapExtForInternet([In] double leftExt, [In] double topExt, [In, Out] ref double rightExt, [In, Out] ref double bottomExt);
        /// <summary>
        /// bShow is an optional in/out flag defaulting to true, the same pattern as ShowOptView.
        /// </summary>
        [DispId(1610809398), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowAttrWnd([In, Out, Optional, DefaultParameterValue(true)] ref bool bShow);
        [DispId(1610809399), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Show();
        /// <summary>
        /// Left, Top, Width and Height are 32-bit integers, unlike the double coordinates used by
        /// the extent methods.
        /// </summary>
        [DispId(1610809400), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);
        [DispId(1610809406), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowMessageOnMapStatusBar([In, MarshalAs(UnmanagedType.BStr)] string Message);
        /// <summary>
        /// PanelIndex is a 16-bit value that defaults to 4 when omitted; the plain variant takes no
        /// index.
        /// </summary>
        [DispId(1610809407), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowMessageOnMapStatusBarEx([In, MarshalAs(UnmanagedType.BStr)] string Message, [In] short PanelIndex = 4);
        /// <summary>
        /// InputType defaults to defUsrInputType.Coord, so a call with only X and Y uses that mode.
        /// </summary>
        [DispId(1610809408), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UserInputCoord([In] double X, [In] double Y, [In] defUsrInputType InputType = defUsrInputType.Coord);
        [DispId(1610809409), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ZoomSelect();
        /// <summary>
        /// SourceLayerCount and AllowCreateLayer are passed by value, while every name and label is
        /// in/out, so the COM object may fill them in. SourceLayerName2, Label1 and Value1 default
        /// to empty strings when omitted.
        /// </summary>
        [DispId(1610809410), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ShowLayerSelectDlg([In] int SourceLayerCount, [In] bool AllowCreateLayer, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string TargetLayerName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SourceLayerName1, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string SourceLayerName2, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Label1, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Value1);
        [DispId(1610809411), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Pan([In] double dX, [In] double dY);
        [DispId(1610809412), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintMap();
        /// <summary>
        /// Target crosses as an IDispatch pointer by reference and ViewCenter as an in/out
        /// DPOINTAPI struct, and ScaleFactor is required. Rotation defaults to 0.0 and LayerName to
        /// an empty string.
        /// </summary>
        [DispId(1610809413), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoCanvas([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object Target, [In, Out] ref DPOINTAPI ViewCenter, [In] double ScaleFactor, [In, Optional, DefaultParameterValue(0.0)] double Rotation, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string LayerName);
        [DispId(1610809414), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Cls();
        [DispId(1610809415), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowSymbolLib([In] bool bShow);
        /// <summary>
        /// Both style structs are passed by reference, so callers supply variables that may hold
        /// changed values after the call.
        /// </summary>
        [DispId(1610809417), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetSelectStyle([In, Out] ref DefLineStyle LineStyle, [In, Out] ref DefFillStyle FillStyle);
    }
}
