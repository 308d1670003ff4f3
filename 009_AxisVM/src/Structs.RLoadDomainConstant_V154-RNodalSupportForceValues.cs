/*
 * Declares plain value types whose fields are laid out in declaration order with fixed packing, so
 * that their memory image can be handed across an interop boundary unchanged. None has methods,
 * constructors or checks: every field is set by the caller, and default(T) leaves every number,
 * and every enum, at zero. Each struct has a Guid attribute that fixes its identity in COM type
 * information, so two structs with byte-identical layouts still count as distinct types. Many
 * structs repeat the same field sequence under different names, and some suffixed ones append
 * trailing members to another struct's list. Because these are structs, assigning or passing one
 * copies it, and edits to the copy never reach the original.
 */
namespace AxisVM {
    using System;

    /// <summary>
    /// Same field order as RLoadSurfaceDistributed, with DomainId where that struct has SurfaceId,
    /// plus a trailing WindowLoad flag. Since only the last field is new, every earlier field keeps
    /// the offset it has in RLoadSurfaceDistributed. Under Pack=8 the doubles qx, qy and qz each
    /// start on an 8-byte boundary, and padding is inserted after the enum fields where needed.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("75A81C04-1219-46E8-BAF6-64E29101625D")]
    public struct RLoadDomainConstant_V154 {
        
        /// <summary>
        /// LoadCaseId and DomainId are 4-byte ints at offsets 0 and 4, so together they fill the
        /// first 8-byte slot without padding.
        /// </summary>
        public int LoadCaseId;
        
        public int DomainId;
        
        public ESystem SystemGLR;
        
        public ESurfaceDomainDistributionType DistributionType;
        
        public double qx;
        
        public double qy;
        
        public double qz;
        
        /// <summary>
        /// Appended last, so adding it moved no earlier field.
        /// </summary>
        public ELongBoolean WindowLoad;
    }
    
    /// <summary>
    /// Same field sequence as RLoadSurfaceFluid, except that the final int is named DomainId.
    /// Unlike most structs here, the owning id comes last, after the four doubles. The struct holds
    /// doubles and uses Pack=8, so its size is rounded up to a multiple of 8, and 4 padding bytes
    /// follow the trailing int.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("E9C6658C-3AD4-4608-8C0D-2DAB3C854106")]
    public struct RLoadDomainFluid {
        
        public int LoadCaseId;
        
        public EAxis Direction;
        
        public double Coord1;
        
        public double Coord2;
        
        public double P1;
        
        public double P2;
        
        /// <summary>
        /// Its position at the end is part of the binary contract. Moving it up next to LoadCaseId
        /// would shift all four doubles and break any reader that expects the current offsets.
        /// </summary>
        public int DomainId;
    }
    
    /// <summary>
    /// Field for field identical to RLoadEmptySurfaceLine and RLoadSurfaceLine, and it carries no
    /// LoadCaseId. The eight leading doubles fill offsets 0 to 63, so DistributionType starts at
    /// offset 64.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("32247C6F-323A-498C-9E81-A1F572D05778")]
    public struct RLoadDomainLine {
        
        /// <summary>
        /// The values are declared pair by pair, px1 then px2, then py1 and py2, and so on, not as
        /// all suffix-1 values followed by all suffix-2 values. Code that fills the struct by
        /// position must follow this interleaving.
        /// </summary>
        public double px1;
        
        public double px2;
        
        public double py1;
        
        public double py2;
        
        public double pz1;
        
        public double pz2;
        
        public double pm1;
        
        public double pm2;
        
        public EDistributionType DistributionType;
        
        /// <summary>
        /// This int sits between an enum and a double. Depending on the enum's size, padding may
        /// follow it so that GlbStartx lands on an 8-byte boundary.
        /// </summary>
        public int SegmentId;
        
        /// <summary>
        /// Six coordinates follow, the three GlbStart values and then the three GlbEnd values, each
        /// 8-byte aligned under Pack=8.
        /// </summary>
        public double GlbStartx;
        
        public double GlbStarty;
        
        public double GlbStartz;
        
        public double GlbEndx;
        
        public double GlbEndy;
        
        public double GlbEndz;
    }
    
    /// <summary>
    /// Same members as RLoadPanelLinear_V162, with DomainId where that struct has LoadPanelId. It
    /// is also RLoadDomainPolyArea with one extra int, DomainId, in second position. Inserting that
    /// int shifts every later field, so the bytes of one struct cannot be reused as the other.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("ACA7543B-2D1A-4BA0-9FA0-4C46DF47002A")]
    public struct RLoadDomainLinear {
        
        public int LoadCaseId;
        
        public int DomainId;
        
        public EDistributionType DistributionType;
        
        public ELoadDistributionType LoadDistributionType;
        
        public EAxis Component;
        
        /// <summary>
        /// Three values P1 to P3 are followed by coordinates grouped by axis: x1 to x3, then y1 to
        /// y3, then z1 to z3. The coordinates that share suffix i must be gathered from three
        /// separate runs. For example, suffix 2 is x2 at the 2nd, y2 at the 5th and z2 at the 8th
        /// double after P3.
        /// </summary>
        public double P1;
        
        public double P2;
        
        public double P3;
        
        public double x1;
        
        public double x2;
        
        public double x3;
        
        public double y1;
        
        public double y2;
        
