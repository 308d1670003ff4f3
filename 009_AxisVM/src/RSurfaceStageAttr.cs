using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Surface stage attribute
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("09DDEA46-C266-440D-9B4A-7BC64FA3B055")]
	public struct RSurfaceStageAttr
	{
		
		/// <summary>
		/// Redefine material
		/// </summary>
		public ELongBoolean MaterialDef;
		
		/// <summary>
		/// Material id.
		/// </summary>
		public int MaterialId;
		
		/// <summary>
		/// Redefine thickness
		/// </summary>
		public ELongBoolean ThicknessDef;
		
		/// <summary>
		/// Thickness.
		/// </summary>
		public double Thickness;
	}
}
