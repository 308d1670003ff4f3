using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// Uses Pack = 4 with four 4-byte fields, a 16-byte record; ProviderID and Id are plain Int32
	/// values, so no enum check is made on this side.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 4)]
    [GuidAttribute("B1EE4BA0-EA5D-4967-88BB-9E8EADFD0701")]

    public struct RCrossSectionTable
    {
        /// <summary>
        /// shape of the cross-section
        /// </summary>
        public
    global::AxisVM.ECrossSectionShapeEx CrossSectionShape;
        /// <summary>
        /// either CSPROVIDER_LIST or CSPROVIDER_FAVORITES
        /// </summary>
        public
    System.Int32 ProviderID;
        /// <summary>
        /// may be ECrossSectionRegion.7 (Table), ECrossSectionRegion.8 (Built-Up) or
        /// </summary>
        public
    global::AxisVM.ECrossSectionRegion CrossSectionRegion;
        /// <summary>
        /// cross-section id
        /// </summary>
        public
    System.Int32 Id;
    }
}
