/*
 * Managed-only handler matching WillDissociate. Its by-ref Cancel carries the handler's answer
 * back.
 */
using System;
using System.Runtime.InteropServices;

namespace RDO
{
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void rdoResultsetEvents_WillDissociateEventHandler(ref bool Cancel);
}
