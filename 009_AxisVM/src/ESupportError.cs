/*
 * Negative codes for support calls: a node, line or reference index out of bounds, or incompatible
 * references.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("6CB68DCC-9039-4FC4-851E-8CF84D1108CB")]
	public enum ESupportError
	{
		seNodeIndexOutOfBounds = -100001,
		seLineIndexOutOfBounds = -100002,
		seReferenceIndexOutOfBounds = -100003,
		seIncompatibleReferences = -100004
	}
}
