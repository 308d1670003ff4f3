/*
 * Holds a PlasticHinges flag, a ductility class, four per-axis flags with four matching ratios,
 * two clear-length doubles and GammaRd in one fixed record.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("F5FF0B5A-EF07-4AE2-96C6-B4A6ED9CA33B")]
    public struct RRCColumnCapacityDesignParams
    {
        public ELongBoolean PlasticHinges;
        public ESeismicDuctilityClass DuctilityClass;
        /// <summary>
        /// These four flags and the four ratios below use the same order, YY_Top, YY_Bottom,
        /// ZZ_Top, ZZ_Bottom, so new members must keep the two groups aligned.
        /// </summary>
        public ELongBoolean PlasticHingeYY_Top;
        public ELongBoolean PlasticHingeYY_Bottom;
        public ELongBoolean PlasticHingeZZ_Top;
        public ELongBoolean PlasticHingeZZ_Bottom;
        public double MRdB_MRdC_RatioYY_Top;
        public double MRdB_MRdC_RatioYY_Bottom;
        public double MRdB_MRdC_RatioZZ_Top;
        public double MRdB_MRdC_RatioZZ_Bottom;
        public double RelativeClearLengthYY;
        public double RelativeClearLengthZZ;
        public double GammaRd;
    }
}
