/*
 * Connects .NET handlers to the __Map_Event events of a COM object by advising sink helpers on one
 * connection point found through the object's IConnectionPointContainer. Each add_ method looks up
 * that connection point through Init when it is not yet held, creates a fresh __Map_SinkHelper,
 * stores the given delegate in that helper's field for its event, advises it and records the
 * returned cookie in one list shared by all events. Each remove_ method finds the first helper
 * holding an equal delegate for its event and unadvises it. When that helper was the last of any
 * kind, it also releases the connection point. Every add_, remove_ and cleanup path serializes on
 * a monitor taken on this instance, and Dispose or the finalizer unadvises whatever helpers
 * remain.
 */
namespace PrileRel {
using System.Runtime.InteropServices;

using System;
using System.Collections;


/// <summary>
/// _Map_Event 的事件源帮助类，
/// 该类负责对Com连接点容器（IConnectionPointContainer）提供的消息连接点对象（IConnectionPoint）进行Advise和Unadvise操作，该类为 _Map_Event 的每一个事件生成了add和remove事件处理方法。
/// <para>
/// 这个类实现了IDisposable接口提供客户端直接释放不再使用的资源，而不需要等到垃圾自动收集。
/// </para>
/// </summary>
/// <seealso cref="PrileRel.__Map_Event">
/// </seealso>
/// <seealso cref="PrileRel.__Map_SinkHelper">
/// </seealso>
internal sealed partial class __Map_EventProvider : PrileRel.__Map_Event, IDisposable {
	/// <summary>
	/// 此连接点容器管理 _Map_Event 类型的所有连接点
	/// </summary>
	private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
	
	/// <summary>
	/// Sink helpers currently advised on m_ConnectionPoint, one per added handler and shared by
	/// every event, each carrying its cookie; it is created in Init and set back to null together
	/// with m_ConnectionPoint.
	/// </summary>
	private System.Collections.ArrayList m_aEventSinkHelpers;
	/// <summary>
	/// 此处 _Map_Event 的调度员的连接点 ，仅在客户端通过_Map_Event 接口订阅事件的时候才实例化
	/// </summary>
	private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
	
	/// <summary>
	/// Looks up the connection point and starts an empty helper list; called only from the add_
	/// methods while they hold the monitor and m_ConnectionPoint is null, so it is also what
	/// reconnects after the last handler was removed or after Dispose.
	/// </summary>
	private void Init() {
		System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
		// Interface identifier of the outgoing interface whose connection point is requested from
		// the container; FindConnectionPoint takes it by reference, hence the local variable.
		System.Guid g = new System.Guid(0xf14c1fb2, 0xd8de, 0x4b53, 0xa8, 0xea, 0xc1, 0x16, 0x4d, 0x91, 0xf3, 0xd2);
		// The container returns the matching IConnectionPoint through pCP; if the call throws,
		// Init is left before either field is assigned, and the caller's finally block still exits
		// the monitor.
		m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
		m_ConnectionPoint = pCP;
		// A fresh list each time: the previous list, if any, was set to null together with the
		// connection point, so helpers advised on an earlier connection are never mixed with the
		// new one.
		m_aEventSinkHelpers = new System.Collections.ArrayList();
	}
	
