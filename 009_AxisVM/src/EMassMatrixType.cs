/*
 * Selects a diagonal (0) or a consistent (1) mass matrix.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("2F985C25-4A1F-48EA-A006-F4093D95DE9E")]
	public enum EMassMatrixType
	{
		mtDiagonal,
		mtConsistent
	}
}
