/*
 * Line support entry made of the support type, LineId, nested stiffness, nonlinearity and
 * resistance records, then surface, domain and reference ids. Sequential layout makes field order
 * binding.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("A721A83B-2974-477F-B83E-878780254280")]
	public struct RBulkLineSupport
	{
		public ELineSupportType SupportType;

		public int LineId;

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
