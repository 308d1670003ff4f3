/*
 * The directions a spring resists: tension and compression, tension only, or compression only.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("FD865C09-64F9-47C8-A879-AE2C844FA3BC")]
	public enum ESpringParNonLinearity
	{
		spnlTensionAndCompression,
		spnlTensionOnly,
		spnlCompressionOnly
	}
}
