/*
 * One support given by an absolute position, an eccentricity and four restraint doubles;
 * Sequential layout means reordering fields changes the marshaled layout.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("06043B94-88EF-465A-A3D7-C00FEA6FD9D8")]
	public struct RSteelLTBSupport
	{
		
		public double AbsPos;
		
		public double Ecc;
		
		public double Ry;
		
		public double Rxx;
		
		public double Rzz;
		
		public double Rw;
	}
}
