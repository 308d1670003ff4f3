/*
 * Each button is a distinct single bit and mdbNone is 0, so several buttons can be OR-ed into one
 * integer; for example, mdbOK | mdbCancel = 6.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("6897AD62-0941-46EC-9D6A-BEB62B7A044C")]
	public enum EMessageDialogButton
	{
		mdbNone,
		mdbHelp = 1,
		mdbCancel = 2,
		mdbOK = 4,
		mdbNo = 8,
		mdbYes = 0x10,
		mdbAbort = 0x20,
		mdbIgnore = 0x40,
		mdbRetry = 0x80,
		mdbAll = 0x100,
		mdbNoToAll = 0x200,
		mdbYesToAll = 0x400,
		mdbClose = 0x800
	}
}
