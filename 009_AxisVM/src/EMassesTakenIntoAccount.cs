/*
 * Picks which masses count: all of them, those above height Z, or those above a selected storey.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("C0C6ED3C-EEE8-4DDB-87AF-1B7549E46FE4")]
	public enum EMassesTakenIntoAccount
	{
		mtiaAll,
		mtiaAboveHeightZ,
		mtiaAboveSelectedStory
	}
}
