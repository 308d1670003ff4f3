/*
 * Negative codes from -100001 to -100005 for spring parameter validation. They cover
 * inconsistencies, negative values and speWFOutOfRange.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("6B1DD038-2E6D-4858-8AD2-85B997D01203")]
	public enum ESpringParError
	{
		speNLEInconsistency = -100001,
		speNegativeValueMustBePositive = -100002,
		speNLPInconsistency = -100003,
		speWFOutOfRange = -100004,
		speInconsistency = -100005
	}
}
