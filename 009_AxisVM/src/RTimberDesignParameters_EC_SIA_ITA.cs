using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Timber design parameters!Europe:EN&national code:SIA&national code:ÖNORM-B
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("15981CDA-F565-44A1-8FC9-6B8B93ED58DA")]
	public struct RTimberDesignParameters_EC_SIA_ITA
	{
		
		/// <summary>
		/// Buckling length coefficient in Y direction.
		/// </summary>
		public double Ky;
		
		/// <summary>
		/// Buckling length coefficient in Z direction.
		/// </summary>
		public double Kz;
		
		/// <summary>
		/// Lateral torsional buckling length coefficient.
		/// </summary>
		public double Klt;
		
		/// <summary>
		/// Position of the load.
		/// </summary>
		public ELoadPositionType LoadPosition;
		
		/// <summary>
		/// Grain.
		/// </summary>
		public ETimberGrain Grain;
		
		/// <summary>
		/// Max thickness of the layer.
		/// </summary>
		public double LayerThickness;
	}
}
