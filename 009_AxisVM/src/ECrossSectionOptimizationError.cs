/*
 * Lists the negative codes returned by cross-section optimization, from -100001 to -100033 with
 * one step per member. The codes cover group setup, checks on individual dimensions, design member
 * and load indices, material and process support, and whether any candidate section is usable.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("DC9F4B2E-0F74-4960-9FB2-4A97BCE140D3")]
    public enum ECrossSectionOptimizationError
    {
        csoGroupNameAlreadyExists = -100001,
        csoGroupIsForPredefinedShapes = -100002,
        csoGroupIsForParametricOptimization = -100003,
        csoOptimizationChecksNotValid = -100004,
        csoGroupNameInvalid = -100005,
        csoMemberDesignIDsEmpty = -100006,
        csoVariousCrossSectionsAreNotSupported = -100007,
        csoCrossSectionTypeIsNotSupported = -100008,
        csoUsedMaterialIsNotSupported = -100009,
        /// <summary>
        /// The csoInvalid_x codes (-100010 to -100016) each name one dimension and are distinct
        /// from csoOutOfConstraintLimits at -100022.
        /// </summary>
        csoInvalid_b = -100010,
        csoInvalid_h = -100011,
        csoInvalid_tw = -100012,
        csoInvalid_tf = -100013,
        csoInvalid_b2 = -100014,
        csoInvalid_tf2 = -100015,
        csoInvalid_a = -100016,
        csoInvalidManufacturingProcess = -100017,
        csoDesignMemberIDOutOfBounds = -100018,
        csoGroupCrossSectionTypeIsDifferent = -100019,
        csoOptimizationCheckCombinationIsNotValid = -100020,
        csoGroupCrossSectionIndexOutOfBounds = -100021,
        csoOutOfConstraintLimits = -100022,
        csoMaterialVariesInTheGroup = -100023,
        csoCrossSectionVariesInTheGroup = -100024,
        csoManufacturingProcessIsNotSupported = -100025,
        csoCrossSectionsInTheGroupAreNotUsable = -100026,
        /// <summary>
        /// These load case, combination, analysis type and design code checks reuse names found in
        /// the other result error enums but take their own values, -100027 to -100030.
        /// </summary>
        csoLoadCaseIdIndexOutOfBounds = -100027,
        csoLoadCombinationIdIndexOutOfBounds = -100028,
        csoInvalidAnalysisType = -100029,
        csoCombinationTypeNotValidForCurrentNationalDesignCode = -100030,
        csoInvalidMaterial = -100031,
        csoInvalisOptimizationType = -100032,
        csoNoneOfTheCrossSectionsIsValid = -100033,
    }
}
