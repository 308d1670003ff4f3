using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Steel design parameters!unified structure
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("A20033E9-E597-4F2E-9D95-6F231D95F5FE")]
	public struct RSteelDesignParameters_V153
	{
		
		/// <summary>
		/// Europe&Hungary:EN&MSZ_EN
		/// </summary>
		public RSteelDesignParameters_EC_SIA_ITA_V153 EC_SIA_ITA;
		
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
