/*
 * Thirteen moving load error codes, from -100001 to -100013 with no gaps, under a COM Guid.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("B28F3900-6EF3-4B77-ACEB-E058E9E990D1")]
	public enum EMovingLoadError
	{
		mleInvalidItemType = -100001,
		mleInvalidSystemValue = -100002,
		mleInvalidMovingLoadType = -100003,
		mleInvalidPathOrNodes = -100004,
		mleInvalidNValue = -100005,
		mleInvalidNormVLength = -100006,
		mleInvalidPathOrNormV = -100007,
		mleInvalidLoadCase = -100008,
		mleInvalidLoadGroup = -100009,
		mleInvalidMovingLoad = -100010,
		/// <summary>
		/// The last three codes, -100011 to -100013, concern load positions.
		/// </summary>
		mleLoadPositionsNotMonotonicallyIncreasing = -100011,
		mleLoadPositionsEqual = -100012,
		mleInvalidLoadPositionType = -100013
	}
}
