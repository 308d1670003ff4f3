using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Timber design parameters
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("57041212-5D6A-4BB8-AF55-8AFA00E46947")]
	public struct RTimberDesignParameters
	{
		
		/// <summary>
		/// Breaks at elements.
		/// </summary>
		public ELongBoolean BreakAtElements;
		
		/// <summary>
		/// Europe: EN & national code: SIA & national code: ÖNORM-B
		/// </summary>
		public RTimberDesignParameters_EC_SIA_ITA EC_SIA_ITA;
	}
}
