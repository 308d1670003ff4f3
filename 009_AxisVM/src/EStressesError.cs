/*
 * Negative error codes from -100001 to -100031 for stress queries on lines, nodes, surfaces,
 * members and XLAM panels. Each value is one below the member above it, so a name's position fixes
 * its code; steNoStages, the 30th member, is -100030.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("D860DBA1-7F2C-4991-9703-21A4D89D53A0")]
	public enum EStressesError
	{
		steLineIndexOutOfBounds = -100001,
		steLoadCaseIndexOutofBounds = -100002,
		steLoadCombinationIndexOutofBounds = -100003,
		steNotValidLineType = -100004,
		steSectionIndexOutOfBounds = -100005,
		steCombinationTypeNotValidForCurrentNationalDesignCode = -100006,
		/// <summary>
		/// Here the COM error code is -100007, while EShearCapacitiesError and
		/// ESteelDesignResultsError put it at -100001.
		/// </summary>
		steCOMError = -100007,
		steLineHasNoSections = -100008,
		steNoValidLinesInTheModel = -100009,
		steLineStressComponentNotValidForThisLineType = -100010,
		steInvalidAnalysisType = -100011,
		steInvalidCombinationOfLoadCaseAndLoadLevel = -100012,
		steInvalidCombinationOfLoadCombinationAndLoadLevel = -100013,
		steNoResultBlocksInTheModel = -100014,
		steNodeIndexOutOfBounds = -100015,
		steSurfaceIndexOutOfBounds = -100016,
		steNoSurfacesInTheModel = -100017,
		steMemberIndexOutOfBounds = -100018,
		steReadXLAMSurfaceStresses = -100019,
		steInvalidSurfaceVertexType = -100020,
		steReadSurfaceStresses = -100021,
		steNotXLAMpanel = -100022,
		steXLAMmoduleNotAvailable = -100023,
		steStressPointIDOutOfBounds = -100024,
		steNotValidLoadCaseInActualStage = -100025,
		steNotValidLoadCombinationInActualStage = -100026,
		steNotValidEnvelopeUIDInActualStage = -100027,
		steNotValidCriticalCombinationInActualStage = -100028,
		steNoResultsInStages = -100029,
		steNoStages = -100030,
		steNoXLAMSurfacesInTheModel = -100031
	}
}
