/*
 * Region codes numbered by position from cssr_Unknown = 0 to cssr_IL = 42, so an unset value reads
 * as cssr_Unknown.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("A23B957B-ECBE-41D1-A4B0-AD74AA6F10DF")]
    public enum ECrossSectionRegion
    {
        /// <summary>
        /// Values are implicit, so inserting a member anywhere before the end shifts every later
        /// number; for example cssr_IL would move from 42 to 43.
        /// </summary>
        cssr_Unknown,
        cssr_EU,
        cssr_HU,
        cssr_RO,
        cssr_US,
        cssr_NL,
        cssr_CN,
        cssr_SK,
        cssr_CA,
        cssr_SE,
        cssr_BR,
        cssr_PL,
        cssr_RU,
        cssr_CH,
        cssr_CZ,
        cssr_DE,
        cssr_FR,
        cssr_ES,
        cssr_IT,
        cssr_AR,
        cssr_AT,
        cssr_BE,
        cssr_BG,
        cssr_DK,
        cssr_EE,
        cssr_FI,
        cssr_GR,
        cssr_IN,
        cssr_JP,
        cssr_LV,
        cssr_LT,
        cssr_NO,
        cssr_RS,
        cssr_SI,
        cssr_ZA,
        cssr_TR,
        cssr_UK,
        cssr_AU,
        cssr_NZ,
        cssr_PT,
        cssr_HR,
        cssr_KR,
        cssr_IL
    }
}
