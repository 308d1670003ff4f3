/*
 * Text box settings: node and layer ids, a 3D position, a label orientation and a dimension style.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("F249F8D1-ACEA-4E15-AC3F-58957DD5693B")]
	public struct RTextBoxParameters
	{
		
		public int NodeId;
		
		public int LayerID;
		
		public RPoint3d Position;
		
		public EDimensionLabelOrientation LabelOrientation;
		
		public EDimensionStyle TextBoxStyle;
	}
}