	/// <summary>
	/// Subscribes h to OnMonitoring by advising a new sink helper on the shared connection point;
	/// every call advises again, so adding the same delegate twice yields two helpers, two cookies
	/// and two list entries, each needing its own remove call.
	/// </summary>
	public void add_OnMonitoring(PrileRel.__Map_OnMonitoringEventHandler h) {
		// Locks on this instance, the same monitor taken by every remove_ method and by Unadvise,
		// so the connection point and the list are changed by one thread at a time.
		System.Threading.Monitor.Enter(this);
		try {
			// The connection point is looked up on the first add, and again on the first add after
			// the last handler was removed or after Dispose, since those paths set it back to
			// null.
			if (m_ConnectionPoint == null) {
				Init();
			}
			// One helper per handler: the helper is the sink object handed to the connection
			// point, and it carries both the cookie and the delegate that remove_OnMonitoring
			// later searches for.
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			// Advise hands the helper to the COM object and returns the cookie that identifies
			// this subscription; if Advise throws, the helper is never added to the list and the
			// finally block still releases the monitor.
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			// The cookie is kept on the helper because Unadvise, both in remove_OnMonitoring and
			// in the cleanup method, needs it to end this particular subscription.
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_OnMonitoringDelegate = h;
			// The helper is listed only after Advise has returned, so every listed helper has a
			// cookie that the cleanup can unadvise.
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			// Exit runs in finally so that an exception from Init or Advise does not leave the
			// monitor held and block every later add or remove.
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes the first helper, in list order, whose OnMonitoring delegate equals h; helpers
	/// for other events sit in the same list and are passed over, and only one helper is removed
	/// per call even when h was added several times.
	/// </summary>
	public void remove_OnMonitoring(PrileRel.__Map_OnMonitoringEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			// A null list means nothing is subscribed, for instance before any add or after
			// Dispose, and the call returns without effect.
			if (m_aEventSinkHelpers != null) {
				// count is taken before any removal and includes helpers of every event, not just
				// OnMonitoring; it decides below whether the connection point is still needed.
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					// Delegate equality compares target and method, so a separately created
					// delegate for the same method on the same object matches; the null test skips
					// helpers that carry no OnMonitoring delegate, and a null h never matches.
					if (pSinkHelper.m_OnMonitoringDelegate != null && pSinkHelper.m_OnMonitoringDelegate.Equals(h)) {
						// The helper leaves the list before its cookie is unadvised; the loop
						// never reads the shortened list because both branches below break right
						// after.
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						// Example: with three helpers subscribed, count is 3, so after removing
						// one the remaining two keep the connection point alive and the loop
						// stops.
						if (count > 1) {
							break;
						}
						// Reached only when count was 1, that is, the removed helper was the last
						// of any event; the reference to the connection point's runtime callable
						// wrapper is released here.
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						// Both fields go back to null together, so the next add runs Init again
						// and starts a new list.
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Same subscription steps as add_OnMonitoring, but the delegate goes into the helper's
	/// OnMoveOverMarkPoint field; the helper still shares the list and connection point with every
	/// other event.
	/// </summary>
	public void add_OnMoveOverMarkPoint(PrileRel.__Map_OnMoveOverMarkPointEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_OnMoveOverMarkPointDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Removes one OnMoveOverMarkPoint subscription; if the list held one OnMonitoring helper and
	/// one for this event, count is 2, so the connection point stays for the remaining helper.
	/// </summary>
	public void remove_OnMoveOverMarkPoint(PrileRel.__Map_OnMoveOverMarkPointEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_OnMoveOverMarkPointDelegate != null && pSinkHelper.m_OnMoveOverMarkPointDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyTreePanelShowStatus; called before any other add, it triggers Init, so
	/// whichever event gets the first subscriber also causes the connection point lookup.
	/// </summary>
	public void add_NotifyTreePanelShowStatus(PrileRel.__Map_NotifyTreePanelShowStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyTreePanelShowStatusDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Finds the NotifyTreePanelShowStatus helper matching h; a handler never added, or already
	/// removed, leaves the loop without a match and nothing changes.
	/// </summary>
	public void remove_NotifyTreePanelShowStatus(PrileRel.__Map_NotifyTreePanelShowStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyTreePanelShowStatusDelegate != null && pSinkHelper.m_NotifyTreePanelShowStatusDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyMouseMove with its own helper and cookie; a handler added here and one
	/// added to NotifyMouseDown are two separate subscriptions on the same connection point.
	/// </summary>
	public void add_NotifyMouseMove(PrileRel.__Map_NotifyMouseMoveEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyMouseMoveDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Removing a NotifyMouseMove handler that was added twice takes out only the helper nearer the
	/// start of the list; the second cookie stays advised until another remove call or the cleanup.
	/// </summary>
	public void remove_NotifyMouseMove(PrileRel.__Map_NotifyMouseMoveEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyMouseMoveDelegate != null && pSinkHelper.m_NotifyMouseMoveDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyMouseDown; a null h is stored as it is, and the helper is still
	/// advised and listed.
	/// </summary>
	public void add_NotifyMouseDown(PrileRel.__Map_NotifyMouseDownEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyMouseDownDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Only a non-null NotifyMouseDown field can match, so a helper added with a null handler
	/// cannot be found here; the cleanup in Unadvise unadvises every listed helper regardless of
	/// its fields.
	/// </summary>
	public void remove_NotifyMouseDown(PrileRel.__Map_NotifyMouseDownEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyMouseDownDelegate != null && pSinkHelper.m_NotifyMouseDownDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyMouseDblClick; the monitor is held across the Advise call, so other
	/// threads adding or removing handlers wait until the COM object has returned the cookie.
	/// </summary>
	public void add_NotifyMouseDblClick(PrileRel.__Map_NotifyMouseDblClickEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyMouseDblClickDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyMouseDblClick handler; the helper is out of the list before its cookie
	/// ends, so a later Dispose does not unadvise that cookie again.
	/// </summary>
	public void remove_NotifyMouseDblClick(PrileRel.__Map_NotifyMouseDblClickEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyMouseDblClickDelegate != null && pSinkHelper.m_NotifyMouseDblClickDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifySelectArea; the cookie is assigned to the helper before the delegate
	/// and before the helper joins the list, so a listed helper always holds the cookie Advise
	/// returned.
	/// </summary>
	public void add_NotifySelectArea(PrileRel.__Map_NotifySelectAreaEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifySelectAreaDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifySelectArea handler; when it was the sole helper (count 1), the
	/// connection point is released and set to null, and a later add looks it up again.
	/// </summary>
	public void remove_NotifySelectArea(PrileRel.__Map_NotifySelectAreaEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifySelectAreaDelegate != null && pSinkHelper.m_NotifySelectAreaDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyScaleChanged; the connection point is reused as long as any handler of
	/// any event is still attached.
	/// </summary>
	public void add_NotifyScaleChanged(PrileRel.__Map_NotifyScaleChangedEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyScaleChangedDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Example: helpers in list order are NotifyScaleChanged(a), NotifyScaleChanged(a); removing a
	/// matches index 0, count 2 is above 1, so index 0 goes and the other stays advised.
	/// </summary>
	public void remove_NotifyScaleChanged(PrileRel.__Map_NotifyScaleChangedEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyScaleChangedDelegate != null && pSinkHelper.m_NotifyScaleChangedDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyOnProgress; Init is skipped whenever m_ConnectionPoint is already set,
	/// so the existing list grows by one entry per call.
	/// </summary>
	public void add_NotifyOnProgress(PrileRel.__Map_NotifyOnProgressEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyOnProgressDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyOnProgress handler; the scan starts at index 0 and stops at the first
	/// hit, so equal handlers are removed in the order they were added.
	/// </summary>
	public void remove_NotifyOnProgress(PrileRel.__Map_NotifyOnProgressEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyOnProgressDelegate != null && pSinkHelper.m_NotifyOnProgressDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyMeasureDistance; the container given to the constructor is first used
	/// here or in another add, since Init calls FindConnectionPoint on it.
	/// </summary>
	public void add_NotifyMeasureDistance(PrileRel.__Map_NotifyMeasureDistanceEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyMeasureDistanceDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyMeasureDistance handler; calling it after Dispose finds a null list and
	/// does nothing.
	/// </summary>
	public void remove_NotifyMeasureDistance(PrileRel.__Map_NotifyMeasureDistanceEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyMeasureDistanceDelegate != null && pSinkHelper.m_NotifyMeasureDistanceDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyMeasureArea; an add after Dispose finds m_ConnectionPoint null, runs
	/// Init and subscribes again.
	/// </summary>
	public void add_NotifyMeasureArea(PrileRel.__Map_NotifyMeasureAreaEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyMeasureAreaDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyMeasureArea handler; if Unadvise throws, the helper is already out of
	/// the list and the finally block still releases the monitor.
	/// </summary>
	public void remove_NotifyMeasureArea(PrileRel.__Map_NotifyMeasureAreaEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyMeasureAreaDelegate != null && pSinkHelper.m_NotifyMeasureAreaDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyViewOPChanged; the list entry is what later lets the cleanup in
	/// Unadvise end this cookie if the handler is never removed.
	/// </summary>
	public void add_NotifyViewOPChanged(PrileRel.__Map_NotifyViewOPChangedEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyViewOPChangedDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyViewOPChanged handler; count covers all events, so removing the last
	/// handler of this event alone keeps the connection point while others remain.
	/// </summary>
	public void remove_NotifyViewOPChanged(PrileRel.__Map_NotifyViewOPChangedEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyViewOPChangedDelegate != null && pSinkHelper.m_NotifyViewOPChangedDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyOverlapClippedObject; each call makes one Advise call on the COM
	/// connection point while the monitor is held.
	/// </summary>
	public void add_NotifyOverlapClippedObject(PrileRel.__Map_NotifyOverlapClippedObjectEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyOverlapClippedObjectDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyOverlapClippedObject handler; example: one helper listed, count 1,
	/// match at index 0, so the helper is removed, its cookie unadvised and both fields reset to
	/// null.
	/// </summary>
	public void remove_NotifyOverlapClippedObject(PrileRel.__Map_NotifyOverlapClippedObjectEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyOverlapClippedObjectDelegate != null && pSinkHelper.m_NotifyOverlapClippedObjectDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyModifyObject; if Init throws on the first add, nothing is advised and
	/// m_ConnectionPoint stays null, so the next add tries Init again.
	/// </summary>
	public void add_NotifyModifyObject(PrileRel.__Map_NotifyModifyObjectEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyModifyObjectDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyModifyObject handler; the null test on the list comes before the loop,
	/// so m_ConnectionPoint is not touched when nothing is listed.
	/// </summary>
	public void remove_NotifyModifyObject(PrileRel.__Map_NotifyModifyObjectEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyModifyObjectDelegate != null && pSinkHelper.m_NotifyModifyObjectDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyModifyLayer; the cookie is whatever the connection point issues and
	/// serves only as the key later passed back to Unadvise.
	/// </summary>
	public void add_NotifyModifyLayer(PrileRel.__Map_NotifyModifyLayerEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyModifyLayerDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyModifyLayer handler; a helper whose NotifyModifyLayer field is null
	/// fails the first test and is passed over.
	/// </summary>
	public void remove_NotifyModifyLayer(PrileRel.__Map_NotifyModifyLayerEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyModifyLayerDelegate != null && pSinkHelper.m_NotifyModifyLayerDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to OnSetTheme; adds and removes on other threads wait on the same monitor until
	/// this call returns.
	/// </summary>
	public void add_OnSetTheme(PrileRel.__Map_OnSetThemeEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_OnSetThemeDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes an OnSetTheme handler; only the first equal delegate is removed, so a caller
	/// that added h n times must call this n times to end all of its cookies.
	/// </summary>
	public void remove_OnSetTheme(PrileRel.__Map_OnSetThemeEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_OnSetThemeDelegate != null && pSinkHelper.m_OnSetThemeDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifySymbolLibShowStatus; the list grows only in the add_ methods and
	/// shrinks only through the remove_ methods or the cleanup in Unadvise.
	/// </summary>
	public void add_NotifySymbolLibShowStatus(PrileRel.__Map_NotifySymbolLibShowStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifySymbolLibShowStatusDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifySymbolLibShowStatus handler; Unadvise receives the cookie saved at add
	/// time, which identifies this helper's subscription alone.
	/// </summary>
	public void remove_NotifySymbolLibShowStatus(PrileRel.__Map_NotifySymbolLibShowStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifySymbolLibShowStatusDelegate != null && pSinkHelper.m_NotifySymbolLibShowStatusDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to OnClickShowBmp with a dedicated helper; the helper stays reachable through
	/// the list for as long as it is advised.
	/// </summary>
	public void add_OnClickShowBmp(PrileRel.__Map_OnClickShowBmpEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_OnClickShowBmpDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes an OnClickShowBmp handler; example: helpers [OnSetTheme, OnClickShowBmp(h)],
	/// count 2, match at index 1, so that entry is removed and the OnSetTheme helper keeps the
	/// connection point.
	/// </summary>
	public void remove_OnClickShowBmp(PrileRel.__Map_OnClickShowBmpEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_OnClickShowBmpDelegate != null && pSinkHelper.m_OnClickShowBmpDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to OnMouseMoveShowBmp; the first add on a new provider obtains the connection
	/// point and creates the list before advising.
	/// </summary>
	public void add_OnMouseMoveShowBmp(PrileRel.__Map_OnMouseMoveShowBmpEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_OnMouseMoveShowBmpDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes an OnMouseMoveShowBmp handler; with equal handlers at indexes 0 and 2, one call
	/// removes index 0 and leaves the other advised.
	/// </summary>
	public void remove_OnMouseMoveShowBmp(PrileRel.__Map_OnMouseMoveShowBmpEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_OnMouseMoveShowBmpDelegate != null && pSinkHelper.m_OnMouseMoveShowBmpDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyDBConnection; Advise completes before the list changes, so a throwing
	/// Advise leaves the list as it was.
	/// </summary>
	public void add_NotifyDBConnection(PrileRel.__Map_NotifyDBConnectionEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyDBConnectionDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyDBConnection handler; after the connection point is released here the
	/// list is null too, so any further remove call returns at the null test.
	/// </summary>
	public void remove_NotifyDBConnection(PrileRel.__Map_NotifyDBConnectionEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyDBConnectionDelegate != null && pSinkHelper.m_NotifyDBConnectionDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyUndoRedoStatus; if neither a remove call nor Dispose ends this cookie,
	/// the finalizer's cleanup unadvises it.
	/// </summary>
	public void add_NotifyUndoRedoStatus(PrileRel.__Map_NotifyUndoRedoStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyUndoRedoStatusDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyUndoRedoStatus handler; the break after a match keeps the index from
	/// running past the shortened list, since count still holds the old size.
	/// </summary>
	public void remove_NotifyUndoRedoStatus(PrileRel.__Map_NotifyUndoRedoStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyUndoRedoStatusDelegate != null && pSinkHelper.m_NotifyUndoRedoStatusDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifySelectObjectStatus; every helper in the list, whatever its event, was
	/// advised on the current m_ConnectionPoint.
	/// </summary>
	public void add_NotifySelectObjectStatus(PrileRel.__Map_NotifySelectObjectStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifySelectObjectStatusDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifySelectObjectStatus handler; the delegate's Equals is used, so a
	/// multicast delegate matches only one with the same invocation list.
	/// </summary>
	public void remove_NotifySelectObjectStatus(PrileRel.__Map_NotifySelectObjectStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifySelectObjectStatusDelegate != null && pSinkHelper.m_NotifySelectObjectStatusDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyPasteObjectStatus; a multicast h is stored in one helper and later
	/// matched as a single value.
	/// </summary>
	public void add_NotifyPasteObjectStatus(PrileRel.__Map_NotifyPasteObjectStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyPasteObjectStatusDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyPasteObjectStatus handler; removing one of several delegates combined
	/// into a stored h is not possible here, only an equal whole delegate matches.
	/// </summary>
	public void remove_NotifyPasteObjectStatus(PrileRel.__Map_NotifyPasteObjectStatusEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyPasteObjectStatusDelegate != null && pSinkHelper.m_NotifyPasteObjectStatusDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyDBChangeTable; the lock is taken before the null test on
	/// m_ConnectionPoint, so two first adds racing on different threads run Init only once.
	/// </summary>
	public void add_NotifyDBChangeTable(PrileRel.__Map_NotifyDBChangeTableEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyDBChangeTableDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyDBChangeTable handler; when count is 1 and that entry does not match,
	/// the loop ends without touching the connection point.
	/// </summary>
	public void remove_NotifyDBChangeTable(PrileRel.__Map_NotifyDBChangeTableEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyDBChangeTableDelegate != null && pSinkHelper.m_NotifyDBChangeTableDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyDBChangeRecord; the cookie starts at 0 and is overwritten through the
	/// out parameter of Advise.
	/// </summary>
	public void add_NotifyDBChangeRecord(PrileRel.__Map_NotifyDBChangeRecordEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyDBChangeRecordDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyDBChangeRecord handler; example: one helper left, count 1, so after
	/// RemoveAt and Unadvise the wrapper is released and the next add of any event calls Init.
	/// </summary>
	public void remove_NotifyDBChangeRecord(PrileRel.__Map_NotifyDBChangeRecordEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyDBChangeRecordDelegate != null && pSinkHelper.m_NotifyDBChangeRecordDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyBeginProgress; it and NotifyOnProgress use separate helper fields, so
	/// a removal for one event never matches a helper through the other's field.
	/// </summary>
	public void add_NotifyBeginProgress(PrileRel.__Map_NotifyBeginProgressEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyBeginProgressDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyBeginProgress handler; Unadvise runs while the monitor is held, so a
	/// concurrent Dispose waits and then sees a list without this helper.
	/// </summary>
	public void remove_NotifyBeginProgress(PrileRel.__Map_NotifyBeginProgressEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyBeginProgressDelegate != null && pSinkHelper.m_NotifyBeginProgressDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Subscribes h to NotifyViewPan; like the other add_ methods it returns only after the helper
	/// is advised and listed, or with the exception from Init or Advise.
	/// </summary>
	public void add_NotifyViewPan(PrileRel.__Map_NotifyViewPanEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_ConnectionPoint == null) {
				Init();
			}
			PrileRel.__Map_SinkHelper pSinkHelper = new PrileRel.__Map_SinkHelper();
			int cookie = 0;
			m_ConnectionPoint.Advise(pSinkHelper, out cookie);
			pSinkHelper.m_dwCookie = cookie;
			pSinkHelper.m_NotifyViewPanDelegate = h;
			m_aEventSinkHelpers.Add(pSinkHelper);
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Unsubscribes a NotifyViewPan handler; if no helper of any event remains afterwards, the
	/// connection point reference is released and both fields become null.
	/// </summary>
	public void remove_NotifyViewPan(PrileRel.__Map_NotifyViewPanEventHandler h) {
		System.Threading.Monitor.Enter(this);
		try {
			if (m_aEventSinkHelpers != null) {
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++) {
					PrileRel.__Map_SinkHelper pSinkHelper = (PrileRel.__Map_SinkHelper) m_aEventSinkHelpers[index];
					if (pSinkHelper.m_NotifyViewPanDelegate != null && pSinkHelper.m_NotifyViewPanDelegate.Equals(h)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
						if (count > 1) {
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}
	
	/// <summary>
	/// Keeps the container for later lookups; no connection point is requested until the first add.
	/// The cast throws InvalidCastException when punkcp does not support IConnectionPointContainer,
	/// and a null punkcp is stored as null, so the first add then fails inside Init.
	/// </summary>
	public __Map_EventProvider(object punkcp) {
		m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) punkcp;
	}
	
	/// <summary>
	/// Ends every remaining subscription at once instead of waiting for the finalizer; a second
	/// call does nothing because the cleanup acts only while m_ConnectionPoint is set.
	/// </summary>
	public void Dispose() {
		Unadvise();
		// The cleanup has already run, so finalization is suppressed; an add made after Dispose
		// reconnects but is then no longer covered by the finalizer.
		GC.SuppressFinalize(this);
	}

	/// <summary>
	/// The finalization cleanup: disconnects every sink still subscribed and releases the
	/// connection point.
	/// </summary>
	private void Unadvise() {
		System.Threading.Monitor.Enter(this);
		try {
			// Null means either no add yet or everything already released, which makes the second
			// of Dispose and the finalizer do nothing.
			if (m_ConnectionPoint != null) {
				// Every listed helper's cookie is unadvised regardless of which event it was added
				// for; the list is not edited during enumeration, which ArrayList's enumerator
				// would reject.
				foreach (PrileRel.__Map_SinkHelper pSinkHelper in m_aEventSinkHelpers) {
					m_ConnectionPoint.Unadvise(pSinkHelper.m_dwCookie);
				}
				// Released only after all cookies are ended, because each of those Unadvise calls
				// goes through this connection point.
				System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
				m_ConnectionPoint = null;
				m_aEventSinkHelpers = null;
			}
		} finally {
			System.Threading.Monitor.Exit(this);
		}
	}

	/// <summary>
	/// Runs the same cleanup when the object is collected without Dispose; it takes the same
	/// monitor on this instance as the add_ and remove_ methods.
	/// </summary>
	~__Map_EventProvider() {
		Unadvise();
	}
	}
}
