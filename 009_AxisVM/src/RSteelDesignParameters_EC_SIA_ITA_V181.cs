using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Steel design parameters!Europe&Hungary:EN&MSZ_EN
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("59E8FB1D-E00F-4076-BF1F-5F0C991743E9")]
	public struct RSteelDesignParameters_EC_SIA_ITA_V181
	{
		
		/// <summary>
		/// Breaks at elements.
		/// </summary>
		public ELongBoolean BreakAtElements;
		
		/// <summary>
		/// Coeff(s) of eff.lengths.
		/// </summary>
		public double Ky;
		
		/// <summary>
		/// Coeff of eff.lengths.
		/// </summary>
		public double Kz;
		
		/// <summary>
		/// Coeff of eff.lengths.
		/// </summary>
		public double Kw;
		
		/// <summary>
		/// Coeff of eff.lengths.
		/// </summary>
		public double C1;
		
		/// <summary>
		/// Coeff of eff.lengths.
		/// </summary>
		public double C2;
		
		/// <summary>
		/// Coeff of eff.lengths.
		/// </summary>
		public double C3;
		
		/// <summary>
		/// Distance of load application and shear centre in direction of u.
		/// </summary>
		public double Za;
		
		/// <summary>
		/// Coeff of eff.lengths.
		/// </summary>
		public double kt;
		
		/// <summary>
		/// Initial imperfection value for web slenderness.
		/// </summary>
		public double akr;
		
		/// <summary>
		/// Distance between stiffeners.
		/// </summary>
		public double a;
		
		/// <summary>
		/// Stiffening.
		/// </summary>
		public EStiffeners Stiffeners;
		
		/// <summary>
		/// (EC)Design situation.
		/// </summary>
		public int SDP_Class;
		
		/// <summary>
		/// Braced y -> TRUE
		/// </summary>
		public ELongBoolean YBraced;
		
		/// <summary>
		/// Braced z -> TRUE
		/// </summary>
		public ELongBoolean ZBraced;
		
		/// <summary>
		/// Mcr calculation method.
		/// </summary>
		public EMcrMethod McrMethod;
		
		/// <summary>
		/// Design approach.
		/// </summary>
		public EDesignApproach DesignApproach;
		
		/// <summary>
		/// fse,y parameter.
		/// </summary>
		public double fse;
		
		/// <summary>
		/// Cantilever
		/// </summary>
		public ELongBoolean Cantilever;
		
		/// <summary>
		/// Cantilever fixed end.
		/// </summary>
		public ESteelCantileverFixedEnd CantileverFixedEnd;
		
		/// <summary>
		/// Flexural buckling.
		/// </summary>
		public ELongBoolean FlexuralBuckling;
		
		/// <summary>
		/// Lateral torsional buckling.
		/// </summary>
		public ELongBoolean LateralTorsionalBuckling;
		
		/// <summary>
		/// Web shear buckling.
		/// </summary>
		public ELongBoolean WebShearBuckling;
		
		/// <summary>
		/// Buckling length mode for y direction.
		/// </summary>
		public ESteelBucklingLengthMode BucklingLengthModeY;
		
		/// <summary>
		/// Buckling length mode for z direction.
		/// </summary>
		public ESteelBucklingLengthMode BucklingLengthModeZ;
		
		/// <summary>
		/// Custom buckling length value for y direction.
		/// </summary>
		public double Ly;
		
		/// <summary>
		/// Custom buckling length value for z direction.
		/// </summary>
		public double Lz;
		
		/// <summary>
		/// Gives the possibility to set a custom value for effective handling the N bending moments.
		/// </summary>
		public ELongBoolean ConsiderN;
		
		/// <summary>
		/// Eta coefficient.
		/// </summary>
		public double Eta;
		
		/// <summary>
		/// Lateral supports.
		/// </summary>
		public ESteelLateralSupports LateralSupports;
		
		/// <summary>
		/// Custom critical moment.
		/// </summary>
		public double Mcr;
		
		/// <summary>
		/// XZ buckling location geometry.
		/// </summary>
		public ELongBoolean BucklLocXZGeom;
		
		/// <summary>
		/// XY buckling location geometry.
		/// </summary>
		public ELongBoolean BucklLocXYGeom;
		
		/// <summary>
		/// LTB requirement for warping prevention.
		/// </summary>
		public ELongBoolean LTBWarp;
		
		/// <summary>
		/// Load position.
		/// </summary>
		public ESteelLoadPosition LoadPosition;
		
		/// <summary>
		/// Buckling curve along y plane.
		/// </summary>
		public ESteelBucklingCurves BucklingCurvesY;
		
		/// <summary>
		/// Buckling curve along z plane
		/// </summary>
		public ESteelBucklingCurves BucklingCurvesZ;
		
		/// <summary>
		/// LTB buckling curve settings.
		/// </summary>
		public ESteelLTBucklingCurves LTBucklingCurves;
		
		/// <summary>
		/// Overwrite classification settings.
		/// </summary>
		public ESteelClassificationType ClassificationType;
		
		/// <summary>
		/// Redefine fire parameters.
		/// </summary>
		public ELongBoolean FireResistDef;
		
		/// <summary>
		/// Only prescribed fire parameters.
		/// </summary>
		public ELongBoolean fpOnlyPrescribed;
		
		/// <summary>
		/// Ky fire parameter.
		/// </summary>
		public double fpKy;
		
		/// <summary>
		/// Kz fire parameter.
		/// </summary>
		public double fpKz;
		
		/// <summary>
		/// Kw fire parameter.
		/// </summary>
		public double fpKw;
		
		/// <summary>
		/// C1 fire parameter.
		/// </summary>
		public double fpC1;
		
		/// <summary>
		/// C2 fire parameter.
		/// </summary>
		public double fpC2;
		
		/// <summary>
		/// C3 fire parameter.
		/// </summary>
		public double fpC3;
		
		/// <summary>
		/// Ly fire parameter.
		/// </summary>
		public double fpLy;
		
		/// <summary>
		/// Lz fire parameter.
		/// </summary>
		public double fpLz;
		
		/// <summary>
		/// Mcr fire parameter.
		/// </summary>
		public double fpMcr;
		
		/// <summary>
		/// Beta correction factor method for fire parameters.
		/// </summary>
		public ESteelFireParBetaMethod fpBetaMethod;
		
		/// <summary>
		/// Beta My fire parameter.
		/// </summary>
		public double fpBetaMy;
		
		/// <summary>
		/// Beta Mz fire parameter.
		/// </summary>
		public double fpBetaMz;
		
		/// <summary>
		/// Beta LT fire parameter.
		/// </summary>
		public double fpBetaLT;
		
		/// <summary>
		/// SLS rotation angle for deformation check evaluation.
		/// </summary>
		public double slsAngle;
		
		/// <summary>
		/// SLS Ey limit definition on.
		/// </summary>
		public ELongBoolean slsEyLimitDef;
		
		/// <summary>
		/// SLS Ez limit definition on.
		/// </summary>
		public ELongBoolean slsEzLimitDef;
		
		/// <summary>
		/// SLS Hx limit definition on.
		/// </summary>
		public ELongBoolean slsHxLimitDef;
		
		/// <summary>
		/// SLS Hy limit definition on.
		/// </summary>
		public ELongBoolean slsHyLimitDef;
		
		/// <summary>
		/// SLS Uy definition limit definition on.
		/// </summary>
		public ELongBoolean slsUyDef;
		
		/// <summary>
		/// SLS Uz definition limit definition on.
		/// </summary>
		public ELongBoolean slsUzDef;
		
		/// <summary>
		/// Global eval of under-dimensioned shape.
		/// </summary>
		public ELongBoolean slsHGlob;
		
		/// <summary>
		/// Under dimension height evaluation mode.
		/// </summary>
		public ESteelSLSHMethod slsHMode;
		
		/// <summary>
		/// Under dimension E elevation of truss evaluation mode.
		/// </summary>
		public ESteelSLSEMethod slsEMode;
		
		/// <summary>
		/// Under dimension span evaluation mode.
		/// </summary>
		public ESteelSLSLMethod slsLMode;
		
		/// <summary>
		/// Pre camber influence curve basis mode.
		/// </summary>
		public ESteelSLSPreCamberCurve slsPreCamberCurve;
		
		/// <summary>
		/// SLS Ey limit value.
		/// </summary>
		public double slsEyLimit;
		
		/// <summary>
		/// SLS Ez limit value.
		/// </summary>
		public double slsEzLimit;
		
		/// <summary>
		/// SLS Hx limit value.
		/// </summary>
		public double slsHxLimit;
		
		/// <summary>
		/// SLS Hy limit value.
		/// </summary>
		public double slsHyLimit;
		
		/// <summary>
		/// SLS Uy limit value.
		/// </summary>
		public double slsUy;
		
		/// <summary>
		/// SLS Uz limit value.
		/// </summary>
		public double slsUz;
		
		/// <summary>
		/// Custom by height buckling span.
		/// </summary>
		public double slsCustomLy;
		
		/// <summary>
		/// Custom lateral unbraced length for under-dimension span evaluation.
		/// </summary>
		public double slsCustomLz;
		
		/// <summary>
		/// Custom under-dimension elevation of truss height.
		/// </summary>
		public double slsCustomH;
		
		/// <summary>
		/// Ratio of truss peak elevation (E) and height (H).
		/// </summary>
		public double slsRatio;
	}
}
