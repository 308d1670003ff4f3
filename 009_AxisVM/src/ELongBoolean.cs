/*
 * A two-valued boolean for COM, where lbFalse is 0 and lbTrue is 1.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("7CA367DA-91C2-498F-81E9-0486CD49609B")]
	public enum ELongBoolean
	{
		lbFalse,
		lbTrue
	}
}