        public double y3;
        
        public double z1;
        
        public double z2;
        
        public double z3;
        
        /// <summary>
        /// Trailing flag. It matches the last field of RLoadDomainPolyArea and
        /// RLoadPanelLinear_V162.
        /// </summary>
        public ELongBoolean WindowLoad;
    }
    
    /// <summary>
    /// Has no owner id: the three enum fields follow LoadCaseId directly. Its field list equals
    /// RLoadPanelPolyArea exactly, so the two differ only in name and Guid.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("B230C525-3FA5-4F56-9CDB-731BEDFF822A")]
    public struct RLoadDomainPolyArea {
        
        /// <summary>
        /// A lone int before enums. The padding before P1 depends on how many bytes the three enums
        /// take.
        /// </summary>
        public int LoadCaseId;
        
        public EDistributionType DistributionType;
        
        public ELoadDistributionType LoadDistributionType;
        
        public EAxis Component;
        
        public double P1;
        
        public double P2;
        
        public double P3;
        
        public double x1;
        
        public double x2;
        
        public double x3;
        
        public double y1;
        
        public double y2;
        
        public double y3;
        
        public double z1;
        
        public double z2;
        
        public double z3;
        
        public ELongBoolean WindowLoad;
    }
    
    /// <summary>
    /// Identical field list to RLoadDomainPolyLine and RLoadPanelPolyLine. Nx, Ny and Nz are three
    /// separate doubles here. RLoadDomainPolyAssoc_V161 instead adds MemberID and holds its
    /// trailing values in a single RPoint3d field.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("A9F8C935-A72D-4CFC-985F-FCEA2E2C492B")]
    public struct RLoadDomainPolyAssoc {
        
        /// <summary>
        /// A 4-byte int followed by a double, so under Pack=8 the next 4 bytes are padding and px1
        /// starts at offset 8.
        /// </summary>
        public int LoadCaseId;
        
        public double px1;
        
        public double px2;
        
        public double py1;
        
        public double py2;
        
        public double pz1;
        
        public double pz2;
        
        public double pm1;
        
        public double pm2;
        
        /// <summary>
        /// The enum sits between two runs of doubles, so Nx starts at the first 8-byte boundary
        /// after it.
        /// </summary>
        public EDistributionType DistributionType;
        
        public double Nx;
        
        public double Ny;
        
        public double Nz;
    }
    
    /// <summary>
    /// Adds MemberID right after LoadCaseId. The two ints then fill offsets 0 to 7, and px1 still
    /// starts at offset 8, now with no padding. The trailing values form one RPoint3d field named
    /// NormalVector instead of three loose doubles, so the layout is not interchangeable with
    /// RLoadDomainPolyAssoc.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("E60F6861-258F-4657-ABB0-17C453FDF596")]
    public struct RLoadDomainPolyAssoc_V161 {
        
        public int LoadCaseId;
        
        public int MemberID;
        
        public double px1;
        
        public double px2;
        
        public double py1;
        
        public double py2;
        
        public double pz1;
        
        public double pz2;
        
        public double pm1;
        
        public double pm2;
        
        public EDistributionType DistributionType;
        
        public RPoint3d NormalVector;
    }
    
    /// <summary>
    /// Same sequence as RLoadDomainPolyAssoc and RLoadPanelPolyLine. Their distinct Guids keep them
    /// separate types even though every offset matches.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("067BE27F-98E0-4BFB-8DFF-5EE5D59A343A")]
    public struct RLoadDomainPolyLine {
        
        public int LoadCaseId;
        
        public double px1;
        
        public double px2;
        
        public double py1;
        
        public double py2;
        
        public double pz1;
        
        public double pz2;
        
        public double pm1;
        
        public double pm2;
        
        public EDistributionType DistributionType;
        
        public double Nx;
        
        public double Ny;
        
        public double Nz;
    }
    
    /// <summary>
    /// Geometry comes first: two RPoint3d fields, an ELineGeomType and an RCircleArcGeomData, ahead
    /// of the eight paired values. Sequential layout never overlaps fields, so CircleArcGeomData is
    /// stored whatever LineGeomType holds.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("B7645623-D484-4CB5-BA99-063DA191E8BD")]
    public struct RLoadDomainPolyLineItem {
        
        /// <summary>
        /// StartPoint and EndPoint are both of type RPoint3d and follow one another directly.
        /// </summary>
        public RPoint3d StartPoint;
        
        public RPoint3d EndPoint;
        
        public ELineGeomType LineGeomType;
        
        public RCircleArcGeomData CircleArcGeomData;
        
        /// <summary>
        /// Same px1/px2 to pm1/pm2 interleaving as the line-load structs above.
        /// </summary>
        public double px1;
        
        public double px2;
        
        public double py1;
        
        public double py2;
        
        public double pz1;
        
        public double pz2;
        
        public double pm1;
        
        public double pm2;
        
        /// <summary>
        /// ItemType and ElementId come after all the values. The struct ends with an int, so
        /// trailing padding may follow it to keep the size a multiple of 8.
        /// </summary>
        public ELoadDomainPolyLineItemType ItemType;
        
        public int ElementId;
    }
    
