/*
 * Laid out like RBulkLineSupport except that ShearStiffness follows Resistances, which shifts
 * every later id field. It matches RBulkMemberWSSupport apart from LineId.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("82C50D21-EFA0-485A-93E3-6063341D4D4A")]
	public struct RBulkWSLineSupport
	{
		public ELineSupportType SupportType;

		public int LineId;

		public RStiffnesses Stiffnesses;

		public RNonLinearity NonLinearity;

		public RResistances Resistances;

		public double ShearStiffness;

		public int SurfaceId1;

		public int SurfaceId2;

		public int DomainId1;

		public int DomainId2;

		public int ReferenceId;
	}
}
