using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Timber design parameters!Eurocode5.V153
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("58886909-81AB-47B1-8A70-746C292A8FD3")]
	public struct RTimberDesignParameters_EC_V153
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
		/// The fields from here on follow the shared EN timber fields; the native record reads them
		/// by position, so do not reorder them or insert new ones.
		/// </summary>
		public ELongBoolean slsEyLimitDef;
		
		public ELongBoolean slsEzLimitDef;
		
		public ELongBoolean slsUyDef;
		
		public ELongBoolean slsUzDef;
		
		public ETimberSLSEMethod slsEMode;
		
		public ETimberSLSLMethod slsLMode;
		
		public ETimberSLSPreCamberCurve slsPreCamberCurve;
		
		public double slsEyLimit;
		
		public double slsEzLimit;
		
		public double slsCustomLy;
		
		public double slsCustomLz;
		
		public double slsUy;
		
		public double slsUz;
		
		public ETimberSLSDesignCreepMode slsCreepMode;
		
		/// <summary>
		/// slsPhi sits after slsCreepMode and is kept as a separate value.
		/// </summary>
		public double slsPhi;
		
		/// <summary>
		/// Fire fields close the record; fpKLT is spelled differently from Klt above.
		/// </summary>
		public ELongBoolean FireResistDef;
		
		public double fpKy;
		
		public double fpKz;
		
		public double fpKLT;
	}
}
