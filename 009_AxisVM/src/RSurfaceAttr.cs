using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	///Surface attribute
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("8E37D005-D83D-49A7-A493-FECCEB7C29B9")]
	public struct RSurfaceAttr
	{
		
		/// <summary>
		/// Thickness.
		/// </summary>
		public double Thickness;
		
		/// <summary>
		/// Surface type.
		/// </summary>
		public ESurfaceType SurfaceType;
		
		/// <summary>
		/// Z axis id.
		/// </summary>
		public int RefZId;
		
		/// <summary>
		/// X axis id.
		/// </summary>
		public int RefXId;
		
		/// <summary>
		/// Material id.
		/// </summary>
		public int MaterialId;
		
		/// <summary>
		/// These three embedded records are marshalled inline, so changing their types changes this
		/// struct's size.
		/// </summary>
		public RElasticFoundationXYZ ElasticFoundation;
		
		public RNonLinearityXYZ NonLinearity;
		
		public RResistancesXYZ Resistance;
		
		/// <summary>
		/// Surface characteristics.
		/// </summary>
		public ESurfaceCharacteristics Charactersitics;
	}
}
