/*
 * Managed-only handler matching WillUpdateRows. Its by-ref ReturnCode carries the handler's value
 * back.
 */
using System;
using System.Runtime.InteropServices;

namespace RDO
{
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void rdoResultsetEvents_WillUpdateRowsEventHandler(
		ref short ReturnCode);
}
