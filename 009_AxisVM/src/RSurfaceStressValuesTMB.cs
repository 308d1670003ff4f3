/*
 * Three RSurfaceStressValues blocks in top, middle, bottom order, twenty-seven doubles in all.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("55559AE8-F267-40D4-A56F-9EC29E4AF597")]
	public struct RSurfaceStressValuesTMB
	{
		
		public RSurfaceStressValues ssvTop;
		
		public RSurfaceStressValues ssvMiddle;
		
		public RSurfaceStressValues ssvBottom;
	}
}
