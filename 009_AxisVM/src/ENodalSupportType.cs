/*
 * Six nodal support types, numbered from 0 (nstNodalGlobal) to 5 (nstSeismicIsolator).
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("B3F9B14E-A92D-4C3B-8AA3-EED1A47E316A")]
	public enum ENodalSupportType
	{
		nstNodalGlobal,
		nstNodalBeamRelative,
		nstNodalEdgeRelative,
		nstNodalReference,
		nstTrieder,
		nstSeismicIsolator
	}
}
