/*
 * Pairs a position, PosX, with a design value and a limit value, kept in declared field order.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("33EB4DDB-1B4A-4EC1-8CC3-8B6B1BDF6B9E")]
	public struct RSteelDesignResult
	{
		
		public double PosX;
		
		public double DesignValue;
		
		public double LimitValue;
	}
}
