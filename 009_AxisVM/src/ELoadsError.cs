/*
 * Lists the error codes of load operations as negative integers that start at -100001 and fall by
 * one per member, so the nth member equals -(100000 + n). For example, loeInvalidAxis is the 33rd
 * member and equals -100033. The Guid attribute fixes the type's identity for COM interop.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("EE7893B8-8829-46DC-B456-D7F854B300C4")]
	public enum ELoadsError
	{
		leInvalidLineType = -100001,
		leErrorAddingLoad = -100002,
		leErrorSettingLoad = -100003,
		leInvalidLoadType = -100004,
		leNotValidLineTypeForThisLoad = -100005,
		leErrorSettingLines = -100006,
		leErrorSettingPoly = -100007,
		leLoadCaseIndexOutOfBounds = -100008,
		leErrorSettingLoadCaseId = -100009,
		leDomainIndexOutOfBounds = -100010,
		leMemberIndexOutOfBounds = -100011,
		leThereAreNoSeismicStoreys = -100012,
		/// <summary>
		/// Member prefixes switch from le to loe here, but the numbering continues without a gap.
		/// </summary>
		loeNotDynamicLoadCase = -100013,
		loeReferenceIndexOutOfBounds = -100014,
		loeErrorCreatingPushOverLoads = -100015,
		loeInvalidLoadCaseType = -100016,
		loeInvalidRoofType = -100017,
		loeLoadPanelIndexlListEmpty = -100018,
		loeNoPushOverLoadCase = -100019,
		loeSE1moduleNotAvailable = -100020,
		loeSE2moduleNotAvailable = -100021,
		loeDYNmoduleNotAvailable = -100022,
		loeSWGmoduleNotAvailable = -100023,
		loeNoSnowLoadCase = -100024,
		loeNoWindLoadCase = -100025,
		loeNoSeismicLoadCase = -100026,
		loePointIsOutOfLoadPanel = -100027,
		loeZeroLoadValueOnLoadPanel = -100028,
		loeDerivedSurfaceLoadsNotConverted = -100029,
		loeLoadComponentMustBeZero = -100030,
		loeInvalidLoad = -100031,
		loeNoMassLoadOnNode = -100032,
		loeInvalidAxis = -100033
	}
}
