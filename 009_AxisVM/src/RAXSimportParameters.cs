/*
 * Record of import options marshaled through COM. Sequential layout with 8-byte packing makes
 * field order and types define the binary layout, so reordering fields corrupts the exchange.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("7314F153-7B58-4852-909E-B1FC9DF3A259")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RAXSimportParameters
	{
		public RPoint3d Place;

		public double CheckTolerance;

		public ELongBoolean MergeLoadCases;

		public ELongBoolean UserInteraction;

		public ELongBoolean IgnoreDesignCode;

		public ELongBoolean MergeLayers;

		public EaxsImportCustomParts CustomParts;
	}
}
