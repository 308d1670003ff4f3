using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Steel design parameters!unified structure
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("18EBA9B0-2506-428B-8075-97ACF682FDF9")]
	public struct RSteelDesignParameters_V27
	{
		
		/// <summary>
		/// Europe&Hungary:EN&MSZ_EN
		/// </summary>
		public RSteelDesignParameters_EC_SIA_ITA_V27 EC_SIA_ITA;
		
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
