using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// The values are numbered 0 to 8, with three translational components, then three rotational
	/// ones, and then the resultant entries.
	/// </summary>
	[Guid("136BD0C2-A8D8-4025-8E38-4532D0ED5246")]
	public enum ENodalSupportForce
	{
		nsfRx,
		nsfRy,
		nsfRz,
		nsfRxx,
		nsfRyy,
		nsfRzz,
		nsfRr,
		nsfRrr,
		nsfRalpha,
		/// <summary>The support reactions (rather than the forces in the supports).</summary>
		nsfReaction
	}
}
