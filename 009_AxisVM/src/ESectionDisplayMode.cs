/*
 * Section display options, numbered 0 to 5 in declaration order, so reordering the members changes
 * their stored values.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("74E9BB37-51A5-42BF-B149-4E5D01B59E94")]
	public enum ESectionDisplayMode
	{
		sdmDiagramOnly,
		sdmDiagramAvg,
		sdmDiagramRes,
		sdmResultant,
		sdmDiagramSegWidth,
		sdmNone
	}
}
