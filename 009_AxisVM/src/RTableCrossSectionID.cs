/*
 * Pairs a table id with a cross-section id; with only two ints, Pack=4 gives the same eight-byte
 * layout that Pack=8 would.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, Pack=4)]
	[Guid("868C5747-A187-4F3B-A6E4-2766C42659E2")]
	public struct RTableCrossSectionID
	{
		
		public int TableID;
		
		public int CrossSectionID;
	}
}