    /// <summary>
    /// Uses Pack=4 where most structs use Pack=8. With only two ints, natural alignment is already
    /// 4, so either setting gives 8 bytes: LoadCaseId at 0, DomainId at 4. Same layout as
    /// RLoadLineSelfWeigth and RLoadSurfaceSelfWeigth.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.Guid("D388E769-4C96-4195-81E7-D7CF5BC631C5")]
    public struct RLoadDomainSelfWeigth {
        
        public int LoadCaseId;
        
        public int DomainId;
    }
    
    /// <summary>
    /// Two ints then three doubles: the ints at 0 and 4, the doubles at 8, 16 and 24, for 32 bytes
    /// with no padding. Same shape as RLoadSurfaceThermal, though the last two field names differ.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("96FF53FE-86E0-423E-9477-C50EF4AE90AB")]
    public struct RLoadDomainThermal {
        
        public int LoadCaseId;
        
        public int DomainId;
        
        public double Tref;
        
        public double Tsup;
        
        public double Tinf;
    }
    
    /// <summary>
    /// Holds the RLoadNodalForce fields after a leading ELoadType, then six more ints named after
    /// the six force and moment fields in the same order (FxFunctionId for Fx, and so on). The
    /// seven trailing ints take 28 bytes after the 8-aligned Mz, and the size is rounded up to 32
    /// of those bytes.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("8B76F645-8FDF-4CC2-9D14-A3D281CD1915")]
    public struct RLoadDynamic {
        
        /// <summary>
        /// The enum comes first. Depending on its size, LoadCaseId and NodeId follow at offsets set
        /// by Pack=8.
        /// </summary>
        public ELoadType DynamicLoadType;
        
        public int LoadCaseId;
        
        public int NodeId;
        
        public double Fx;
        
        public double Fy;
        
        public double Fz;
        
        public double Mx;
        
        public double My;
        
        public double Mz;
        
        /// <summary>
        /// ReferenceId keeps the same relative spot, right after Mz, that it has in
        /// RLoadNodalForce.
        /// </summary>
        public int ReferenceId;
        
        /// <summary>
        /// One function id per value, in the Fx, Fy, Fz, Mx, My, Mz order used for the doubles
        /// above.
        /// </summary>
        public int FxFunctionId;
        
        public int FyFunctionId;
        
        public int FzFunctionId;
        
        public int MxFunctionId;
        
        public int MyFunctionId;
        
        public int MzFunctionId;
    }
    
    /// <summary>
    /// Identical field list to RLoadDomainLine and RLoadSurfaceLine, with no load-case or owner id.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("2C2308C3-8B15-41E6-A313-5058A3D1F818")]
    public struct RLoadEmptySurfaceLine {
        
        public double px1;
        
        public double px2;
        
        public double py1;
        
        public double py2;
        
        public double pz1;
        
        public double pz2;
        
        public double pm1;
        
        public double pm2;
        
        public EDistributionType DistributionType;
        
        public int SegmentId;
        
        public double GlbStartx;
        
        public double GlbStarty;
        
        public double GlbStartz;
        
        public double GlbEndx;
        
        public double GlbEndy;
        
        public double GlbEndz;
    }
    
    /// <summary>
    /// Same fields in the same order as RLoadRibDistributed. Values are grouped by suffix: all six
    /// suffix-1 values, then all six suffix-2 values. This is the reverse of the px1/px2 pairing in
    /// the line-load structs, so one positional fill routine cannot serve both families.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("FCB3AD2E-63F9-4769-BF00-EA09D39C0A3B")]
    public struct RLoadLineDistributed {
        
        public int LoadCaseId;
        
        public int LineId;
        
        /// <summary>
        /// LoadCaseId and LineId fill offsets 0 to 7, so qx1 starts at offset 8 without padding,
        /// and the twelve values run to offset 103.
        /// </summary>
        public double qx1;
        
        public double qy1;
        
        public double qz1;
        
        public double mx1;
        
        public double my1;
        
        public double mz1;
        
        public double qx2;
        
        public double qy2;
        
        public double qz2;
        
        public double mx2;
        
        public double my2;
        
        public double mz2;
        
        /// <summary>
        /// The enum sits between the value block and the positions, so Position1 is realigned to 8
        /// bytes after it.
        /// </summary>
        public ESystem SystemGLR;
        
        /// <summary>
        /// Position1 and Position2 are two doubles; nothing here checks their order or range.
        /// </summary>
        public double Position1;
        
        public double Position2;
        
        public EBeamRibDistributionType DistributionType;
        
        /// <summary>
        /// Trapezoid closes the struct, so the size is rounded up to a multiple of 8 after it.
        /// </summary>
        public ELongBoolean Trapezoid;
    }
    
    /// <summary>
    /// Pack=4 with two ints gives 8 bytes, the same layout as the other two SelfWeigth structs.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.Guid("9BC2081B-3172-4367-9355-8F83EB390946")]
    public struct RLoadLineSelfWeigth {
        
        public int LoadCaseId;
        
        public int LineId;
    }
    
    /// <summary>
    /// The six values then Position are doubles at offsets 8 to 63, after the two ints. Compared
    /// with RLoadRibMemberConcentrated it appends EccentricityType, UserEccY and UserEccZ after
    /// SystemGLR, so the earlier offsets match between the two.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("C801662D-55B2-4330-A295-6E1D6C549832")]
    public struct RLoadMemberConcentrated {
        
        public int LoadCaseId;
        
        public int MemberID;
        
