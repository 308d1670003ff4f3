// Stand-in for the members of AxisVM's model that part 014 (VALNEVO castellated beams) calls beside the shared ones:
// beam and rib lines (their element data, deleting and defining them), line and cross-section UIDs, custom cross
// sections from outline polygons (AxisVM.AxisVMPolygon2dListClass, AxisVMPolygon2dClass, AxisVMLine2dClass), stress
// points, the catalogue of rolled sections, member meshes and the removal of selected intermediate nodes.
// Model data used (beside HOST.md's, P003_ERS.cs's, P004_TSV.cs's and P015_SlabTransition.cs's): lines {UID, LineType,
// MaterialId, StartCrossSectionId, EndCrossSectionId}; cross sections {UID, H, B, Tf, Tw, r1, Process, aY, aZ,
// StressPoints: [[y, z], ...], Polygons: [[[y, z], ...], ...] (corners; an arc is kept as its chord)};
// "CrossSectionCatalog" [{Name, Shape, H, B, Tf, Tw, r1, ...}] (what AddFromCatalog copies); members {Mesh (present:
// the member is meshed)}.
using System;
using System.Collections.Generic;
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData { public List<ItemData> CrossSectionCatalog = new List<ItemData>(); }
    public partial class LineData { [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public int UID; }

    namespace StandIns
    {
        static class P014
        {
            public static IDictionary<string, JToken> Extra(ItemData d) => d.Extra ??= new Dictionary<string, JToken>();
            public static int Uid(List<ItemData> items, int i)
            {
                if (P003.X(items[i - 1], "UID") == 0) Extra(items[i - 1])["UID"] = P003.NewUid(items.Select(x => (int)P003.X(x, "UID")));
                return (int)P003.X(items[i - 1], "UID");
            }
        }

        public partial class Line
        {
            public override ELineType LineType => Data.LineType ?? ELineType.ltSimpleLine;
            int Element(ELineType type, ELineError notThat, out int material, out int start, out int end, out RPoint3d e1, out RPoint3d e2)
            {
                material = Data.MaterialId; start = Data.StartCrossSectionId; end = Data.EndCrossSectionId;
                // Both eccentricities always come back as zero in this stub, whatever was given
                // when the element was defined, whereas AxisVM returns the eccentricities stored
                // with the beam or rib.
                e1 = e2 = new RPoint3d();
                return LineType == type ? Index : (int)notThat;
            }
            public override int GetBeamData(out int MaterialIndex, out int StartCrossSectionIndex, out int EndCrossSectionIndex, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity) =>
                Element(ELineType.ltBeam, ELineError.lneNotBeam, out MaterialIndex, out StartCrossSectionIndex, out EndCrossSectionIndex, out StartEccentricity, out EndEccentricity);
            public override int GetRibData(out int MaterialIndex, out int StartCrossSectionIndex, out int EndCrossSectionIndex, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity) =>
                Element(ELineType.ltRib, ELineError.lneNotRib, out MaterialIndex, out StartCrossSectionIndex, out EndCrossSectionIndex, out StartEccentricity, out EndEccentricity);
            public override int GetTrussData(out int MaterialIndex, out int CrossSectionIndex, out ELineNonLinearity NonLinearity, out double Resistance)
            {
                // The nonlinearity and resistance always come back as the default and zero here,
                // while AxisVM reports the values set on the truss.
                NonLinearity = default; Resistance = 0;
                return Element(ELineType.ltTruss, ELineError.lneNotTruss, out MaterialIndex, out CrossSectionIndex, out _, out _, out _);
            }
            public override int DeleteLineElement()
            {
                Data.LineType = null; Data.MaterialId = Data.StartCrossSectionId = Data.EndCrossSectionId = 0;
                Model.Changed();
                return Index;
            }
            public override int DefineAsBeam(int MaterialIndex, int StartCrossSectionIndex, int EndCrossSectionIndex, ref RPoint3d StartEccentricity, ref RPoint3d EndEccentricity)
            {
                int r = DefineAsRib(MaterialIndex, StartCrossSectionIndex, EndCrossSectionIndex, ref StartEccentricity, ref EndEccentricity);
                if (r > 0) Data.LineType = ELineType.ltBeam;
                return r;
            }
        }

        public partial class Lines
        {
            int Uid(int i)
            {
                if (L[i - 1].UID == 0) L[i - 1].UID = P003.NewUid(L.Select(x => x.UID));
                return L[i - 1].UID;
            }
            public override int get_UID(int Index) => P003.In(L, Index) ? Uid(Index) : (int)ELineError.lneReferenceIndexOutOfBounds;
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= L.Count; i++) if (Uid(i) == UID) return i;
                return (int)ELineError.lneReferenceIndexOutOfBounds;
            }
        }

        public partial class Nodes
        {
            /// <summary>A selected node with exactly two lines on it that go on in a straight line is removed: the first of
            /// the two lines (its element stays) reaches on to the far end of the other, which is removed.</summary>
            public override int RemoveSelectedIntermedNodes()
            {
                var lines = Model.Data.Lines;
                int removed = 0;
                foreach (var node in N.Where(n => n.Selected).ToList())
                {
                    int i = N.IndexOf(node) + 1;
                    var on = lines.Where(l => l.Node1 == i || l.Node2 == i).ToList();
                    if (on.Count != 2) continue;
                    int far0 = on[0].Node1 == i ? on[0].Node2 : on[0].Node1, far1 = on[1].Node1 == i ? on[1].Node2 : on[1].Node1;
                    double[] p = P015.V(node), d0 = P015.Sub(P015.V(N[far0 - 1]), p), d1 = P015.Sub(P015.V(N[far1 - 1]), p);
                    double len = Math.Sqrt(P015.Dot(d0, d0) * P015.Dot(d1, d1));
                    if (len == 0 || P015.Dot(d0, d1) + len > 1e-9 * len) continue;
                    if (on[0].Node1 == i) on[0].Node1 = far1; else on[0].Node2 = far1;
                    ((Lines)Model.Lines).Remove(lines.IndexOf(on[1]) + 1);
                    Delete(i);
                    removed++;
                }
                Model.Changed();
                return removed;
            }
        }

        public partial class CrossSections
        {
            List<ItemData> C => Model.Data.CrossSections;
            public override int get_UID(int Index) => P003.In(C, Index) ? P014.Uid(C, Index) : (int)ECrossSectionError.cseInvalidCrossSectionType;
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= C.Count; i++) if (P014.Uid(C, i) == UID) return i;
                return (int)ECrossSectionError.cseInvalidCrossSectionType;
            }
            /// <summary>The index of the section of this name, -1 when there is none.</summary>
            public override int IndexOf(string Name) => C.FindIndex(x => x.Name == Name) is var i && i >= 0 ? i + 1 : -1;
            public override int AddCustom(string Name, AxisVMPolygon2dList ShapePolygonList, ECrossSectionProcess Process)
            {
                if (string.IsNullOrEmpty(Name)) return (int)ECrossSectionError.cseEmptyName;
                if (IndexOf(Name) > 0) return (int)ECrossSectionError.cseNameAlreadyExists;
                var polygons = new JArray(((Polygon2dList)ShapePolygonList).Polygons.Select(p => new JArray(p.Select(q => new JArray(q.Coord1, q.Coord2)))));
                C.Add(new ItemData { Name = Name, Extra = new Dictionary<string, JToken> { ["Shape"] = nameof(ECrossSectionShape.cssCustom), ["Process"] = Process.ToString(), ["Polygons"] = polygons } });
                Model.Changed();
                return C.Count;
            }
            /// <summary>Copies the named section of the catalogue (of this shape, or of any with cssAll) into the model.</summary>
            public override int AddFromCatalog(ECrossSectionShape CrossSectionShape, string CrossSectionName)
            {
                var s = Model.Data.CrossSectionCatalog.FirstOrDefault(x => x.Name == CrossSectionName &&
                    (CrossSectionShape == ECrossSectionShape.cssAll || P004.Text(x, "Shape") == CrossSectionShape.ToString()));
                if (s == null) return (int)ECrossSectionError.cseErrorAdding;
                if (IndexOf(CrossSectionName) > 0) return (int)ECrossSectionError.cseNameAlreadyExists;
                C.Add(new ItemData { Name = s.Name, Extra = s.Extra == null ? null : new Dictionary<string, JToken>(s.Extra.ToDictionary(p => p.Key, p => p.Value.DeepClone())) });
                Model.Changed();
                return C.Count;
            }
        }

        public partial class CrossSection
        {
            JArray Points => (JArray)(P014.Extra(Data).TryGetValue("StressPoints", out var p) ? p : P014.Extra(Data)["StressPoints"] = new JArray());
            public override double r1 => X("r1");
            public override ECrossSectionProcess Process
            {
                get => P004.Text(Data, "Process") is var s && s != "" ? (ECrossSectionProcess)Enum.Parse(typeof(ECrossSectionProcess), s) : ECrossSectionProcess.cspOther;
                set => P014.Extra(Data)["Process"] = value.ToString();
            }
            public override double aY { get => X("aY"); set => P014.Extra(Data)["aY"] = value; }
            public override double aZ { get => X("aZ"); set => P014.Extra(Data)["aZ"] = value; }
            public override int StressPointCount => Points.Count;
            public override int AddStressPoint(ref RStressPoint Point)
            {
                Points.Add(new JArray(Point.y, Point.z));
                return Points.Count;
            }
            public override int DeleteStressPoint(int Index)
            {
                if (Index < 1 || Index > Points.Count) return (int)ECrossSectionError.cseErrorEditing;
                Points.RemoveAt(Index - 1);
                return Index;
            }
        }

        public partial class ObjectCreator
        {
            public override AxisVMPolygon2dList NewPolygon2dList() => StandIn.New<Polygon2dList>(l => l.Polygons = new List<List<RPoint2d>>());
            public override AxisVMPolygon2d NewPolygon2d() => StandIn.New<Polygon2d>(p => p.Points = new List<RPoint2d>());
            public override AxisVMLine2d NewLine2d() => StandIn.New<Line2d>();
        }

        public partial class Polygon2dList
        {
            public override int Add(AxisVMPolygon2d Polygon)
            {
                Polygons.Add(((Polygon2d)Polygon).Points);
                return Polygons.Count;
            }
        }

        public partial class Polygon2d
        {
            /// <summary>The line's start point becomes the next corner.</summary>
            public override int AddLine(AxisVMLine2d Line)
            {
                Points.Add(((Line2d)Line).A);
                return Points.Count;
            }
        }

        public partial class Line2d
        {
            ELine2dType type;
            internal RPoint2d Center;
            public override ELine2dType LineType { get => type; set => type = value; }
            public override int SetLinePoints(ref RPoint2d PointA, ref RPoint2d PointB) { A = PointA; B = PointB; return 1; }
            public override int SetCircleArcCenter(ref RPoint2d Center) { this.Center = Center; return 1; }
        }

        public partial class Members
        {
            public override int SelectAll(ELongBoolean Select) => StandIn.SelectAll(Model.Data.Members, Select);
            public override int DeleteMeshFromSelectedItems()
            {
                int n = Model.Data.Members.Count(m => m.Selected && m.Extra != null && m.Extra.Remove("Mesh"));
                Model.Changed();
                return n;
            }
        }
    }
}
