using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Steel design parameters!unified structure
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("31977DE1-5B87-496E-81F5-C844EAB7E3AA")]
	public struct RSteelDesignParameters_V181
	{
		
		/// <summary>
		/// Europe&Hungary:EN&MSZ_EN
		/// </summary>
		public RSteelDesignParameters_EC_SIA_ITA_V181 EC_SIA_ITA;
		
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
