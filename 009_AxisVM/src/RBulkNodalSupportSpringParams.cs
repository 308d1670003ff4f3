/*
 * Nodal support entry that carries a nested RSpringParamIndexes record, an IsolatorParamIndex
 * integer and IsolatorD2. These are followed by node, member, surface, domain and three reference
 * ids, and the sequential 8-byte-packed layout fixes their order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("513D8D97-B552-4323-B612-C33186044CA7")]
	public struct RBulkNodalSupportSpringParams
	{
		public ENodalSupportType SupportType;

		public RSpringParamIndexes SpringParamIndexes;

		public int IsolatorParamIndex;

		public double IsolatorD2;

		public int NodeId;

		public int MemberID;

		public int SurfaceId1;

		public int SurfaceId2;

		public int DomainId1;

		public int DomainId2;

		public int ReferenceId;

		public int ReferenceIdx;

		public int ReferenceIdz;
	}
}