        public double Fgx;
        
        public double Fgy;
        
        public double Fgz;
        
        public double Mgx;
        
        public double Mgy;
        
        public double Mgz;
        
        public double Position;
        
        public ESystem SystemGLR;
        
        /// <summary>
        /// The three eccentricity fields are appended after SystemGLR; UserEccY and UserEccZ are
        /// realigned to 8 bytes after the enum.
        /// </summary>
        public EMemberLoadEcc EccentricityType;
        
        public double UserEccY;
        
        public double UserEccZ;
    }
    
    /// <summary>
    /// RLoadRibMemberDistributed plus three trailing eccentricity fields. Its field list also
    /// matches RLoadRibDistributed_V27, except that the second int is named MemberID here and
    /// LineId there.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("C3F0ED6F-AF8A-41FD-BB3B-B0624F4065CD")]
    public struct RLoadMemberDistributed {
        
        public int LoadCaseId;
        
        public int MemberID;
        
        public double qx1;
        
        public double qy1;
        
        public double qz1;
        
        public double mx1;
        
        public double my1;
        
        public double mz1;
        
        public double qx2;
        
        public double qy2;
        
        public double qz2;
        
        public double mx2;
        
        public double my2;
        
        public double mz2;
        
        public ESystem SystemGLR;
        
        public double Position1;
        
        public double Position2;
        
        public EBeamRibDistributionType DistributionType;
        
        public ELongBoolean Trapezoid;
        
        public EMemberLoadEcc EccentricityType;
        
        public double UserEccY;
        
        public double UserEccZ;
    }
    
    /// <summary>
    /// Fixed layout: ints at 0 and 4, six doubles at 8 through 55, ReferenceId at 56, then 4
    /// padding bytes, for a size of 64, a multiple of the 8-byte alignment.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("BF3FA07A-0D6B-4270-BF4F-8B40DD09D4CB")]
    public struct RLoadNodalForce {
        
        public int LoadCaseId;
        
        public int NodeId;
        
        public double Fx;
        
        public double Fy;
        
        public double Fz;
        
        public double Mx;
        
        public double My;
        
        public double Mz;
        
        public int ReferenceId;
    }
    
    /// <summary>
    /// Same members as RLoadSurfaceConcentrated, with LoadPanelId where that struct has SurfaceId.
    /// SystemGLR and ReferenceId are swapped between the two, so converting one into the other must
    /// go field by field, not by copying bytes.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("569FEE97-B615-4CB6-AD5A-CEECB1BDC278")]
    public struct RLoadPanelConcentrated {
        
        public int LoadCaseId;
        
        public int LoadPanelId;
        
        public double Fx;
        
        public double Fy;
        
        public double Fz;
        
        public double Mx;
        
        public double My;
        
        public double Mz;
        
        public double x;
        
        public double y;
        
        public double z;
        
        /// <summary>
        /// Here the enum precedes ReferenceId; RLoadSurfaceConcentrated uses the opposite order.
        /// </summary>
        public ESystem SystemGLR;
        
        public int ReferenceId;
    }
    
    /// <summary>
    /// One enum followed by three doubles. The doubles start at the first 8-byte boundary after the
    /// enum, so h lands at offset 8 if the enum takes 8 bytes or fewer.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("2CADAC70-F460-42A1-BE1B-CBDF8A5F77D5")]
    public struct RLoadPanelEdgeParams {
        
        public ELoadPanelEdgeType LoadPanelEdgeType;
        
        public double h;
        
        public double Alpha;
        
        public double b_1;
    }
    
    /// <summary>
    /// RLoadPanelLinear_V162 repeats this exact sequence and appends WindowLoad, so every field
    /// here sits at the same offset in both structs.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("8ADD6423-AAA9-4B3E-BBE9-666BD50E33EE")]
    public struct RLoadPanelLinear {
        
        public int LoadCaseId;
        
        public int LoadPanelId;
        
        public EDistributionType DistributionType;
        
        public ELoadDistributionType LoadDistributionType;
        
        public EAxis Component;
        
        public double P1;
        
        public double P2;
        
        public double P3;
        
        public double x1;
        
        public double x2;
        
        public double x3;
        
        public double y1;
        
        public double y2;
        
        public double y3;
        
        public double z1;
        
        public double z2;
        
        public double z3;
    }
    
    /// <summary>
    /// RLoadPanelLinear with one trailing ELongBoolean. It also matches RLoadDomainLinear in every
    /// field except the name of the second int.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("F6DD3876-1E4D-4DA6-AC51-E03CCED83365")]
    public struct RLoadPanelLinear_V162 {
        
        public int LoadCaseId;
        
        public int LoadPanelId;
        
        public EDistributionType DistributionType;
        
        public ELoadDistributionType LoadDistributionType;
        
        public EAxis Component;
        
        public double P1;
        
        public double P2;
        
        public double P3;
        
        public double x1;
        
        public double x2;
        
        public double x3;
        
        public double y1;
        
        public double y2;
        
        public double y3;
        
        public double z1;
        
        public double z2;
        
        public double z3;
        
        public ELongBoolean WindowLoad;
    }
    
    /// <summary>
    /// Identical field list to RLoadDomainPolyArea, with no owner id after LoadCaseId.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("2EA7168F-60A4-4B9F-8125-0C56F44EC777")]
    public struct RLoadPanelPolyArea {
        
