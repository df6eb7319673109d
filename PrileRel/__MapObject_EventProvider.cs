using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace PrileRel
{
	/// <summary>
	/// EventProvider instance for the __MapObject event interface.
	/// </summary>
	internal sealed class __MapObject_EventProvider : __MapObject_Event,  IDisposable
	{
		// IConnectionPointContainer object for performing the connection.
		private IConnectionPointContainer m_ConnectionPointContainer;

		// IConnectionPoint object found on the container.
		private IConnectionPoint m_ConnectionPoint;

		// Array of event sinks that have been registered.
		private System.Collections.ArrayList m_aEventSinkHelpers;

		// Initialize the storage for this EventProvider instance.
		private void Init()
		{		
			// The connection point is looked up on the container by this interface ID; the found
			// point is only stored here, and sinks are attached to it later.
			IConnectionPoint pCP = null;
			Guid g = new Guid(0x76bedff8, 0xb8cb, 0x42d7, 161, 157, 24, 207, 67, 202, 203, 171);
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			m_ConnectionPoint = pCP;
            // Sink helpers are kept so each one's cookie can be passed back when it is
            // disconnected.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		// Constructor.
		public __MapObject_EventProvider(Object ConnectionPointContainer)
		{			
			// The cast throws InvalidCastException when the object does not implement
			// IConnectionPointContainer; Init is not called here, so nothing is looked up yet.
			m_ConnectionPointContainer = (IConnectionPointContainer) ConnectionPointContainer;		
		}

		// IDisposable implementation.
		public void Dispose()
		{
			// Suppress finalization for this object.
			GC.SuppressFinalize(this);
		}
	}
}
