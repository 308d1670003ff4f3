/*
 * Settings for generating a structural grid: a 2D offset and a rotation in degrees, a colour and
 * an extension, then a label type and a positive-direction flag for X, and the same pair for Y.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=8)]
	[Guid("C8ECD6F8-20D0-48AA-B200-29FB622EE42D")]
	public struct RStructuralGridGenerationParams
	{
		
		public RPoint2d Offset;
		
		public double RotDeg;
		
		public int Colour;
		
		public double Extension;
		
		public EStructuralGridLabelType LabelTypeX;
		
		public ELongBoolean GenerateInPositiveX;
		
		public EStructuralGridLabelType LabelTypeY;
		
		public ELongBoolean GenerateInPositiveY;
		
		public EShowStructuralGridLineTitle ShowStructuralGridLineTitle;
	}
}
