using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Steel design parameters!Netherlands:NEN
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("F2D7A701-1D6A-46B4-8D65-4D44E68678DE")]
	public struct RSteelDesignParameters_NEN
	{
		
		/// <summary>
		/// Breaks at elements.
		/// </summary>
		public ELongBoolean BreakAtElements;
		
		/// <summary>
		/// Distortion resistent parameter.
		/// </summary>
		public double Kapy;
		
		/// <summary>
		/// Flange lateral resistent parameter.
		/// </summary>
		public double Kapz;
		
		/// <summary>
		/// Distance of cross section shear centre and lowest or highest point of the cross section.
		/// </summary>
		public double y;
		
		/// <summary>
		/// Effective buckling length of the compression flange.
		/// </summary>
		public double l1F;
		
		/// <summary>
		/// Theoretical deviation from the effective length of the compression flange..
		/// </summary>
		public double l1A;
		
		/// <summary>
		/// Effective buckling length of compression web.
		/// </summary>
		public double lgF;
		
		/// <summary>
		/// Theoretical deviation from the effective length of the web.
		/// </summary>
		public double lgA;
		
		/// <summary>
		/// Stabilization parameter.
		/// </summary>
		public double ak;
		
		/// <summary>
		/// Yield strength of prestressing steel.
		/// </summary>
		public double Fytot;
		
		/// <summary>
		/// Axial stress of cables under gravity loads.
		/// </summary>
		public double Fztot;
		
		/// <summary>
		/// Braced y -> TRUE
		/// </summary>
		public ELongBoolean YBraced;
		
		/// <summary>
		/// Braced z -> TRUE
		/// </summary>
		public ELongBoolean ZBraced;
		
		/// <summary>
		/// Torsion handling.
		/// </summary>
		public ETorsion Torsion;
	}
}
