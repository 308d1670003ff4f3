/*
 * Reinforcement record whose sequential, 8-byte-packed layout ties field order to the native
 * definition.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("0592D768-65D9-41BF-A9CD-3CECD6C963A9")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RActualReinforcement
	{
		public double ds;

		public double spacing;

		public ERebarType RebarType;

		public double Cover;

		public double Alpha;
	}
}
