using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace PrileRel
{
	/// <summary>
	/// EventSink helper object for the __MapObject event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None),TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class __MapObject_SinkHelper : __MapObject
	{
		/// <summary>
		/// The cookie is zero until this sink has been advised on a connection point.
		/// </summary>
		public int m_dwCookie;

		// Constructor.
		internal __MapObject_SinkHelper()
		{			
			m_dwCookie = 0;
		}
	}
}
