using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// lParam is a 4-byte Int32 followed by doubles; under Pack = 8 it is padded to 8 bytes, so
	/// dParam1 starts at offset 8 and the struct is 88 bytes.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("947CD768-BBE2-4822-8C97-21BFCDF96E79")]

    public struct RCrossSectionUserParams
    {
        /// <summary>
        /// long value
        /// </summary>
        public
    System.Int32 lParam;
        /// <summary>
        /// 1. double value
        /// </summary>
        public
    System.Double dParam1;
        /// <summary>
        /// 2. double value
        /// </summary>
        public
    System.Double dParam2;
        /// <summary>
        /// 3. double value
        /// </summary>
        public
    System.Double dParam3;
        /// <summary>
        /// 4. double value
        /// </summary>
        public
    System.Double dParam4;
        /// <summary>
        /// 5. double value
        /// </summary>
        public
    System.Double dParam5;
        /// <summary>
        /// 6. double value
        /// </summary>
        public
    System.Double dParam6;
        /// <summary>
        /// 7. double value
        /// </summary>
        public
    System.Double dParam7;
        /// <summary>
        /// 8. double value
        /// </summary>
        public
    System.Double dParam8;
        /// <summary>
        /// 9. double value
        /// </summary>
        public
    System.Double dParam9;
        /// <summary>
        /// 10. double value
        /// </summary>
        public
    System.Double dParam10;
    }
}
