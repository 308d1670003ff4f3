/*
 * Like RBulkMemberSupport, but with ShearStiffness inserted after Resistances. Because the
 * insertion sits mid-record, every following id field has a different offset than in
 * RBulkMemberSupport.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("831A0804-606C-4BD3-BCC4-4661AA05D7F4")]
	public struct RBulkMemberWSSupport
	{
		public ELineSupportType SupportType;

		public int MemberID;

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
