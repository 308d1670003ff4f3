/*
 * Enumerates the negative codes returned when a cross-section's shape parameters or section
 * properties fail validation, or when naming, adding or editing fails. Codes start at -100001 and
 * drop by one per member in declaration order, apart from one member at -101000. Member names pair
 * a check kind (NonPositive, Negative, TooHigh, TooLow) with the parameter it concerns.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("1B87E308-0222-4348-9FDE-862F8B0EABC1")]
    public enum ECrossSectionError
    {
        cseNotAllowedProcessForShape = -100001,
        cseNotAllowedProcessForParameters = -100002,
        cseNonPositive_b = -100003,
        cseNonPositive_h = -100004,
        cseNonPositive_tw = -100005,
        cseNonPositive_tf = -100006,
        cseNonPositive_d = -100007,
        cseNonPositive_v = -100008,
        cseNonPositive_b1 = -100009,
        cseNonPositive_h1 = -100010,
        cseNonPositive_b2 = -100011,
        cseNonPositive_h2 = -100012,
        cseNonPositive_tw1 = -100013,
        cseNonPositive_tf1 = -100014,
        cseNonPositive_tw2 = -100015,
        cseNonPositive_tf2 = -100016,
        cseNonPositive_R = -100017,
        cseNegative_r1 = -100018,
        cseNegative_r2 = -100019,
        cseNegative_r3 = -100020,
        cseNegative_e = -100021,
        cseNegative_a = -100022,
        cseTooHigh_h = -100023,
        cseTooHigh_tw = -100024,
        cseTooHigh_tf = -100025,
        cseTooHigh_r1 = -100026,
        cseTooHigh_r2 = -100027,
        cseTooHigh_r3 = -100028,
        cseTooHigh_v = -100029,
        cseTooLow_e = -100030,
        cseTooHigh_tw1 = -100031,
        cseTooHigh_tf1 = -100032,
        cseTooHigh_tw2 = -100033,
        cseTooHigh_tf2 = -100034,
        cseTooLow_h = -100035,
        cseTooLow_r1 = -100036,
        cseTooLow_N = -100037,
        cseDifferentThicknesses = -100038,
        cseDifferentWidthAndHeight = -100039,
        cseIncompatibleWidthAndHegiht = -100040,
        /// <summary>
        /// From -100041 to -100057 the checks name section properties (no underscore in the name)
        /// rather than shape dimensions.
        /// </summary>
        cseNonPositiveAx = -100041,
        cseNegativeAy = -100042,
        cseAyIsHigherThanAx = -100043,
        cseNegativeAz = -100044,
        cseAzIsHigherThanAx = -100045,
        cseNonPositiveIx = -100046,
        cseNonPositiveIy = -100047,
        cseNonPositiveIz = -100048,
        cseNonPositiveHy = -100049,
        cseNonPositiveHz = -100050,
        cseNegativeIw = -100051,
        cseNegativeW1t = -100052,
        cseNegativeW1b = -100053,
        cseNegativeW2t = -100054,
        cseNegativeW2b = -100055,
        cseNegativeW1pl = -100056,
        cseNegativeW2pl = -100057,
        /// <summary>
        /// -100058 to -100064 cover the name, extra parameters, add and edit failures and type or
        /// shape mismatches rather than numeric limits.
        /// </summary>
        cseEmptyName = -100058,
        cseNameAlreadyExists = -100059,
        cseExtParams = -100060,
        cseErrorAdding = -100061,
        cseErrorEditing = -100062,
        cseInvalidCrossSectionType = -100063,
        cseDifferentCrossSectionShape = -100064,
        /// <summary>
        /// cseException is -101000, outside the -1000xx run, and the next member resumes at
        /// -100065, so declaration order is not numeric order here and a scan of -100001 to -100091
        /// never meets this value.
        /// </summary>
        cseException = -101000,
        cseTooHigh_e = -100065,
        cseTooLargeInnerCrossSection = -100066,
        cseInvalidMaterials = -100067,
        /// <summary>
        /// The _b3/_h3/_tw3/_tf3 checks (-100068 to -100073) are not next to the _1 and _2 sets at
        /// -100009 to -100016 and -100031 to -100034.
        /// </summary>
        cseNonPositive_b3 = -100068,
        cseNonPositive_h3 = -100069,
        cseNonPositive_tw3 = -100070,
        cseNonPositive_tf3 = -100071,
        cseTooHigh_tw3 = -100072,
        cseTooHigh_tf3 = -100073,
        cseTooLow_b = -100074,
        cseNonPositive_c = -100075,
        cseTooLow_c = -100076,
        cseTooHigh_h2 = -100077,
        cseTooLow_b2 = -100078,
        cseTooLow_b1 = -100079,
        cseTooLow_r2 = -100080,
        cseTooLow_Mw = -100081,
        cseTooHigh_Mw = -100082,
        cseTooLow_Md = -100083,
        cseTooHigh_Md = -100084,
        cseTooLow_Mc = -100085,
        cseTooHigh_Mc = -100086,
        cseBottomWebStiffener = -100087,
        cseTooHigh_beta = -100088,
        cseTooLow_beta = -100089,
        cseTooHigh_ed = -100090,
        /// <summary>
        /// At -100091 this is the most negative code in the -1000xx run; only cseException lies
        /// below it.
        /// </summary>
        cseTooLow_ed = -100091,
    }
}
