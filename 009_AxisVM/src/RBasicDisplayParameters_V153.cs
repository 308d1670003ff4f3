/*
 * Has the same leading fields as RBasicDisplayParameters, with AutoScale appended last, so the
 * shared prefix lays out identically. Keep AutoScale at the end.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("A71ED477-AB3D-44A6-9152-903B8BBB3CCC")]
	public struct RBasicDisplayParameters_V153
	{
		public EResultComponent ResultComponent;

		public double Scale;

		public EDisplayMode DisplayMode;

		public EDisplayShape DisplayShape;

		public RWriteValuesTo WriteValuesTo;

		public ELongBoolean AutoScale;
	}
}
