/*
 * Cold-formed section settings. They cover transverse forces and three inline RBoltGroup records
 * for web, far web and flange bolts. Connection bolt and connection options follow, then shear and
 * rotational restraints, CDA and CDC values, and coating and forming options. Each nested
 * RBoltGroup is stored by value, so its layout feeds directly into the offsets of every later
 * field.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	[Guid("0FDA4AF5-2129-4AAB-AC0F-D2A281789E92")]
	public struct RColdFormedSection
	{
		public ELongBoolean TransverseForces;

		public ELongBoolean StiffeningAtSupport;

		public double TransverseForceC;

		public double TransverseForceE;

		public ETransverseForceType TransverseForceType;

		public double NominalBearingLength;

		public RBoltGroup WebBolts;

		public RBoltGroup WebFarBolts;

		public RBoltGroup FlangeBolts;

		public double ConnectionBoltDiameter;

		public EBoltStrengthType ConnectionBoltClass;

		public ELongBoolean DesignConnection;

		public EConnectionType ConnectionType;

		public ELongBoolean ConnectionSupportedByRafter;

		/// <summary>
		/// Each restraint value below is preceded by its own int flag rather than an ELongBoolean,
		/// and CDA and CDC follow the same pattern.
		/// </summary>
		public int ShearRestraintFlag;

		public double ShearRestraint;

		public double ShearRestraintLength;

		public int RotationalRestraintFlag;

		public double RotationalRestraint;

		public int CDAFlag;

		public double CDA;

		public int CDCFlag;

		public double CDC;

		public ELongBoolean UseAverage_fy;

		public ELongBoolean ConsiderCoating;

		public EFormingType FormingType;

		public double CoatThickness;

		public ECoatingTolerance Tolerance;

		public double CleatThickness;

		public ELongBoolean ExactOverlapProperties;
	}
}
