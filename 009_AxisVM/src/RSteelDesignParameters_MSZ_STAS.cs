using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Steel design parameters!Hungary:MSZ98
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("705F686C-BC35-43FA-9B5F-19F8D5FDBA35")]
	public struct RSteelDesignParameters_MSZ_STAS
	{
		
		/// <summary>
		/// Breaks at elements.
		/// </summary>
		public ELongBoolean BreakAtElements;
		
		/// <summary>
		/// Ny parameter.
		/// </summary>
		public double nuy;
		
		/// <summary>
		/// Nz parameter.
		/// </summary>
		public double nuz;
		
		/// <summary>
		/// Nw parameter.
		/// </summary>
		public double nuw;
		
		/// <summary>
		/// Distance of plates of reinforcement.
		/// </summary>
		public double d;
		
		/// <summary>
		/// Distance of stiffeners.
		/// </summary>
		public double a;
		
		/// <summary>
		/// Stiffeners.
		/// </summary>
		public EStiffeners Stiffeners;
	}
}
