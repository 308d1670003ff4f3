/*
 * Hardening rule for spring parameters: isotropic (0) or kinematic (1).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("07504C5E-43B8-4C4F-8E18-D24CBCE720A8")]
	public enum ESpringParHardeningRule
	{
		sphrIsotropic,
		sphrKinematic
	}
}
