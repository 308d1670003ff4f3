/*
 * Combines a type, a Name, three RPoint3d values, an inline RResultBlock and display settings in
 * one record; the string field makes it non-blittable, so the marshaler copies it rather than
 * pinning it.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("17AE3FE2-140B-48E9-8C1F-61B5FFC80814")]
    public struct RSection
    {
        public ESectionType SectionType;
        /// <summary>
        /// Name is marshaled as a BSTR rather than in the default string format for struct fields.
        /// </summary>
        [MarshalAs(UnmanagedType.BStr)]
        public String Name;
        public ELongBoolean Visible;
        public RPoint3d P;
        public RPoint3d N;
        public RPoint3d SegmentEndP;
        public ELongBoolean InAllResultBlocks;
        public RResultBlock ResultBlock;
        public ELongBoolean ForAllResultComponents;
        public EResultComponent ResultComponent;
        public ESectionDisplayMode DisplayMode;
        public double L;
        public double R;
        public ELongBoolean DiagOnBothSide;
        public ELongBoolean DiagInPlane;
    }
}
