/*
 * Damping model for spring parameters: Kelvin, Maxwell or none.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("F9DBCABF-987C-4096-8808-3F8BF3392933")]
	public enum ESpringParDampingType
	{
		spdtKelvin,
		spdtMaxwell,
		spdtNoDamping
	}
}
