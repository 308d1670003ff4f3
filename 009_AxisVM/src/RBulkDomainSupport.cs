/*
 * One domain support entry that nests the XYZ stiffness, nonlinearity and resistance records
 * inline, in sequential 8-byte-packed layout.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("B3234F73-8D1F-4F6B-BAC5-33E704797F39")]
	public struct RBulkDomainSupport
	{
		public ESurfaceSupportType SupportType;

		public int DomainId;

		public RStiffnessesXYZ Stiffnesses;

		public RNonLinearityXYZ NonLinearity;

		public RResistancesXYZ Resistances;

		public double ShearStiffness;
	}
}
