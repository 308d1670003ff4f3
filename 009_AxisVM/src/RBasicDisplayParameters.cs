/*
 * Display settings record that nests an RWriteValuesTo value inline. Sequential layout makes
 * declaration order part of the marshaling contract.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("28B230ED-5561-4B0A-AE3A-0C056AA41BB5")]
	[StructLayout(LayoutKind.Sequential, Pack = 8)]
	public struct RBasicDisplayParameters
	{
		public EResultComponent ResultComponent;

		public double Scale;

		public EDisplayMode DisplayMode;

		public EDisplayShape DisplayShape;

		public RWriteValuesTo WriteValuesTo;
	}
}
