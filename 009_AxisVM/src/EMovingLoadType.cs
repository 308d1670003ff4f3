/*
 * Chooses whether a moving load runs on a beam (0) or on a domain (1).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("1FAB0510-59AC-459C-B54C-6178C9DF9528")]
	public enum EMovingLoadType
	{
		mltMovingLoadOnBeam,
		mltMovingLoadOnDomain
	}
}