        public int LoadCaseId;
        
        public EDistributionType DistributionType;
        
        public ELoadDistributionType LoadDistributionType;
        
        public EAxis Component;
        
        public double P1;
        
        public double P2;
        
        public double P3;
        
        public double x1;
        
        public double x2;
        
        public double x3;
        
        public double y1;
        
        public double y2;
        
        public double y3;
        
        public double z1;
        
        public double z2;
        
        public double z3;
        
        public ELongBoolean WindowLoad;
    }
    
    /// <summary>
    /// Identical field list to RLoadDomainPolyLine and RLoadDomainPolyAssoc, with 4 padding bytes
    /// after LoadCaseId.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("CBBF28FA-AC8B-493F-B152-5F4AB4437F74")]
    public struct RLoadPanelPolyLine {
        
        public int LoadCaseId;
        
        public double px1;
        
        public double px2;
        
        public double py1;
        
        public double py2;
        
        public double pz1;
        
        public double pz2;
        
        public double pm1;
        
        public double pm2;
        
        public EDistributionType DistributionType;
        
        public double Nx;
        
        public double Ny;
        
        public double Nz;
    }
    
    /// <summary>
    /// Same layout as RLoadRibMemberConcentrated, differing only in LineId versus MemberID and in
    /// Guid. The doubles run from offset 8 to 71 before SystemGLR.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("D79D0108-48E3-4CBA-90E5-1971F24E5B93")]
    public struct RLoadRibConcentrated {
        
        public int LoadCaseId;
        
        public int LineId;
        
        public double Fgx;
        
        public double Fgy;
        
        public double Fgz;
        
        public double Mgx;
        
        public double Mgy;
        
        public double Mgz;
        
        public double Position;
        
        public ESystem SystemGLR;
    }
    
    /// <summary>
    /// Same field list as RLoadLineDistributed. RLoadRibDistributed_V27 repeats it and adds three
    /// eccentricity fields at the end.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("0A0F2266-046A-4912-9B99-CCB0852DE2FF")]
    public struct RLoadRibDistributed {
        
        public int LoadCaseId;
        
        public int LineId;
        
        public double qx1;
        
        public double qy1;
        
        public double qz1;
        
        public double mx1;
        
        public double my1;
        
        public double mz1;
        
        public double qx2;
        
        public double qy2;
        
        public double qz2;
        
        public double mx2;
        
        public double my2;
        
        public double mz2;
        
        public ESystem SystemGLR;
        
        public double Position1;
        
        public double Position2;
        
        public EBeamRibDistributionType DistributionType;
        
        public ELongBoolean Trapezoid;
    }
    
    /// <summary>
    /// RLoadRibDistributed with EccentricityType, UserEccY and UserEccZ appended. Every earlier
    /// field keeps its offset, so the leading part lines up with RLoadRibDistributed.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("787C2CC2-C1FA-4AE5-B4B2-E288FFB638F0")]
    public struct RLoadRibDistributed_V27 {
        
        public int LoadCaseId;
        
        public int LineId;
        
        public double qx1;
        
        public double qy1;
        
        public double qz1;
        
        public double mx1;
        
        public double my1;
        
        public double mz1;
        
        public double qx2;
        
        public double qy2;
        
        public double qz2;
        
        public double mx2;
        
        public double my2;
        
        public double mz2;
        
        public ESystem SystemGLR;
        
        public double Position1;
        
        public double Position2;
        
        public EBeamRibDistributionType DistributionType;
        
        public ELongBoolean Trapezoid;
        
        /// <summary>
        /// Appended after Trapezoid. The two doubles that follow are realigned to 8 bytes after the
        /// two enums.
        /// </summary>
        public EMemberLoadEcc EccentricityType;
        
        public double UserEccY;
        
        public double UserEccZ;
    }
    
    /// <summary>
    /// Same layout as RLoadRibConcentrated, with the second int named MemberID. Unlike
    /// RLoadMemberConcentrated it ends at SystemGLR, with no eccentricity fields.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("5C330B41-566F-4466-8BD9-A0185E0E0C8B")]
    public struct RLoadRibMemberConcentrated {
        
        public int LoadCaseId;
        
        public int MemberID;
        
        public double Fgx;
        
        public double Fgy;
        
        public double Fgz;
        
        public double Mgx;
        
        public double Mgy;
        
        public double Mgz;
        
        public double Position;
        
        public ESystem SystemGLR;
    }
    
    /// <summary>
    /// Same field list as RLoadRibDistributed, with the second int named MemberID.
    /// RLoadMemberDistributed is this struct plus three trailing eccentricity fields.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("ACF3356D-94BD-4191-9369-B7584D5AE409")]
    public struct RLoadRibMemberDistributed {
        
        public int LoadCaseId;
        
        public int MemberID;
        
        public double qx1;
        
        public double qy1;
        
        public double qz1;
        
        public double mx1;
        
        public double my1;
        
        public double mz1;
        
        public double qx2;
        
        public double qy2;
        
        public double qz2;
        
        public double mx2;
        
        public double my2;
        
        public double mz2;
        
        public ESystem SystemGLR;
        
        public double Position1;
        
        public double Position2;
        
        public EBeamRibDistributionType DistributionType;
        
        public ELongBoolean Trapezoid;
    }
    
