using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Steel design parameters!unified structure
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("9912D68A-0482-4E28-8490-5071AE7F3D63")]
	public struct RSteelDesignParameters_V172
	{
		
		/// <summary>
		/// Europe&Hungary:EN&MSZ_EN
		/// </summary>
		public RSteelDesignParameters_EC_SIA_ITA_V172 EC_SIA_ITA;
		
		/// <summary>
		/// Hungary:MSZ98
		/// </summary>
		public RSteelDesignParameters_MSZ_STAS MSZ_STAS;
		
		/// <summary>
		/// Netherlands:NEN
		/// </summary>
		public RSteelDesignParameters_NEN NEN;
	}
}
