/*
 * One grid line running from P1 to P2, with a normal vector, colour, extension, title display, a
 * logical-part flag and a plane tolerance.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("5A598030-DC43-4042-BBF6-39BD3762AC02")]
	public struct RStructuralGridLineParams
	{
		
		public RPoint3d P1;
		
		public RPoint3d P2;
		
		public RPoint3d NormalVector;
		
		public int Colour;
		
		public double Extension;
		
		public EShowStructuralGridLineTitle ShowTitle;
		
		public ELongBoolean ToLogicalPart;
		
		public double PlaneTolerance;
	}
}
