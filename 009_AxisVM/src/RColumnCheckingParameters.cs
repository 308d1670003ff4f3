/*
 * Column check options: four CalcEcc flags, Ky and Kz, ColumnLength next to its IsCustomLength
 * flag, fieff_EC_ITA, and SwayImp. These are followed by integer buckling modes for y and z, two
 * SIA-suffixed values, and Sum2ndEccentricites.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("A4DA5A95-D84C-4000-9922-60E35A866A30")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RColumnCheckingParameters
	{
		public ELongBoolean CalcEccIncy;

		public ELongBoolean CalcEccIncz;

		public ELongBoolean CalcEcc2Y;

		public ELongBoolean CalcEcc2Z;

		public double Ky;

		public double Kz;

		public ELongBoolean IsCustomLength;

		public double ColumnLength;

		public double fieff_EC_ITA;

		public ELongBoolean SwayImp;

		public int BucklingModeY;

		public int BucklingModeZ;

		public double ShrinkCreepEpsSIA;

		public ELongBoolean ApproximateCurvatureSIA;

		public ELongBoolean Sum2ndEccentricites;
	}
}
