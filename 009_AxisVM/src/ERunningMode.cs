using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	// Kind of action (eg. one way or round trip)
	[Guid("2A346B18-AE2E-4EA7-969A-66A320344DB1")]
	public enum ERunningMode
	{
		/// <summary>
		/// Underlying values are fixed at 0 and 1 to match the COM contract.
		/// </summary>
		rmOneWay = 0,
		rmRoundTrip = 1
	}
}
