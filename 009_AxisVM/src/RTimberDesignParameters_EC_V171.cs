using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Timber design parameters!Eurocode5.V172
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("431B923E-CC3A-44A6-9C1B-1E8980AA8861")]
	public struct RTimberDesignParameters_EC_V171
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
		/// CrossSectionIndex comes right after LayerThickness, so this record's layout differs from
		/// the V153 one from this point on.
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
		
		/// <summary>
		/// xmax_Pos and the deformation check flags appear here, before the limit values, unlike in
		/// the V153 record.
		/// </summary>
		public double xmax_Pos;
		
		public ELongBoolean CheckFinalDeformation;
		
		public ELongBoolean CheckInstaDeformation;
		
		public ETimberSLSFinalCalcMode SLSFinalCalcMode;
		
		/// <summary>
		/// The final and instantaneous limits are kept as separate pairs, each with its own Ey and
		/// Ez value.
		/// </summary>
		public double slsEyLimit;
		
		public double slsEzLimit;
		
		public double slsInstaEyLimit;
		
		public double slsInstaEzLimit;
		
		public ELongBoolean FireResistDef;
		
		public double fpKy;
		
		public double fpKz;
		
		public double fpKLT;
	}
}
