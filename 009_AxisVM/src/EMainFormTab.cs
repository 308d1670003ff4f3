/*
 * Names main form tabs in declaration order, from mftGeometry at 0 to mftConstructionStages at 13,
 * with implicit values.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("DBA93717-D857-49C4-9EEF-AB455C2DD8C6")]
	public enum EMainFormTab
	{
		mftGeometry,
		mftElements,
		mftLoads,
		mftMesh,
		mftStatic,
		mftVibration,
		mftDynamic,
		mftBuckling,
		mftRCDesign,
		mftSteelDesign,
		mftTimberDesign,
		mftMasonryDesign,
		mftWind,
		mftConstructionStages
	}
}
