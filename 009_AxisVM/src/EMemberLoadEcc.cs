/*
 * Positions start at 2, after mle_None and mle_User, so top-left is 2 here but 1 in
 * EMemberExcOffsPos.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("8724C3DD-E5E5-4ECA-A8D6-EC75F7DE3301")]
	public enum EMemberLoadEcc
	{
		mle_None,
		mle_User,
		mle_LeftTop,
		mle_CenterTop,
		mle_RightTop,
		mle_LeftCenter,
		mle_RightCenter,
		mle_LeftBottom,
		mle_CenterBottom,
		mle_RightBottom
	}
}
