using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Reduction factors for stiff factors
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("7884B13A-8933-49A6-805B-46B92F7F7D32")]
	public struct RSurfaceStiffnessFactors
	{
		
		/// <summary>
		/// Torsion stiffness factor.
		/// </summary>
		public double k_torsion;
		
		/// <summary>
		/// Shear stiffness factor.
		/// </summary>
		public double k_shear;
		
		/// <summary>
		/// Bending stiffness factor.
		/// </summary>
		public double k_bending;
	}
}
