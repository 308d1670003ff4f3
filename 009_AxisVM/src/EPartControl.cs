/*
 * Chooses to delete parts, or to move them to the upper folder or the root folder.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("BE1F38BF-5981-4B12-AB71-A01018E9B20C")]
	public enum EPartControl
	{
		pcDeleteParts,
		pcMoveToUpperFolder,
		pcMoveToRootFolder
	}
}
