/*
 * Nine doubles: y and z pairs for Tx, Vy, Vz and Tw, with a single w between the Vz and Tw pairs.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("A4B8F50F-8FDB-4FE6-9826-7AEA50648832")]
	public struct RStressPointParams
	{
		
		public double Tx_y;
		
		public double Tx_z;
		
		public double Vy_y;
		
		public double Vy_z;
		
		public double Vz_y;
		
		public double Vz_z;
		
		public double w;
		
		public double Tw_y;
		
		public double Tw_z;
	}
}
