using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// cross section composite definition
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 4)]
    [GuidAttribute("4E17755D-F62C-4524-874B-75A2CCB03D86")]

    public struct RCrossSectionComposite
    {
        /// <summary>
        /// cross section index
        /// </summary>
        public
    System.Int32 CrossSectionIndex;
        /// <summary>
        /// outer material index
        /// </summary>
        public
    System.Int32 OuterMaterialIndex;
        /// <summary>
        /// cross section material index
        /// </summary>
        public
    System.Int32 CrossSectionMaterialIndex;
        /// <summary>
        /// cross section fill material index
        /// </summary>
        public
    System.Int32 CrossSectionFillMaterialIndex;
        /// <summary>
        /// cross section align
        /// </summary>
        public
    global::AxisVM.ECompositeInnerCSalign CrossSectionAlign;
    }
}
