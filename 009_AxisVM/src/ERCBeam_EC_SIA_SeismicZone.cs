/*
 * Three seismic zone values: SeismicH is 0, SeismicM is 1, and AntiSeismic is 2.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("3F425E6D-C970-4DE7-98FD-5A629DBA5058")]
	public enum ERCBeam_EC_SIA_SeismicZone
	{
		rcbsecSeismicH,
		rcbsecSeismicM,
		rcbsecAntiSeismic
	}
}