    /// <summary>
    /// Two ints and three doubles as in RLoadSurfaceThermal, with LineId in place of SurfaceId and
    /// a trailing EAxis field. The first 32 bytes therefore line up with that struct.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("0A469ACF-37E5-4BB1-9AA1-45EE140E84CC")]
    public struct RLoadRibThermal {
        
        public int LoadCaseId;
        
        public int LineId;
        
        public double Tref;
        
        public double Ttop;
        
        public double Tbot;
        
        public EAxis Axis;
    }
    
    /// <summary>
    /// Two ints then six doubles: the ints at 0 and 4, the doubles at 8 through 55, for 56 bytes
    /// with no padding.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("9A4FE59E-CA7B-407F-931D-BDA2A7E6DA4F")]
    public struct RLoadSupportDisplacement {
        
        public int LoadCaseId;
        
        public int SupportId;
        
        public double ex;
        
        public double ey;
        
        public double ez;
        
        public double Fx;
        
        public double Fy;
        
        public double Fz;
    }
    
    /// <summary>
    /// Same members as RLoadPanelConcentrated, but ReferenceId precedes SystemGLR. Because the
    /// order differs, the two structs cannot be copied as raw bytes.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("2CB68D5F-891E-40EB-B1FA-8E023BB6CDA7")]
    public struct RLoadSurfaceConcentrated {
        
        public int LoadCaseId;
        
        public int SurfaceId;
        
        public double Fx;
        
        public double Fy;
        
        public double Fz;
        
        public double Mx;
        
        public double My;
        
        public double Mz;
        
        public double x;
        
        public double y;
        
        public double z;
        
        /// <summary>
        /// This int follows the 8-aligned z, so it takes bytes 88 to 91, and SystemGLR starts at 92
        /// if the enum needs 4-byte alignment or less.
        /// </summary>
        public int ReferenceId;
        
        public ESystem SystemGLR;
    }
    
    /// <summary>
    /// RLoadDomainConstant_V154 without its trailing WindowLoad flag, with SurfaceId as the second
    /// int.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("50138D80-A2CF-4A84-A9B0-AAF73590CE63")]
    public struct RLoadSurfaceDistributed {
        
        public int LoadCaseId;
        
        public int SurfaceId;
        
        public ESystem SystemGLR;
        
        public ESurfaceDomainDistributionType DistributionType;
        
        public double qx;
        
        public double qy;
        
        public double qz;
    }
    
    /// <summary>
    /// Stores four parallel sets indexed 1 to 4, grouped by kind, not by index: all qx values, then
    /// all qy, all qz, the four systems, the four flags and the four distribution types. The data
    /// for index 3, for example, is spread across qx3, qy3, qz3, System3, EdgeLoaded3 and
    /// DistributionType3.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("81B54518-23F7-45D3-A6C7-3098C8496B78")]
    public struct RLoadSurfaceEdge {
        
        public int LoadCaseId;
        
        public int SurfaceId;
        
        /// <summary>
        /// Twelve doubles, from offset 8 to 103 after the two ints: each component's four values
        /// are contiguous, qx1 to qx4 first.
        /// </summary>
        public double qx1;
        
        public double qx2;
        
        public double qx3;
        
        public double qx4;
        
        public double qy1;
        
        public double qy2;
        
        public double qy3;
        
        public double qy4;
        
        public double qz1;
        
        public double qz2;
        
        public double qz3;
        
        public double qz4;
        
        /// <summary>
        /// The four systems follow the twelve doubles directly.
        /// </summary>
        public ESystem System1;
        
        public ESystem System2;
        
        public ESystem System3;
        
        public ESystem System4;
        
        /// <summary>
        /// The four ELongBoolean flags are separate fields, one per index, and nothing here ties a
        /// flag's value to whether the matching values are set.
        /// </summary>
        public ELongBoolean EdgeLoaded1;
        
        public ELongBoolean EdgeLoaded2;
        
        public ELongBoolean EdgeLoaded3;
        
        public ELongBoolean EdgeLoaded4;
        
        /// <summary>
        /// The four distribution types end the struct, and the total size is rounded up to a
        /// multiple of 8.
        /// </summary>
        public ESurfaceDomainDistributionType DistributionType1;
        
        public ESurfaceDomainDistributionType DistributionType2;
        
        public ESurfaceDomainDistributionType DistributionType3;
        
        public ESurfaceDomainDistributionType DistributionType4;
    }
    
    /// <summary>
    /// Same sequence as RLoadDomainFluid with SurfaceId as the trailing int, followed by 4 padding
    /// bytes because the struct contains doubles and uses Pack=8.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("3A930142-3C61-4D4A-8A5F-59F0AA664AE9")]
    public struct RLoadSurfaceFluid {
        
        public int LoadCaseId;
        
        public EAxis Direction;
        
        public double Coord1;
        
        public double Coord2;
        
        public double P1;
        
        public double P2;
        
        public int SurfaceId;
    }
    
    /// <summary>
    /// Identical to RLoadDomainLine and RLoadEmptySurfaceLine: eight paired doubles, an enum,
    /// SegmentId and six coordinates.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("F2887229-14E9-4C29-AB15-CA823CC4BA19")]
    public struct RLoadSurfaceLine {
        
        public double px1;
        
        public double px2;
        
        public double py1;
        
        public double py2;
        
