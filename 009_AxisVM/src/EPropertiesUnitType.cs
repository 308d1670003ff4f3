/*
 * Seven property unit kinds, numbered from 0 (put_Beam_length) to 6 (put_Gap_opening).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("FC5B9F2F-6314-47F1-8882-1CA9AD2332E7")]
	public enum EPropertiesUnitType
	{
		put_Beam_length,
		put_Thickness,
		put_Surface,
		put_Volume,
		put_Mass,
		put_Mass_per_length,
		put_Gap_opening
	}
}
