/*
 * Five seismic zone values, numbered 0 to 4, under two prefixes, rcbss and rcbssz.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("FBF9007F-E69B-4821-B54D-F2761BE92CC3")]
	public enum ERCBeam_ECRO_STAS_SeismicZone
	{
		rcbssSeismicH,
		rcbssSeismicM,
		rcbsszAntiSeismic,
		rcbsszSeismicH,
		rcbsszSeismicM
	}
}
