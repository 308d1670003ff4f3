/*
 * Direction of one-way slab load transfer: X is 0 and Y is 1.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("51F6BA29-47AE-4B64-9CDD-1F36CCC7DD21")]
	public enum ESlabLoadTransferDirection
	{
		// 0
		sltd_OneWayX,
		// 1
		sltd_OneWayY
	}
}
