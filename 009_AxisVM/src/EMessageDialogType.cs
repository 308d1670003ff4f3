/*
 * Six message dialog kinds, from mdtWarning at 0 to mdtErrorConfirmation at 5.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("D1219CF6-62B9-4F7F-ADDC-EEED65834F0C")]
	public enum EMessageDialogType
	{
		mdtWarning,
		mdtError,
		mdtInformation,
		mdtConfirmation,
		mdtCustom,
		mdtErrorConfirmation
	}
}
