/*
 * Managed-only handler matching rdoResultsetEvents.WillAssociate. Cancel is by ref, so the
 * handler's value flows back.
 */
using System;
using System.Runtime.InteropServices;

namespace RDO
{
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void rdoResultsetEvents_WillAssociateEventHandler(
		[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
		rdoConnection Connection, 
		ref bool Cancel);
}