        public double pz1;
        
        public double pz2;
        
        public double pm1;
        
        public double pm2;
        
        public EDistributionType DistributionType;
        
        public int SegmentId;
        
        public double GlbStartx;
        
        public double GlbStarty;
        
        public double GlbStartz;
        
        public double GlbEndx;
        
        public double GlbEndy;
        
        public double GlbEndz;
    }
    
    /// <summary>
    /// Pack=4 with two ints gives an 8-byte layout, the same as RLoadDomainSelfWeigth and
    /// RLoadLineSelfWeigth.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.Guid("A1A95D50-5B23-4983-B005-30A0ECCF0C79")]
    public struct RLoadSurfaceSelfWeigth {
        
        public int LoadCaseId;
        
        public int SurfaceId;
    }
    
    /// <summary>
    /// 32 bytes: ints at 0 and 4, then Tref, Ttop and Tbot at 8, 16 and 24.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("6315AE88-D2E7-4214-B128-5CD3640C2934")]
    public struct RLoadSurfaceThermal {
        
        public int LoadCaseId;
        
        public int SurfaceId;
        
        public double Tref;
        
        public double Ttop;
        
        public double Tbot;
    }
    
    /// <summary>
    /// Field list identical to RLoadSurfaceToBeamAssoc; only the name and Guid tell them apart.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("35B39638-BC5E-4433-81E2-CA657A3C2D3C")]
    public struct RLoadSurfaceToBeam {
        
        public int LoadCaseId;
        
        /// <summary>
        /// The enum follows LoadCaseId, and Px is realigned to the next 8-byte boundary after it.
        /// </summary>
        public EDistributionType DistributionType;
        
        public double Px;
        
        public double Py;
        
        public double Pz;
    }
    
    /// <summary>
    /// Same LoadCaseId, DistributionType, Px, Py, Pz sequence as RLoadSurfaceToBeam.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("47DC6299-218A-46E9-BA93-FBB08B8C2548")]
    public struct RLoadSurfaceToBeamAssoc {
        
        public int LoadCaseId;
        
        public EDistributionType DistributionType;
        
        public double Px;
        
        public double Py;
        
        public double Pz;
    }
    
    /// <summary>
    /// Two ints then one double, for 16 bytes with no padding: DL sits at offset 8. Same layout as
    /// RLoadTrussStress.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("4C98CDDA-35F7-4F96-B98D-D1CAE8586F3D")]
    public struct RLoadTrussFault {
        
        public int LoadCaseId;
        
        public int LineId;
        
        public double DL;
    }
    
    /// <summary>
    /// Same 16-byte layout as RLoadTrussFault, with the double named P.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("EB7F1DE9-761E-486B-9938-9BFF687CA15B")]
    public struct RLoadTrussStress {
        
        public int LoadCaseId;
        
        public int LineId;
        
        public double P;
    }
    
    /// <summary>
    /// Two ints then two doubles: Tref at 8, T0 at 16, 24 bytes in total.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("393C0EAF-71C5-48BE-A7E5-4BF0089A4AFA")]
    public struct RLoadTrussThermal {
        
        public int LoadCaseId;
        
        public int LineId;
        
        public double Tref;
        
        public double T0;
    }
    
    /// <summary>
    /// Four doubles, 32 bytes. Entries are declared e11, e12, e21, e22, so the entries sharing a
    /// first digit are contiguous, and e21 starts at offset 16.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("92B992EF-B30E-461C-B9E1-E0F83364456F")]
    public struct RMatrix2x2 {
        
        public double e11;
        
        public double e12;
        
        public double e21;
        
        public double e22;
    }
    
    /// <summary>
    /// Nine doubles, 72 bytes. Entries sharing a first digit are contiguous in groups of three: e21
    /// starts at offset 24 and e31 at offset 48.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("EFBA21CF-2848-4BF8-999C-61946738A11F")]
    public struct RMatrix3x3 {
        
        public double e11;
        
        public double e12;
        
        public double e13;
        
        public double e21;
        
        public double e22;
        
        public double e23;
        
        public double e31;
        
        public double e32;
        
        public double e33;
    }
    
    /// <summary>
    /// An enum followed by a single double, which is realigned to 8 bytes after the enum.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("C64282BA-A062-4614-891C-921B8FE33F65")]
    public struct RMemberMeshParameters {
        
        public EMemberMeshType MeshType;
        
        public double MeshParam;
    }
    
    /// <summary>
    /// Six ELongBoolean flags named for the six axes, followed by an embedded RStiffnesses value.
    /// The flags and the stiffnesses are stored side by side, and nothing here links one to the
    /// other.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("6A6C0A5A-6681-4502-8F33-81DE5A647F3B")]
    public struct RMemberSupportStageAttr {
        
        public ELongBoolean XDef;
        
        public ELongBoolean YDef;
        
        public ELongBoolean ZDef;
        
        public ELongBoolean XXDef;
        
        public ELongBoolean YYDef;
        
        public ELongBoolean ZZDef;
        
        public RStiffnesses Stiffnesses;
    }
    
    /// <summary>
    /// Two enums, each followed by doubles, with a trailing ELongBoolean. Each double is realigned
    /// to 8 bytes after the enum before it.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("7B8C9490-B046-43C8-9F10-FF06AD3351F8")]
    public struct RMiscellaneousSettings {
        
