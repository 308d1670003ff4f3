// Stand-in for the parts of AxisVM that part 008 (TELTEREL, load transfer between models) calls beside the shared ones:
// support reactions of a result case (AxisVM's Forces), nodal and line supports (count, selection, node, line, local
// system, stiffness parameters), load panels from a polygon and the loads on them (poly lines, concentrated), nodal
// forces, layer type, colour and pen style, and the DXF export and import (a plain DXF of lines: the model's lines on
// layers named by what they are; an imported file's lines become layers of shapes). Reactions cannot be computed here:
// they are input data of the model file.
// Model data used (beside HOST.md's and P003/P004/P012/P021's): "LoadPanels" [{Name, Polygon: [[x, y, z], ...]}] (level
// ones); nodal supports {TrMatrix: RMatrix3x3, identity when missing}; layers {Type: ELayerType name}; Results.LinearStatic
// [{LoadCase | Combination, "NodalSupportForces": {"<support>": {Rx, Ry, Rz, Rxx, Ryy, Rzz}}, "LineSupportForces":
// {"<support>": [{x, Rx, Ry, Rz, Rxx, Ryy, Rzz}, ...]}}] (x: position along the line; missing components are 0).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData
    {
        public List<LoadPanelData> LoadPanels = new List<LoadPanelData>();
        public bool ShouldSerializeLoadPanels() => LoadPanels.Count > 0;
    }

    public partial class LoadPanelData : ItemData
    {
        public List<double[]> Polygon = new List<double[]>();
        protected override string Describe() => " " + string.Join(" - ", Polygon.Select(p => $"({p[0]}, {p[1]}, {p[2]})"));
    }

    public partial class NodalSupportData { public RMatrix3x3? TrMatrix; }
    public partial class LayerData { [JsonConverter(typeof(StringEnumConverter))] public ELayerType Type; }

    namespace StandIns
    {
        static class P008
        {
            public static JObject Case(ModelData d, EAnalysisType at, string key, int id) =>
                P004.Cases(d, at).OfType<JObject>().FirstOrDefault(r => (r.Value<int?>(key) ?? 0) == id);
            public static double F(JToken f, string k) => f?.Value<double?>(k) ?? 0;
            public static int Elements(RElementStiffnessParams top, RElementStiffnessParams bottom) => (top.Height > 0 ? 1 : 0) + (bottom.Height > 0 ? 1 : 0);

            /// <summary>On or in the level polygon (in plan, at its height).</summary>
            public static bool OnPanel(LoadPanelData p, double x, double y, double z)
            {
                var q = p.Polygon;
                if (q.Count < 3 || q.Any(v => Math.Abs(v[2] - z) > 1e-3)) return false;
                bool inside = false;
                for (int i = 0, j = q.Count - 1; i < q.Count; j = i++)
                {
                    double[] a = q[i], b = q[j];
                    double cross = (b[0] - a[0]) * (y - a[1]) - (b[1] - a[1]) * (x - a[0]);
                    if (Math.Abs(cross) < 1e-6 && x >= Math.Min(a[0], b[0]) - 1e-6 && x <= Math.Max(a[0], b[0]) + 1e-6
                        && y >= Math.Min(a[1], b[1]) - 1e-6 && y <= Math.Max(a[1], b[1]) + 1e-6) return true;
                    if ((a[1] > y) != (b[1] > y) && x < (b[0] - a[0]) * (y - a[1]) / (b[1] - a[1]) + a[0]) inside = !inside;
                }
                return inside;
            }

            public static List<RLine3d> Lines(AxisVMLines3d poly)
            {
                var l = new List<RLine3d>();
                for (int i = 1; i <= poly.Count; i++) { var ln = new RLine3d(); poly.GetItem(i, ref ln); l.Add(ln); }
                return l;
            }
            public static JArray Polygon(List<RLine3d> lines) =>
                new JArray(lines.Take(1).Select(l => new JArray(l.P1.x, l.P1.y, l.P1.z)).Concat(lines.Select(l => new JArray(l.P2.x, l.P2.y, l.P2.z))));
            static string N(double v) => v.ToString("R", CultureInfo.InvariantCulture);
            public static string DxfLine(string layer, double[] c) =>
                $"0\nLINE\n8\n{layer}\n10\n{N(c[0])}\n20\n{N(c[1])}\n30\n{N(c[2])}\n11\n{N(c[3])}\n21\n{N(c[4])}\n31\n{N(c[5])}\n";
        }

        public partial class Model
        {
            LoadPanels loadPanels;
            public override AxisVMLoadPanels LoadPanels => loadPanels ??= StandIn.New<LoadPanels>(s => s.Model = this);

            /// <summary>The model's lines as DXF LINEs (in metres, scaled to the unit): those with a line support on layer
            /// "Supports", domain edges on "Edges", member lines on "Profiles", the others on "Lines".</summary>
            public override int ExportToDXF(string FileName, EDXFVersion DXFVersion, ELengthUnit LengthUnit, double FontFactor)
            {
                // DXFVersion and FontFactor are ignored and only an ENTITIES section of LINEs is
                // written, whereas AxisVM writes a full drawing in the requested DXF version.
                var d = Data;
                double k = new[] { 1000, 100, 10, 1, 1 / 0.0254, 1 / 0.3048, 1 / 0.9144 }[(int)LengthUnit];
                var w = new System.Text.StringBuilder("0\nSECTION\n2\nENTITIES\n");
                for (int i = 1; i <= d.Lines.Count; i++)
                {
                    NodeData a = d.Nodes[d.Lines[i - 1].Node1 - 1], b = d.Nodes[d.Lines[i - 1].Node2 - 1];
                    string layer = d.LineSupports.Any(s => s.Line == i) ? "Supports" : d.Domains.Any(x => x.Lines.Contains(i)) ? "Edges"
                        : d.Members.Any(m => m.Lines.Contains(i)) ? "Profiles" : "Lines";
                    w.Append(P008.DxfLine(layer, new[] { a.X * k, a.Y * k, a.Z * k, b.X * k, b.Y * k, b.Z * k }));
                }
                w.Append("0\nENDSEC\n0\nEOF\n");
                try { File.WriteAllText(FileName, w.ToString()); }
                catch (Exception) { return (int)EModelError.meCannotExport; }
                return d.Lines.Count;
            }

            /// <summary>The file's LINEs become shapes of layers of the same names (scaled by the coordinate factor, in the
            /// base plane XY); returns the number of lines read.</summary>
            public override int ImportDXF(string FileName, ref RDXFimportParameters Parameters)
            {
                // Only LINE entities are read here, and of Parameters only CoordinateScaleFactor
                // is used, whereas AxisVM also imports other DXF entity types and applies its
                // other import settings.
                string[] t;
                try { t = File.ReadAllLines(FileName).Select(s => s.Trim()).ToArray(); }
                catch (Exception) { return (int)EModelError.mePianoCanNotFindFile; }
                double f = Parameters.CoordinateScaleFactor == 0 ? 1 : Parameters.CoordinateScaleFactor;
                int n = 0;
                for (int i = 0; i + 1 < t.Length; i += 2)
                {
                    if (t[i] != "0" || t[i + 1] != "LINE") continue;
                    string layer = "0";
                    var c = new double[6];
                    for (i += 2; i + 1 < t.Length && t[i] != "0"; i += 2)
                    {
                        int code = int.Parse(t[i]);
                        if (code == 8) layer = t[i + 1];
                        int at = new[] { 10, 20, 30, 11, 21, 31 }.ToList().IndexOf(code);
                        if (at >= 0) c[at] = double.Parse(t[i + 1], CultureInfo.InvariantCulture) * f;
                    }
                    i -= 2;
                    var l = Data.Layers.FirstOrDefault(x => x.Name == layer);
                    if (l == null) Data.Layers.Add(l = new LayerData { Name = layer, PenWidth = 1, Type = ELayerType.ltAxisVM });
                    if (l.Shapes.Count == 0) l.Shapes.Add(new ShapeData { Type = ELayerShapeType.lst3DLine, PenWidth = 1 });
                    l.Shapes[0].Lines.Add(c);
                    n++;
                }
                Changed();
                return n;
            }
        }

        public partial class Layers
        {
            public override ELayerType get_LayerType(int Index) => P003.In(L, Index) ? L[Index - 1].Type : (ELayerType)P003.OutOfRange;
            public override void set_Colour(int Index, int Value) { if (P003.In(L, Index)) L[Index - 1].Colour = Value; Model.Changed(); }
            public override void set_PenStyle(int Index, ELayerPenStyle Value) { if (P003.In(L, Index)) L[Index - 1].PenStyle = Value; Model.Changed(); }
        }

        public partial class LoadPanels : AxisVMLoadPanelsClass
        {
            internal Model Model;
            List<LoadPanelData> P => Model.Data.LoadPanels;
            public override int Count => P.Count;
            /// <summary>A level panel whose contour is the closed polygon of the lines in order.</summary>
            public override int AddFromPolygon(AxisVMLines3d ContourPolygon)
            {
                var l = P008.Lines(ContourPolygon);
                if (l.Count < 3 || l.Any(x => Math.Abs(x.P1.z - l[0].P1.z) > 1e-3 || Math.Abs(x.P2.z - l[0].P1.z) > 1e-3)) return (int)ELoadsError.leErrorSettingPoly;
                P.Add(new LoadPanelData { Name = "Load panel " + (P.Count + 1), Polygon = l.Select(x => new[] { x.P1.x, x.P1.y, x.P1.z }).ToList() });
                Model.Changed();
                return P.Count;
            }
        }

        public partial class Loads
        {
            LoadPanelData Panel(List<RLine3d> l) => Model.Data.LoadPanels.FirstOrDefault(p => l.All(x => P008.OnPanel(p, x.P1.x, x.P1.y, x.P1.z) && P008.OnPanel(p, x.P2.x, x.P2.y, x.P2.z)));

            public override int SetPoly(int Index, AxisVMLines3d Poly)
            {
                if (!P003.In(L, Index)) return P003.OutOfRange;
                var l = L[Index - 1];
                (l.Extra ??= new Dictionary<string, JToken>())["Polygon"] = P008.Polygon(P008.Lines(Poly));
                Model.Changed();
                return Index;
            }
            /// <summary>A line load along the polyline on the load panel that holds it.</summary>
            public override int AddLoadPanelPolyLine(AxisVMLines3d LoadPoly, ref RLoadPanelPolyLine Data)
            {
                if (!P003.In(Model.Data.LoadCases, Data.LoadCaseId)) return P003.OutOfRange;
                var lines = P008.Lines(LoadPoly);
                var panel = lines.Count > 0 ? Panel(lines) : null;
                if (panel == null) return (int)ELoadsError.leErrorAddingLoad;
                L.Add(new LoadData
                {
                    Name = "Load " + (L.Count + 1), LoadCase = Data.LoadCaseId, Type = "LoadPanelPolyLine", Element = "LoadPanel", Id = Model.Data.LoadPanels.IndexOf(panel) + 1,
                    Values = new[] { Data.px1, Data.px2, Data.py1, Data.py2, Data.pz1, Data.pz2, Data.pm1, Data.pm2, Data.Nx, Data.Ny, Data.Nz },
                    Extra = new Dictionary<string, JToken> { ["DistributionType"] = Data.DistributionType.ToString(), ["Polygon"] = P008.Polygon(lines) }
                });
                Model.Changed();
                return L.Count;
            }
            public override int AddNodalForce(ref RLoadNodalForce Data)
            {
                if (!P003.In(Model.Data.LoadCases, Data.LoadCaseId)) return P003.OutOfRange;
                if (!P003.In(Model.Data.Nodes, Data.NodeId)) return (int)ELoadsError.leErrorAddingLoad;
                L.Add(new LoadData { Name = "Load " + (L.Count + 1), LoadCase = Data.LoadCaseId, Type = "NodalForce", Element = "Node", Id = Data.NodeId,
                    Values = new[] { Data.Fx, Data.Fy, Data.Fz, Data.Mx, Data.My, Data.Mz } });
                Model.Changed();
                return L.Count;
            }
            /// <summary>A concentrated load on the given load panel; the point must lie on it.</summary>
            public override int AddLoadPanelConcentrated(ref RLoadPanelConcentrated Data)
            {
                if (!P003.In(Model.Data.LoadCases, Data.LoadCaseId)) return P003.OutOfRange;
                var p = Model.Data.LoadPanels;
                if (!P003.In(p, Data.LoadPanelId) || !P008.OnPanel(p[Data.LoadPanelId - 1], Data.x, Data.y, Data.z)) return (int)ELoadsError.leErrorAddingLoad;
                L.Add(new LoadData { Name = "Load " + (L.Count + 1), LoadCase = Data.LoadCaseId, Type = "LoadPanelConcentrated", Element = "LoadPanel", Id = Data.LoadPanelId,
                    Values = new[] { Data.Fx, Data.Fy, Data.Fz, Data.Mx, Data.My, Data.Mz, Data.x, Data.y, Data.z } });
                Model.Changed();
                return L.Count;
            }
        }

        public partial class NodalSupports
        {
            public override int Count => S.Count;
            public override int SelCount => S.Count(x => x.Selected);
            public override int GetSelectedItemIds(out Array ItemIds) => StandIn.SelectedIds(S, out ItemIds);
            public override ELongBoolean get_HaveStiffnessCalcParams(int Index) =>
                StandIn.Bool(P003.In(S, Index) && P008.Elements(S[Index - 1].Stiffness.Top.CalcParams, S[Index - 1].Stiffness.Bottom.CalcParams) > 0);
            public override int GetTrMatrix(int Index, ref RMatrix3x3 Value)
            {
                if (!P003.In(S, Index)) return (int)ENodesSupportsError.nseNodeIndexOutOfBounds;
                Value = S[Index - 1].TrMatrix ?? new RMatrix3x3 { e11 = 1, e22 = 1, e33 = 1 };
                return Index;
            }
        }

        public partial class NodalSupport
        {
            public override int NodeId => Data.Node;
            public override int GetStiffnessCalcParams(ref RNodalSupportStiffParams Value)
            {
                Value = Data.Stiffness;
                return P008.Elements(Value.Top.CalcParams, Value.Bottom.CalcParams);
            }
        }

        public partial class LineSupports
        {
            public override int Count => S.Count;
            public override int SelCount => S.Count(x => x.Selected);
            public override int GetSelectedItemIds(out Array ItemIds) => StandIn.SelectedIds(S, out ItemIds);
            public override ELongBoolean get_HaveStiffnessCalcParams(int Index) =>
                StandIn.Bool(P003.In(S, Index) && P008.Elements(S[Index - 1].Stiffness.Top.CalcParams, S[Index - 1].Stiffness.Bottom.CalcParams) > 0);
            public override int GetNodeIds(int Index, out int StartNodeID, out int EndNodeID)
            {
                StartNodeID = EndNodeID = 0;
                if (!P003.In(S, Index)) return (int)ELineError.lneReferenceIndexOutOfBounds;
                var l = Model.Data.Lines[S[Index - 1].Line - 1];
                StartNodeID = l.Node1; EndNodeID = l.Node2;
                return Index;
            }
        }

        public partial class LineSupport
        {
            public override int LineId => Data.Line;
            public override int GetStiffnessCalcParams(ref RLineSupportStiffParams Value)
            {
                Value = Data.Stiffness;
                return P008.Elements(Value.Top.CalcParams, Value.Bottom.CalcParams);
            }
        }

        public partial class Line
        {
            /// <summary>The line's result sections: its internal forces' sections, else the reactions' sections of its support.</summary>
            public override int get_SectionCount(EAnalysisType AnalysisType)
            {
                int n = Model.Lines.get_SectionCount(Index, AnalysisType);
                int s = Model.Data.LineSupports.FindIndex(x => x.Line == Index) + 1;
                return n > 0 || s == 0 ? n : P004.Cases(Model.Data, AnalysisType).OfType<JObject>().Select(c => (c["LineSupportForces"]?[s.ToString()] as JArray)?.Count ?? 0).FirstOrDefault(k => k > 0);
            }
        }

        /// <summary>Support reactions in the result case that AnalysisType and LoadCaseId (or LoadCombinationId) name.</summary>
        public partial class Forces
        {
            ENodalSupportForce nodalComponent;
            int loadLevel;
            public override ENodalSupportForce NodalSupportForceComponent { get => nodalComponent; set => nodalComponent = value; }
            /// <summary>
            /// The load level or time step is stored but none of the reaction lookups below read
            /// it, whereas AxisVM returns the reactions of that load level or time step.
            /// </summary>
            public override int LoadLevelOrTimeStep { get => loadLevel; set => loadLevel = value; }

            int Nodal(string key, int id, int support, ref RNodalSupportForceValues v, out string combination)
            {
                combination = "";
                var f = P008.Case(Model.Data, AnalysisType, key, id)?["NodalSupportForces"]?[support.ToString()];
                if (f == null) return (int)ENodesSupportsError.nseNodeIndexOutOfBounds;
                v = new RNodalSupportForceValues { Rx = P008.F(f, "Rx"), Ry = P008.F(f, "Ry"), Rz = P008.F(f, "Rz"), Rxx = P008.F(f, "Rxx"), Ryy = P008.F(f, "Ryy"), Rzz = P008.F(f, "Rzz") };
                v.Rr = Math.Sqrt(v.Rx * v.Rx + v.Ry * v.Ry + v.Rz * v.Rz);
                v.Rrr = Math.Sqrt(v.Rxx * v.Rxx + v.Ryy * v.Ryy + v.Rzz * v.Rzz);
                return support;
            }
            int Line(string key, int id, int support, out Array values, out Array positions)
            {
                var s = (P008.Case(Model.Data, AnalysisType, key, id)?["LineSupportForces"]?[support.ToString()] as JArray)?.ToList();
                values = positions = null;
                if (s == null) return (int)ELineError.lneReferenceIndexOutOfBounds;
                values = StandIn.Array1(s.Select(f => new RLineSupportForceValues { Rx = P008.F(f, "Rx"), Ry = P008.F(f, "Ry"), Rz = P008.F(f, "Rz"), Rxx = P008.F(f, "Rxx"), Ryy = P008.F(f, "Ryy"), Rzz = P008.F(f, "Rzz") }).ToList());
                positions = StandIn.Array1(s.Select(f => P008.F(f, "x")).ToList());
                return s.Count;
            }
            public override int NodalSupportForceByLoadCaseId(int NodalSupportId, ref RNodalSupportForceValues NodalSupportForceValues, out string Combination)
                => Nodal("LoadCase", LoadCaseId, NodalSupportId, ref NodalSupportForceValues, out Combination);
            public override int NodalSupportForceByLoadCombinationId(int NodalSupportId, ref RNodalSupportForceValues NodalSupportForceValues, out string Combination)
                => Nodal("Combination", LoadCombinationId, NodalSupportId, ref NodalSupportForceValues, out Combination);
            public override int LineSupportForcesByLoadCaseId(int LineSupportId, out Array LineSupportForceValues, out Array Positions)
                => Line("LoadCase", LoadCaseId, LineSupportId, out LineSupportForceValues, out Positions);
            public override int LineSupportForcesByLoadCombinationId(int LineSupportId, out Array LineSupportForceValues, out Array Positions)
                => Line("Combination", LoadCombinationId, LineSupportId, out LineSupportForceValues, out Positions);
        }
    }
}
