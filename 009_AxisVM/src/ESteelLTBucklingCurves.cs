/*
 * Works like ESteelBucklingCurves but has no a0, so sltbc_a is 1, not 2.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("3F8DD095-D66E-48C6-9FC7-8B535FF44567")]
	public enum ESteelLTBucklingCurves
	{
		sltbc_Auto,
		sltbc_a,
		sltbc_b,
		sltbc_c,
		sltbc_d
	}
}
