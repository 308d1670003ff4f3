/*
 * Picks a grid plane, the work plane or storey index it refers to, an offset along that plane, and
 * visibility.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("7425E54F-81B2-4A00-BE5B-1507854F6864")]
	public struct RStructuralGridParams
	{
		
		public EStructuralGridPlane Plane;
		
		public int WorkPlaneOrStoreyIndex;
		
		public double PlaneOffset;
		
		public EStructuralGridVisibility Visibility;
	}
}
