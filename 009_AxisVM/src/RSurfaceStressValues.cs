/*
 * Nine stress doubles, each prefixed ssv, for one level of one point; RSurfaceStressValuesTMB
 * stacks three of these.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("01ADE7C5-DD78-4C1C-9F16-425AD25F902E")]
	public struct RSurfaceStressValues
	{
		
		public double ssvSxx;
		
		public double ssvSyy;
		
		public double ssvSxy;
		
		public double ssvSxz;
		
		public double ssvSyz;
		
		public double ssvSVM;
		
		public double ssvS1;
		
		public double ssvS2;
		
		public double ssvAs;
	}
}
