using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Timber design parameters!Eurocode5.V172
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("5D50F0C9-759B-4A21-9009-31309F922EA2")]
	public struct RTimberDesignParameters_EC_V172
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
		
		/// <summary>
		/// The layout matches RTimberDesignParameters_EC_V171 up to fpKLT, so both records share
		/// the same field offsets up to that point.
		/// </summary>
		public int CrossSectionIndex;
		
		public ELongBoolean slsEyLimitDef;
		
		public ELongBoolean slsEzLimitDef;
		
		public ELongBoolean slsUyDef;
		
		public ELongBoolean slsUzDef;
		
		public ETimberSLSEMethod slsEMode;
		
		public ETimberSLSLMethod slsLMode;
		
		public ETimberSLSPreCamberCurve slsPreCamberCurve;
		
		public double slsCustomLy;
		
		public double slsCustomLz;
		
		public double slsUy;
		
		public double slsUz;
		
		public ETimberSLSDesignCreepMode slsCreepMode;
		
		public double slsPhi;
		
		public double xmax_Pos;
		
		public ELongBoolean CheckFinalDeformation;
		
		public ELongBoolean CheckInstaDeformation;
		
		public ETimberSLSFinalCalcMode SLSFinalCalcMode;
		
		public double slsEyLimit;
		
		public double slsEzLimit;
		
		public double slsInstaEyLimit;
		
		public double slsInstaEzLimit;
		
		public ELongBoolean FireResistDef;
		
		public double fpKy;
		
		public double fpKz;
		
		public double fpKLT;
		
		/// <summary>
		/// Buckling and LTB are added at the end, so this record is larger than the V171 one and
		/// the two cannot be swapped.
		/// </summary>
		public ELongBoolean Buckling;
		
		public ELongBoolean LTB;
	}
}
