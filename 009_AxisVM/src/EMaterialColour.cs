/*
 * Pairs a fill value and a Contour value per material, each a fixed integer literal. The values
 * are not in sequence, and only mclOtherContour is zero.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("32B46392-DF2B-4A26-8AA6-77B916DCA9E4")]
	public enum EMaterialColour
	{
		mclOther = 44732672,
		mclOtherContour = 0,
		mclSteel = 39134390,
		mclSteelContour = 39124992,
		mclConcrete = 44742326,
		mclConcreteContour = 33554432,
		mclTimber = 33582518,
		mclTimberContour = 33563720,
		mclAluminium = 50313837,
		mclAluminiumContour = 39143496,
		mclBrick = 8031416,
		mclBrickContour = 3424867
	}
}
