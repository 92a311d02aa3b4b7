/*
 * Managed-only handler type matching the parameterless rdoResultsetEvents.RowStatusChanged
 * notification.
 */
using System;
using System.Runtime.InteropServices;

namespace RDO
{
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void rdoResultsetEvents_RowStatusChangedEventHandler();
}
