/*
 * Surface response: linear, tension only, compression only or bilinear.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("1DC60128-5330-419B-94FB-AD7320262476")]
	public enum ESurfaceCharacteristics
	{
		schLinear,
		schTensionOnly,
		schCompressionOnly,
		schBilinear
	}
}
