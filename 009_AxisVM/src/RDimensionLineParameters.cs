using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// parameters of a dimension line
    /// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("1AB8E103-66D4-4DEB-A82A-661E4EACA2A8")]

    public struct RDimensionLineParameters
    {
        /// <summary>
        /// orthogonal dimension line parameters
        /// </summary>
        public
    global::AxisVM.ELongBoolean Orthogonal;
        /// <summary>
        /// work plane type
        /// </summary>
        public
    global::AxisVM.EGlobalWorkplaneType Plane;
        /// <summary>
        /// orthogonal direction
        /// </summary>
        public
    global::AxisVM.EAxis OrthoDirection;
        /// <summary>
        /// id of the first node
        /// </summary>
        public
    System.Int32 NodeId1;
        /// <summary>
        /// id of the second node
        /// </summary>
        public
    System.Int32 NodeId2;
        /// <summary>
        /// layer id index, or index of EUserGeometry type if layer is not available
        /// </summary>
        public
    System.Int32 LayerID;
        /// <summary>
        /// distance of label from dimension line
        /// </summary>
        public
    System.Double LabelDistance;
        /// <summary>
        /// end tick label
        /// </summary>
        public
    global::AxisVM.ELongBoolean LabelInside;
        /// <summary>
        /// orientation of dimension labels
        /// </summary>
        public
    global::AxisVM.EDimensionLabelOrientation LabelOrientation;
        /// <summary>
        /// type of end tick mark
        /// </summary>
        public
    global::AxisVM.EDimensionStyle TickMarkStyle;
        /// <summary>
        /// switch on of measurement unit
        /// </summary>
        public
    global::AxisVM.ELongBoolean DisplayUnit;
    }
}
