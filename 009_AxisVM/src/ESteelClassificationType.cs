/*
 * Steel classification is based on N, M, NM or the maximum stress.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("5CD87DAE-5C43-454D-945C-1933F36E77B1")]
	public enum ESteelClassificationType
	{
		// 0
		sct_N,
		// 1
		sct_M,
		// 2
		sct_NM,
		// 3
		sct_MaxStress
	}
}
