// Stand-in for the members of AxisVM's model that part 015 (VALNEVO slab step) calls beside the shared ones: adding,
// finding and deleting nodes (a node added at the place of another is that node), adding, splitting and crossing lines,
// ribs, rectangular cross sections, material UIDs and design codes, and LL link elements (AxisVM.AxisVMLinkElementsClass).
// Model data used (beside HOST.md's and P003_ERS.cs's): materials {UID, NationalDesignName, NationalDesignCode:
// ENationalDesignCode name}; lines {LineType, MaterialId, StartCrossSectionId, EndCrossSectionId} once defined as ribs;
// cross sections {Shape, B, H} from AddRectangular; "LinkElements" [{MasterLine, SlaveLine, MasterStartLink,
// MasterEndLink, PositionType, Position, Stiffnesses: [x, y, z, xx, yy, zz]}].
using System;
using System.Collections.Generic;
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData { public List<LinkElementData> LinkElements = new List<LinkElementData>(); }

    public partial class LineData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ELineType? LineType;
        [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public int MaterialId, StartCrossSectionId, EndCrossSectionId;
    }

    public partial class LinkElementData : ItemData
    {
        public int MasterLine, SlaveLine, MasterStartLink, MasterEndLink;
        [JsonConverter(typeof(StringEnumConverter))] public EBeamRibDistributionType PositionType;
        public double Position;
        public double[] Stiffnesses;
        protected override string Describe() => $" master line {MasterLine} (links {MasterStartLink}, {MasterEndLink}), slave line {SlaveLine}";
    }

    namespace StandIns
    {
        static class P015
        {
            public const double Tol = 1e-6;
            public static double[] V(NodeData n) => new[] { n.X, n.Y, n.Z };
            public static double Dot(double[] a, double[] b) => a[0] * b[0] + a[1] * b[1] + a[2] * b[2];
            public static double[] Sub(double[] a, double[] b) => new[] { a[0] - b[0], a[1] - b[1], a[2] - b[2] };
            public static double[] At(double[] a, double[] d, double t) => new[] { a[0] + t * d[0], a[1] + t * d[1], a[2] + t * d[2] };
            public static double Dist(double[] a, double[] b) => Math.Sqrt(Dot(Sub(a, b), Sub(a, b)));
            public static bool Touch(LineData a, LineData b) => a.Node1 == b.Node1 || a.Node1 == b.Node2 || a.Node2 == b.Node1 || a.Node2 == b.Node2;
        }

        public partial class Model
        {
            LinkElements linkElements;
            public override AxisVMLinkElements LinkElements => linkElements ??= StandIn.New<LinkElements>(s => s.Model = this);
        }

        public partial class Nodes
        {
            List<NodeData> N => Model.Data.Nodes;
            public override int IndexOf(double x, double y, double z, double Eps, int StartIndex)
            {
                for (int i = Math.Max(StartIndex, 1); i <= N.Count; i++)
                    if (P015.Dist(P015.V(N[i - 1]), new[] { x, y, z }) <= Eps) return i;
                return 0;
            }
            public override int Add(double x, double y, double z)
            {
                int i = IndexOf(x, y, z, P015.Tol, 1);
                if (i > 0) return i;
                N.Add(new NodeData { Name = "N" + (N.Count + 1), X = x, Y = y, Z = z });
                Model.Changed();
                return N.Count;
            }
            /// <summary>Deletes the node with the lines on it; the nodes after it move up one place.</summary>
            public override int Delete(int Index)
            {
                if (!P003.In(N, Index)) return (int)ELineError.lneNodeIndexOutOfBounds;
                var lines = (Lines)Model.Lines;
                for (int j = Model.Data.Lines.Count; j >= 1; j--)
                    if (Model.Data.Lines[j - 1].Node1 == Index || Model.Data.Lines[j - 1].Node2 == Index) lines.Remove(j);
                N.RemoveAt(Index - 1);
                foreach (var l in Model.Data.Lines) { if (l.Node1 > Index) l.Node1--; if (l.Node2 > Index) l.Node2--; }
                Model.Changed();
                return Index;
            }
            public override int GetConnectedLines(int Index, out Array LineIdxList)
            {
                var ids = Model.Data.Lines.Select((l, i) => (l, i)).Where(p => p.l.Node1 == Index || p.l.Node2 == Index).Select(p => p.i + 1).ToList();
                LineIdxList = P003.Ints(ids);
                return ids.Count;
            }
        }

        public partial class Lines
        {
            List<LineData> L => Model.Data.Lines;
            public override int IndexOf(int StartNode, int EndNode) =>
                L.FindIndex(l => l.Node1 == StartNode && l.Node2 == EndNode || l.Node1 == EndNode && l.Node2 == StartNode) + 1;
            /// <summary>
            /// GeomType and GeomData are ignored in this stub, so every line added is straight
            /// between its two nodes, unlike AxisVM, which uses them to make arc lines and other
            /// curved geometry.
            /// </summary>
            public override int Add(int StartNode, int EndNode, ELineGeomType GeomType, ref RLineGeomData GeomData)
            {
                if (!P003.In(Model.Data.Nodes, StartNode) || !P003.In(Model.Data.Nodes, EndNode)) return (int)ELineError.lneNodeIndexOutOfBounds;
                L.Add(new LineData { Name = "L" + (L.Count + 1), Node1 = StartNode, Node2 = EndNode });
                Model.Changed();
                return L.Count;
            }

            /// <summary>Removes a line from the model, its domains and its link elements; the lines after it move up one place.</summary>
            internal void Remove(int index)
            {
                L.RemoveAt(index - 1);
                foreach (var d in Model.Data.Domains) d.Lines = d.Lines.Where(i => i != index).Select(i => i > index ? i - 1 : i).ToArray();
                var links = Model.Data.LinkElements;
                links.RemoveAll(k => new[] { k.MasterLine, k.SlaveLine, k.MasterStartLink, k.MasterEndLink }.Contains(index));
                int Down(int i) => i > index ? i - 1 : i;
                foreach (var k in links) { k.MasterLine = Down(k.MasterLine); k.SlaveLine = Down(k.SlaveLine); k.MasterStartLink = Down(k.MasterStartLink); k.MasterEndLink = Down(k.MasterEndLink); }
            }

            /// <summary>Splits the line at a node inside it: the line ends at the node, a new line (same element, in the same
            /// domains) goes on from it.</summary>
            internal int Split(int index, int node, out int line1, out int line2)
            {
                line1 = line2 = 0;
                if (!P003.In(L, index)) return (int)ELineError.lneReferenceIndexOutOfBounds;
                if (!P003.In(Model.Data.Nodes, node)) return (int)ELineError.lneNodeIndexOutOfBounds;
                var l = L[index - 1];
                double[] a = P015.V(Model.Data.Nodes[l.Node1 - 1]), b = P015.V(Model.Data.Nodes[l.Node2 - 1]), p = P015.V(Model.Data.Nodes[node - 1]);
                var d = P015.Sub(b, a);
                double t = P015.Dot(P015.Sub(p, a), d) / P015.Dot(d, d);
                if (P015.Dist(P015.At(a, d, t), p) > P015.Tol || P015.Dist(p, a) <= P015.Tol || P015.Dist(p, b) <= P015.Tol || t < 0 || t > 1)
                    return (int)ELineError.lneNodeNotOnLine;
                var piece = new LineData { Name = "L" + (L.Count + 1), Node1 = node, Node2 = l.Node2, LineType = l.LineType, MaterialId = l.MaterialId, StartCrossSectionId = l.StartCrossSectionId, EndCrossSectionId = l.EndCrossSectionId };
                if (l.Extra != null) piece.Extra = new Dictionary<string, JToken>(l.Extra);
                l.Node2 = node;
                L.Add(piece);
                foreach (var dom in Model.Data.Domains.Where(x => x.Lines.Contains(index))) dom.Lines = dom.Lines.SelectMany(i => i == index ? new[] { i, L.Count } : new[] { i }).ToArray();
                line1 = index; line2 = L.Count;
                Model.Changed();
                return index;
            }

            /// <summary>Crosses the lines with each other: each is split where another meets it inside, at the node there
            /// (made when there is none). Returns the number of splits.</summary>
            public override int CrossLines(Array LineIds)
            {
                var ids = Enumerable.Range(LineIds.GetLowerBound(0), LineIds.Length).Select(i => Convert.ToInt32(LineIds.GetValue(i))).Where(i => P003.In(L, i)).Distinct().ToList();
                int splits = 0;
                for (bool again = true; again;)
                {
                    again = false;
                    foreach (var i in ids)
                    {
                        foreach (var j in ids)
                        {
                            if (i == j || !Meet(L[i - 1], L[j - 1], out var p)) continue;
                            int node = ((Nodes)Model.Nodes).Add(p[0], p[1], p[2]);
                            foreach (var k in new[] { i, j })
                                if (Split(k, node, out _, out var added) > 0) { ids.Add(added); splits++; again = true; }
                            if (again) break;
                        }
                        if (again) break;
                    }
                }
                return splits;
            }

            /// <summary>The point where two lines that are not parallel meet, within both.</summary>
            bool Meet(LineData x, LineData y, out double[] p)
            {
                var n = Model.Data.Nodes;
                double[] a = P015.V(n[x.Node1 - 1]), u = P015.Sub(P015.V(n[x.Node2 - 1]), a), c = P015.V(n[y.Node1 - 1]), v = P015.Sub(P015.V(n[y.Node2 - 1]), c), w = P015.Sub(a, c);
                double uu = P015.Dot(u, u), uv = P015.Dot(u, v), vv = P015.Dot(v, v), uw = P015.Dot(u, w), vw = P015.Dot(v, w), den = uu * vv - uv * uv;
                p = null;
                if (den <= 1e-12 * uu * vv) return false;
                double t = (uv * vw - vv * uw) / den, s = (uu * vw - uv * uw) / den;
                double et = P015.Tol / Math.Sqrt(uu), es = P015.Tol / Math.Sqrt(vv);
                if (t < -et || t > 1 + et || s < -es || s > 1 + es) return false;
                p = P015.At(a, u, t);
                return P015.Dist(p, P015.At(c, v, s)) <= P015.Tol;
            }
        }

        public partial class Line
        {
            public override int SplitByNode(int NodeIndex, out int LineIndex1, out int LineIndex2) => ((Lines)Model.Lines).Split(Index, NodeIndex, out LineIndex1, out LineIndex2);
            /// <summary>
            /// The eccentricities are neither checked nor stored in this stub, whereas AxisVM
            /// applies them to the rib.
            /// </summary>
            public override int DefineAsRib(int MaterialIndex, int StartCrossSectionIndex, int EndCrossSectionIndex, ref RPoint3d StartEccentricity, ref RPoint3d EndEccentricity)
            {
                if (!P003.In(Model.Data.Materials, MaterialIndex)) return (int)ELineError.lneMaterialIndexOutOfBounds;
                if (!P003.In(Model.Data.CrossSections, StartCrossSectionIndex) || !P003.In(Model.Data.CrossSections, EndCrossSectionIndex)) return (int)ELineError.lneCrossSectionIndexOutOfBounds;
                Data.LineType = ELineType.ltRib;
                Data.MaterialId = MaterialIndex; Data.StartCrossSectionId = StartCrossSectionIndex; Data.EndCrossSectionId = EndCrossSectionIndex;
                Model.Changed();
                return Index;
            }
        }

        public partial class CrossSections
        {
            /// <summary>
            /// Process is not stored by this stub, unlike AxisVM, which keeps the given process
            /// with the new rectangular section.
            /// </summary>
            public override int AddRectangular(string Name, double b, double h, ECrossSectionProcess Process)
            {
                var c = Model.Data.CrossSections;
                if (string.IsNullOrEmpty(Name)) return (int)ECrossSectionError.cseEmptyName;
                if (c.Any(x => x.Name == Name)) return (int)ECrossSectionError.cseNameAlreadyExists;
                if (b <= 0) return (int)ECrossSectionError.cseNonPositive_b;
                if (h <= 0) return (int)ECrossSectionError.cseNonPositive_h;
                c.Add(new ItemData { Name = Name, Extra = new Dictionary<string, JToken> { ["Shape"] = nameof(ECrossSectionShape.cssRectangular), ["B"] = b, ["H"] = h } });
                Model.Changed();
                return c.Count;
            }
        }

        public partial class Materials
        {
            List<ItemData> M => Model.Data.Materials;
            int Uid(int i)
            {
                if (P003.X(M[i - 1], "UID") == 0) (M[i - 1].Extra ??= new Dictionary<string, JToken>())["UID"] = P003.NewUid(M.Select(x => (int)P003.X(x, "UID")));
                return (int)P003.X(M[i - 1], "UID");
            }
            public override int get_UID(int Index) => P003.In(M, Index) ? Uid(Index) : 0;
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= M.Count; i++) if (Uid(i) == UID) return i;
                return 0;
            }
        }

        public partial class Material
        {
            string Text(string key) => Data.Extra != null && Data.Extra.TryGetValue(key, out var v) ? (string)v : "";
            public override string NationalDesignName { get => Text("NationalDesignName"); set => P014.Extra(Data)["NationalDesignName"] = value; }
            public override ENationalDesignCode NationalDesignCode
            {
                get => Text("NationalDesignCode") is var s && s != "" ? (ENationalDesignCode)Enum.Parse(typeof(ENationalDesignCode), s) : Model.Data.NationalDesignCode;
                set => P014.Extra(Data)["NationalDesignCode"] = value.ToString();
            }
        }

        public partial class LinkElements : AxisVMLinkElementsClass
        {
            internal Model Model;

            /// <summary>An LL link: the start link joins the master line's start to the slave line, the end link its end.</summary>
            public override int AddLL(ref RLLLinkElementRec LLLinkElementRec)
            {
                var r = LLLinkElementRec;
                var l = Model.Data.Lines;
                if (new[] { r.MasterLine, r.SlaveLine, r.MasterStartLink, r.MasterEndLink }.Any(i => !P003.In(l, i))) return (int)ELinkElementError.leeLineIndexOutOfBounds;
                LineData master = l[r.MasterLine - 1], slave = l[r.SlaveLine - 1], start = l[r.MasterStartLink - 1], end = l[r.MasterEndLink - 1];
                if (!P015.Touch(master, start)) return (int)ELinkElementError.leeNotConnectingMasterLineAndMasterStartLink;
                if (!P015.Touch(master, end)) return (int)ELinkElementError.leeNotConnectingMasterLineAndMasterEndLink;
                if (!P015.Touch(slave, start)) return (int)ELinkElementError.leeNotConnectingSlaveLineAndMasterStartLink;
                if (!P015.Touch(slave, end)) return (int)ELinkElementError.leeNotConnectingSlaveLineAndMasterEndLink;
                var s = r.Stiffnesses;
                var k = Model.Data.LinkElements;
                k.Add(new LinkElementData
                {
                    Name = "LL " + (k.Count + 1), MasterLine = r.MasterLine, SlaveLine = r.SlaveLine, MasterStartLink = r.MasterStartLink,
                    MasterEndLink = r.MasterEndLink, PositionType = r.PositionType, Position = r.Position, Stiffnesses = new[] { s.x, s.y, s.z, s.xx, s.yy, s.zz }
                });
                Model.Changed();
                return k.Count;
            }
        }
    }
}
