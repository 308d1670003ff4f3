/*
 * Sentinel stage indices at the top of the 24-bit range: 16777215 (2^24 - 1) and the two values
 * just below it.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("544BB59C-8F8A-4E98-8460-1D22B5292DA6")]
	public enum EStageDefinition
	{
		sdNoStages = 16777215,
		sdInvalidStageIndex = 16777214,
		sdFinalStageIndex = 16777213
	}
}
