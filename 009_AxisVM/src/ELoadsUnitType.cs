/*
 * Names eleven unit kinds for load values, numbered implicitly from lut_Force at 0 to
 * lut_Fire_duration at 10.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("C53A2DDE-45A7-471A-A3C6-A0B72FF1F497")]
	public enum ELoadsUnitType
	{
		lut_Force,
		lut_Moment,
		lut_Line_force,
		lut_Line_force_moment,
		lut_Surface_force,
		lut_Temperature,
		lut_Temperature_variation,
		lut_Design_fire_load_density,
		lut_Specific_heat,
		lut_Section_factor,
		lut_Fire_duration
	}
}