        public ESmoothing Smoothing;
        
        public double MaxAngleLocZ;
        
        public double MaxAngleLocX;
        
        public EIntensityReferenceValue IntensityRefVal;
        
        public double CustomVal;
        
        public ELongBoolean SupportsAvgResultsPerMember;
    }
    
    /// <summary>
    /// Holds both a Concentrated and a Distributed field next to ItemType. Sequential layout never
    /// overlaps them, so both take space whatever ItemType holds.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("D10AFA3A-2C12-467C-BFD2-2899C3E13CC6")]
    public struct RMovingLoadOnBeamItem {
        
        public ELoadType ItemType;
        
        public RConcentratedMovingLoadOnBeam Concentrated;
        
        public RDistributedMovingLoadOnBeam Distributed;
    }
    
    /// <summary>
    /// Same three-field shape as RMovingLoadOnBeamItem, but both payload fields use the _V181
    /// types, so its size and offsets follow those types.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("F05D635C-8FC3-42EE-8837-2C1C10F32CB8")]
    public struct RMovingLoadOnBeamItem_V181 {
        
        public ELoadType ItemType;
        
        public RConcentratedMovingLoadOnBeam_V181 Concentrated;
        
        public RDistributedMovingLoadOnBeam_V181 Distributed;
    }
    
    /// <summary>
    /// An ESystem named SystemGL, where most structs here use SystemGLR, followed by seven doubles
    /// realigned to 8 bytes after the enum.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("8DA51964-1273-4D04-9947-63743DDD0F13")]
    public struct RMovingLoadOnDomainItem {
        
        public ESystem SystemGL;
        
        public double Position;
        
        public double a;
        
        public double b;
        
        public double u;
        
        public double Fx;
        
        public double Fy;
        
        public double Fz;
    }
    
    /// <summary>
    /// Two doubles, 16 bytes with no padding.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("05273AB4-3C20-469E-9C11-CB0E6E5FE68E")]
    public struct RMyMz {
        
        public double My;
        
        public double Mz;
    }
    
    /// <summary>
    /// RMyMz plus a third double, 24 bytes. My and Mz sit at the same offsets, 0 and 8, in both
    /// structs.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("AB607180-A148-4933-A5C4-AF5871BB2A87")]
    public struct RMyMzFi {
        
        public double My;
        
        public double Mz;
        
        public double fi;
    }
    
    /// <summary>
    /// Six doubles declared as Min/Max pairs per name, 48 bytes. Nothing here checks that a Min
    /// does not exceed its Max.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("B78A08F6-B2D3-40E6-B88D-C2F30D7E6BB2")]
    public struct RNMInteractionDiagMinMax {
        
        public double NMin;
        
        public double NMax;
        
        public double MyMin;
        
        public double MyMax;
        
        public double MzMin;
        
        public double MzMax;
    }
    
    /// <summary>
    /// Four plain fields, LineId, SystemGLR, MasterPoint and RefZId, then PositionType and
    /// Position, then three embedded values of type RStiffnesses, RResistances and RNonLinearity,
    /// in that order.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("2792F4C9-28DD-4157-87C1-73139248B0BE")]
    public struct RNNLinkElementRec {
        
        public int LineId;
        
        public ESystem SystemGLR;
        
        public int MasterPoint;
        
        public int RefZId;
        
        public EBeamRibDistributionType PositionType;
        
        public double Position;
        
        public RStiffnesses Stiffnesses;
        
        public RResistances Resistances;
        
        public RNonLinearity NonLinearity;
    }
    
    /// <summary>
    /// Five doubles then one int: Iteration sits at offset 40, and 4 padding bytes round the size
    /// up to 48.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("47761E37-2D84-4C1F-BC91-E7A3DB3DE791")]
    public struct RNcrParameters {
        
        public double Ncr;
        
        public double EigenValConv;
        
        public double EigenVecConv;
        
        public double EigenValConvLimit;
        
        public double EigenVecConvLimit;
        
        public int Iteration;
    }
    
    /// <summary>
    /// The field is named Node, not NodeId. The int at offset 0 is followed by 4 padding bytes, so
    /// Mx, My and Mz sit at 8, 16 and 24, for 32 bytes in total.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("2630B7BA-B84A-475D-BB82-F133D57515C2")]
    public struct RNodalMass {
        
        public int Node;
        
        public double Mx;
        
        public double My;
        
        public double Mz;
    }
    
    /// <summary>
    /// Unlike most structs here, a double comes first, at offset 0. LineUID and NodeUID follow at 8
    /// and 12, and StiffnessType starts at 16.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("A528396E-30EE-4890-9B44-FBE1C887D3ED")]
    public struct RNodalStiffness {
        
        public double Stiffness;
        
        public int LineUID;
        
        public int NodeUID;
        
        public EEndReleaseStiffnessType StiffnessType;
    }
    
    /// <summary>
    /// Eight doubles, 64 bytes with no padding: Rx at 0 through Rrr at 56.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.Guid("BDFC99CF-3040-4CC2-8B20-10C69B94CBDB")]
    public struct RNodalSupportForceValues {
        
        public double Rx;
        
        public double Ry;
        
        public double Rz;
        
        public double Rxx;
        
        public double Ryy;
        
        public double Rzz;
        
        public double Rr;
        
        public double Rrr;
    }
}
