/*
 * Envelope groups with explicit values, where each EC2G_ seismic, exceptional and SLS name shares
 * its value with a general one.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("4DAD83AD-D850-4897-AB61-2327A8AD3BE2")]
    public enum EEnvelopeGroup
    {
        egDefault = 0,
        egLoadCases = 1,
        egLoadCombinations = 2,
        egULS_ALL = 3,
        egULS = 4,
        egULSSeismic = 5,
        /// <summary>
        /// Because the values are duplicated, a switch cannot list both egULSSeismic and
        /// egEC2G_ULSSeismic as case labels, and .NET does not guarantee which name 5 prints as.
        /// </summary>
        egEC2G_ULSSeismic = 5,
        egULSExceptional = 6,
        egEC2G_ULSExceptional = 6,
        egULSab = 7,
        egSLS_ALL = 8,
        egSLSCharacteristic = 9,
        egEC2G_SLSCharacteristic = 9,
        egSLSFrequent = 10,
        egEC2G_SLSFrequent = 10,
        egSLSQuasipermanent = 11,
        egEC2G_SLSQuasipermanent = 11,
        egCustomCombinations = 12,
        egGeo = 13,
        egGeoULS_A1 = 14,
        egGeoULS_A2 = 15,
        egGeoULSab_A1 = 16,
        egGeoULSab_A2 = 17,
        egEC2G_VC1 = 18,
        egEC2G_VC2aUnfav = 19,
        egEC2G_VC2aStab = 20,
        egEC2G_VC2b = 21,
        egEC2G_VC3 = 22,
        /// <summary>
        /// No member has value 23; egEC2G_ULS follows egEC2G_VC3 = 22 at 24.
        /// </summary>
        egEC2G_ULS = 24,
        egEC2G_SLS = 25,
        egEC2G_ULS_REST = 26,
    }
}
