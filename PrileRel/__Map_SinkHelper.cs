/*
 * Receives calls through the __Map interface and forwards each one to a matching public delegate
 * field, so managed code handles events raised against that interface by assigning handlers. Each
 * interface method checks its own delegate and invokes it only when one is set; with no handler
 * the call returns at once and changes nothing. Arguments passed by ref travel both ways, so a
 * handler can hand values such as cancel flags, tooltip text and positions back to the caller. The
 * constructor empties every delegate slot and the int field, so nothing is forwarded until
 * handlers are assigned.
 */
namespace PrileRel
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM callers
    /// reach this object only through the interfaces it implements, here __Map; FHidden marks the
    /// type as hidden in the type library.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class __Map_SinkHelper : __Map
    {
        /// <summary>
        /// Each delegate field below pairs with the interface method of the same name, and a field
        /// left null makes that method a no-op. Because the fields are public, plain assignment
        /// replaces any earlier handler, while combining with += keeps earlier ones and each runs
        /// in order. An exception thrown by a handler is not caught here and leaves the forwarding
        /// method.
        /// </summary>
        public __Map_OnMonitoringEventHandler m_OnMonitoringDelegate;

        public __Map_OnMoveOverMarkPointEventHandler m_OnMoveOverMarkPointDelegate;

        public __Map_NotifyTreePanelShowStatusEventHandler m_NotifyTreePanelShowStatusDelegate;

        public __Map_NotifyMouseMoveEventHandler m_NotifyMouseMoveDelegate;

        public __Map_NotifyMouseDownEventHandler m_NotifyMouseDownDelegate;

        public __Map_NotifyMouseDblClickEventHandler m_NotifyMouseDblClickDelegate;

        public __Map_NotifySelectAreaEventHandler m_NotifySelectAreaDelegate;

        public __Map_NotifyScaleChangedEventHandler m_NotifyScaleChangedDelegate;

        public __Map_NotifyOnProgressEventHandler m_NotifyOnProgressDelegate;

        public __Map_NotifyMeasureDistanceEventHandler m_NotifyMeasureDistanceDelegate;

        public __Map_NotifyMeasureAreaEventHandler m_NotifyMeasureAreaDelegate;

        public __Map_NotifyViewOPChangedEventHandler m_NotifyViewOPChangedDelegate;

        public __Map_NotifyOverlapClippedObjectEventHandler m_NotifyOverlapClippedObjectDelegate;

        public __Map_NotifyModifyObjectEventHandler m_NotifyModifyObjectDelegate;

        public __Map_NotifyModifyLayerEventHandler m_NotifyModifyLayerDelegate;

        public __Map_OnSetThemeEventHandler m_OnSetThemeDelegate;

        public __Map_NotifySymbolLibShowStatusEventHandler m_NotifySymbolLibShowStatusDelegate;

        public __Map_OnClickShowBmpEventHandler m_OnClickShowBmpDelegate;

        public __Map_OnMouseMoveShowBmpEventHandler m_OnMouseMoveShowBmpDelegate;

        public __Map_NotifyDBConnectionEventHandler m_NotifyDBConnectionDelegate;

        public __Map_NotifyUndoRedoStatusEventHandler m_NotifyUndoRedoStatusDelegate;

        public __Map_NotifySelectObjectStatusEventHandler m_NotifySelectObjectStatusDelegate;

        public __Map_NotifyPasteObjectStatusEventHandler m_NotifyPasteObjectStatusDelegate;

        public __Map_NotifyDBChangeTableEventHandler m_NotifyDBChangeTableDelegate;

        public __Map_NotifyDBChangeRecordEventHandler m_NotifyDBChangeRecordDelegate;

        public __Map_NotifyBeginProgressEventHandler m_NotifyBeginProgressDelegate;

        public __Map_NotifyViewPanEventHandler m_NotifyViewPanDelegate;

        /// <summary>
        /// Starts at 0 from the constructor; none of the forwarding methods here read or change it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The handler gets the same collection reference the caller supplied, so changes it makes
        /// to the collection's contents are visible to the caller.
        /// </summary>
        public void OnMonitoring(VBA.Collection items)
        {
            if (this.m_OnMonitoringDelegate != null)
            {
                this.m_OnMonitoringDelegate(items);
            }
        }

        /// <summary>
        /// tipText, x, y and show are ref, so the handler can fill in the tooltip text and its
        /// position and decide whether it is shown; with no handler they keep the values the caller
        /// passed in.
        /// </summary>
        public void OnMoveOverMarkPoint(VBA.Collection items, ref string tipText, ref int x, ref int y, ref bool show)
        {
            if (this.m_OnMoveOverMarkPointDelegate != null)
            {
                this.m_OnMoveOverMarkPointDelegate(items, ref tipText, ref x, ref y, ref show);
            }
        }

        public void NotifyTreePanelShowStatus(bool visible)
        {
            if (this.m_NotifyTreePanelShowStatusDelegate != null)
            {
                this.m_NotifyTreePanelShowStatusDelegate(visible);
            }
        }

        /// <summary>
        /// button and shift are ref, so a handler can change them for the caller, while the
        /// coordinates x and y are by value and any change to them stays inside the handler.
        /// </summary>
        public void NotifyMouseMove(ref short button, ref short shift, double x, double y)
        {
            if (this.m_NotifyMouseMoveDelegate != null)
            {
                this.m_NotifyMouseMoveDelegate(ref button, ref shift, x, y);
            }
        }

        /// <summary>
        /// Same argument passing as NotifyMouseMove: changes to button and shift go back to the
        /// caller, changes to x and y do not.
        /// </summary>
        public void NotifyMouseDown(ref short button, ref short shift, double x, double y)
        {
            if (this.m_NotifyMouseDownDelegate != null)
            {
                this.m_NotifyMouseDownDelegate(ref button, ref shift, x, y);
            }
        }

        public void NotifyMouseDblClick()
        {
            if (this.m_NotifyMouseDblClickDelegate != null)
            {
                this.m_NotifyMouseDblClickDelegate();
            }
        }

        /// <summary>
        /// area is passed by ref, so if the handler assigns or edits it the caller sees the result
        /// after the call.
        /// </summary>
        public void NotifySelectArea(ref LannezaDrawP.DoubleRECT area)
        {
            if (this.m_NotifySelectAreaDelegate != null)
            {
                this.m_NotifySelectAreaDelegate(ref area);
            }
        }

        public void NotifyScaleChanged(double scale)
        {
            if (this.m_NotifyScaleChangedDelegate != null)
            {
                this.m_NotifyScaleChangedDelegate(scale);
            }
        }

        /// <summary>
        /// Whatever the handler stores in cancel is what the caller reads after the call returns;
        /// with no handler cancel comes back as passed in. If several handlers are combined, each
        /// sees the value left by the one before, so a later handler can overwrite an earlier one's
        /// choice.
        /// </summary>
        public void NotifyOnProgress(ref bool cancel)
        {
            if (this.m_NotifyOnProgressDelegate != null)
            {
                this.m_NotifyOnProgressDelegate(ref cancel);
            }
        }

        public void NotifyMeasureDistance(double distance)
        {
            if (this.m_NotifyMeasureDistanceDelegate != null)
            {
                this.m_NotifyMeasureDistanceDelegate(distance);
            }
        }

        public void NotifyMeasureArea(double area)
        {
            if (this.m_NotifyMeasureAreaDelegate != null)
            {
                this.m_NotifyMeasureAreaDelegate(area);
            }
        }

        public void NotifyViewOPChanged(UsrOperation operation)
        {
            if (this.m_NotifyViewOPChangedDelegate != null)
            {
                this.m_NotifyViewOPChangedDelegate(operation);
            }
        }

        /// <summary>
        /// resultObject and cancel are passed by ref, so the control sees any change the handler makes
        /// to them. The five strings are passed by value, so changing them in the handler has no
        /// effect on the control.
        /// </summary>
        public void NotifyOverlapClippedObject(string refLayerName, string sourceLayerName, string resultLayerName, string refObjectId, string sourceObjectId, ref LannezaDrawP.OBJ_ENTITY resultObject, ref bool cancel)
        {
            // With no handler, resultObject and cancel go back to the caller exactly as they came
            // in.
            if (this.m_NotifyOverlapClippedObjectDelegate != null)
            {
                this.m_NotifyOverlapClippedObjectDelegate(refLayerName, sourceLayerName, resultLayerName, refObjectId, sourceObjectId, ref resultObject, ref cancel);
            }
        }

        /// <summary>
        /// editType is by value, while entity is by ref, so a handler may change the entity the
        /// caller sees after the call.
        /// </summary>
        public void NotifyModifyObject(LannezaDrawP.DefEditType editType, ref LannezaDrawP.OBJ_ENTITY entity)
        {
            if (this.m_NotifyModifyObjectDelegate != null)
            {
                this.m_NotifyModifyObjectDelegate(editType, ref entity);
            }
        }

        /// <summary>
        /// layerName is ref, so a handler can replace the layer name the caller gets back; changes
        /// to editType stay inside the handler.
        /// </summary>
        public void NotifyModifyLayer(LannezaDrawP.DefEditType editType, ref string layerName)
        {
            if (this.m_NotifyModifyLayerDelegate != null)
            {
                this.m_NotifyModifyLayerDelegate(editType, ref layerName);
            }
        }

        public void OnSetTheme(string theme)
        {
            if (this.m_OnSetThemeDelegate != null)
            {
                this.m_OnSetThemeDelegate(theme);
            }
        }

        public void NotifySymbolLibShowStatus(bool visible)
        {
            if (this.m_NotifySymbolLibShowStatusDelegate != null)
            {
                this.m_NotifySymbolLibShowStatusDelegate(visible);
            }
        }

        public void OnClickShowBmp(string name)
        {
            if (this.m_OnClickShowBmpDelegate != null)
            {
                this.m_OnClickShowBmpDelegate(name);
            }
        }

        /// <summary>
        /// Uses the same ref tooltip arguments as OnMoveOverMarkPoint, but the item is identified
        /// by a name string instead of a collection.
        /// </summary>
        public void OnMouseMoveShowBmp(string name, ref string tipText, ref int x, ref int y, ref bool show)
        {
            if (this.m_OnMouseMoveShowBmpDelegate != null)
            {
                this.m_OnMouseMoveShowBmpDelegate(name, ref tipText, ref x, ref y, ref show);
            }
        }

        public void NotifyDBConnection(bool connected)
        {
            if (this.m_NotifyDBConnectionDelegate != null)
            {
                this.m_NotifyDBConnectionDelegate(connected);
            }
        }

        /// <summary>
        /// Both flags reach the handler in one call, so it gets undo and redo state together rather
        /// than in two separate events.
        /// </summary>
        public void NotifyUndoRedoStatus(bool canUndo, bool canRedo)
        {
            if (this.m_NotifyUndoRedoStatusDelegate != null)
            {
                this.m_NotifyUndoRedoStatusDelegate(canUndo, canRedo);
            }
        }

        public void NotifySelectObjectStatus(bool selected)
        {
            if (this.m_NotifySelectObjectStatusDelegate != null)
            {
                this.m_NotifySelectObjectStatusDelegate(selected);
            }
        }

        /// <summary>
        /// Both flags are by value and arrive in a single call; nothing the handler does to them
        /// reaches the caller.
        /// </summary>
        public void NotifyPasteObjectStatus(bool firstStatus, bool secondStatus)
        {
            if (this.m_NotifyPasteObjectStatusDelegate != null)
            {
                this.m_NotifyPasteObjectStatusDelegate(firstStatus, secondStatus);
            }
        }

        public void NotifyDBChangeTable(string tableName)
        {
            if (this.m_NotifyDBChangeTableDelegate != null)
            {
                this.m_NotifyDBChangeTableDelegate(tableName);
            }
        }

        /// <summary>
        /// All three arguments are by value: a call with a table name, a field name and a record id
        /// of 42 reaches the handler with exactly those values, and nothing flows back to the
        /// caller.
        /// </summary>
        public void NotifyDBChangeRecord(string tableName, string fieldName, int recordId)
        {
            if (this.m_NotifyDBChangeRecordDelegate != null)
            {
                this.m_NotifyDBChangeRecordDelegate(tableName, fieldName, recordId);
            }
        }

        /// <summary>
        /// Carries no arguments, so the handler learns only that the event happened.
        /// </summary>
        public void NotifyBeginProgress()
        {
            if (this.m_NotifyBeginProgressDelegate != null)
            {
                this.m_NotifyBeginProgressDelegate();
            }
        }

        public void NotifyViewPan()
        {
            if (this.m_NotifyViewPanDelegate != null)
            {
                this.m_NotifyViewPanDelegate();
            }
        }

        /// <summary>
        /// Being internal, only code in this assembly can create the helper, and it starts with
        /// every event unhandled.
        /// </summary>
        internal __Map_SinkHelper()
        {
            // These null and 0 assignments match the CLR defaults for the fields, so each
            // forwarding method starts as a no-op until a handler is assigned.
            this.m_dwCookie = 0;
            this.m_OnMonitoringDelegate = null;
            this.m_OnMoveOverMarkPointDelegate = null;
            this.m_NotifyTreePanelShowStatusDelegate = null;
            this.m_NotifyMouseMoveDelegate = null;
            this.m_NotifyMouseDownDelegate = null;
            this.m_NotifyMouseDblClickDelegate = null;
            this.m_NotifySelectAreaDelegate = null;
            this.m_NotifyScaleChangedDelegate = null;
            this.m_NotifyOnProgressDelegate = null;
            this.m_NotifyMeasureDistanceDelegate = null;
            this.m_NotifyMeasureAreaDelegate = null;
            this.m_NotifyViewOPChangedDelegate = null;
            this.m_NotifyOverlapClippedObjectDelegate = null;
            this.m_NotifyModifyObjectDelegate = null;
            this.m_NotifyModifyLayerDelegate = null;
            this.m_OnSetThemeDelegate = null;
            this.m_NotifySymbolLibShowStatusDelegate = null;
            this.m_OnClickShowBmpDelegate = null;
            this.m_OnMouseMoveShowBmpDelegate = null;
            this.m_NotifyDBConnectionDelegate = null;
            this.m_NotifyUndoRedoStatusDelegate = null;
            this.m_NotifySelectObjectStatusDelegate = null;
            this.m_NotifyPasteObjectStatusDelegate = null;
            this.m_NotifyDBChangeTableDelegate = null;
            this.m_NotifyDBChangeRecordDelegate = null;
            this.m_NotifyBeginProgressDelegate = null;
            this.m_NotifyViewPanDelegate = null;
        }
    }
}
