/*
 * Lists model-level error codes from -100001 down to -100055, one per member with no gaps, under a
 * fixed COM Guid. The me prefix and the value range are shared with EMaterialError, so -100001
 * means meCannotExport here but meEmtpy_Name there. A code therefore has meaning only together
 * with its enum.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("1BFC433E-E6E3-4C4E-8D1E-C091BEC575AE")]
	public enum EModelError
	{
		meCannotExport = -100001,
		meNoSeismicParams = -100002,
		meErrorSettingSeismicParams = -100003,
		meLoadCaseLoadCombinationNotFound = -100004,
		mePianoCanNotUpdate = -100005,
		mePianoCanNotFindFile = -100006,
		mePianoInternalException = -100007,
		meRCBeamDesignDisabled = -100008,
		meRCColumnCheckingDisabled = -100009,
		meSteelDesignMembersDisabled = -100010,
		meActualReinforcementDisabled = -100011,
		/// <summary>
		/// Module-not-available codes are spread out, at -100012 to -100018, at -100026, and at
		/// -100052 to -100054, so no single range test finds them all.
		/// </summary>
		meIFCmoduleNotAvailable = -100012,
		meDXFmoduleNotAvailable = -100013,
		meSE1moduleNotAvailable = -100014,
		meTD1moduleNotAvailable = -100015,
		meSWGmoduleNotAvailable = -100016,
		meSE2moduleNotAvailable = -100017,
		meDYNmoduleNotAvailable = -100018,
		meCannotSaveGlobalData = -100019,
		meCannotReadGlobalData = -100020,
		meInvalidDataName = -100021,
		meInvalidOrEmptyGlobalData = -100022,
		meGlobalDataNotFound = -100023,
		meDataNameAlreadyExists = -100024,
		meFileNotExists = -100025,
		mePDFmoduleNotAvailable = -100026,
		meReinforcementForExportNotAvailable = -100027,
		/// <summary>
		/// PDF import codes run contiguously from -100028 to -100046.
		/// </summary>
		mePDFimportCannotReadAllObjects = -100028,
		mePDFimportNoEOF = -100029,
		mePDFimportNoGraphicElements = -100030,
		mePDFimportFailure = -100031,
		mePDFimportErrorInCompressedData = -100032,
		mePDFimportObjectMissing = -100033,
		mePDFimportUnknownCompression = -100034,
		mePDFimportStreamDataNotFound = -100035,
		mePDFimportStreamLengthNotFound = -100036,
		mePDFimportNoGraphicElementsOnPage = -100037,
		mePDFimportPageNotFound = -100038,
		mePDFimportUnknownLinearization = -100039,
		mePDFimportReferenceStreamParsingError = -100040,
		mePDFimportUnknownEmbeddedObject = -100041,
		mePDFimportReferenceTableParsingError = -100042,
		mePDFimportUnknownError = -100043,
		mePDFimportFileGlyphlistNotFound = -100044,
		mePDFimportPDFfileIsEncrypted = -100045,
		mePDFimportPagesCannotBeFound = -100046,
		/// <summary>
		/// IFC codes follow, from -100047 to -100051.
		/// </summary>
		meIFCInvalidDeviationOrByAngle = -100047,
		meIFCNoStaticData = -100048,
		meIFCVersionNotFound = -100049,
		meIFCOtherError = -100050,
		meIFCMaxDeviationAndByAngleIsZero = -100051,
		meSD9moduleNotAvailable = -100052,
		meTD9moduleNotAvailable = -100053,
		meRevitModuleNotAvailable = -100054,
		/// <summary>
		/// meRevitImportTessDegreeOutOfRange, at -100055, is the lowest code in this enum.
		/// </summary>
		meRevitImportTessDegreeOutOfRange = -100055
	}
}
