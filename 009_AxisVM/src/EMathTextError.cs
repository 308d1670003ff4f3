/*
 * Three math-text error codes, from -100001 to -100003, under a COM Guid.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("6059D05C-E8D0-4265-B527-282E9D8918A7")]
	public enum EMathTextError
	{
		mteMathTextUIDandAPI_NameDontMatch = -100001,
		mteAPI_NameNotFound = -100002,
		mteMathTextUIDnotValid = -100003
	}
}
