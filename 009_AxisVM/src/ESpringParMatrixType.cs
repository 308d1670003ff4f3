/*
 * Spring stiffness uses either the tangent matrix (0) or the initial matrix (1).
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("BD542548-44A5-42AB-A117-32CC81275535")]
	public enum ESpringParMatrixType
	{
		spmtTangentMatrix,
		spmtInitialMatrix
	}
}
