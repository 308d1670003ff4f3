using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Surface((Pt1, Pt2, Pt3, Pt4) or (Pt1, Pt2, Pt3))((Pt1, Pt2, Pt3, Pt4) or (Pt1, Pt2, Pt3))
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("8D71C1B7-D594-463D-87D3-2A3C204CA835")]
	public struct RSurface
	{
		
		/// <summary>
		/// Number of contour points.
		/// </summary>
		public int N;
		
		/// <summary>
		/// Index of line1.
		/// </summary>
		public int LineIndex1;
		
		/// <summary>
		/// Index of line2.
		/// </summary>
		public int LineIndex2;
		
		/// <summary>
		/// Index of line3.
		/// </summary>
		public int LineIndex3;
		
		/// <summary>
		/// Index of line4 (defined only if n = 4).
		/// </summary>
		public int LineIndex4;
		
		/// <summary>
		/// Attr and DomainIndex follow the line indexes; LineIndex4 is read only when N is 4.
		/// </summary>
		public RSurfaceAttr Attr;
		
		public int DomainIndex;
	}
}
