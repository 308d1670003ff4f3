/*
 * Same field shape as RBulkLineSupport but keyed by MemberID. The nested records are stored
 * inline, so their own layouts feed into this record's offsets.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("C812D36D-AC0E-43FC-9FA9-BAC496980E94")]
	public struct RBulkMemberSupport
	{
		public ELineSupportType SupportType;

		public int MemberID;

		public RStiffnesses Stiffnesses;

		public RNonLinearity NonLinearity;

		public RResistances Resistances;

		public int SurfaceId1;

		public int SurfaceId2;

		public int DomainId1;

		public int DomainId2;

		public int ReferenceId;
	}
}
