// Stand-in for the parts of AxisVM's model that part 003 (ERS, equivalent lateral force method) calls: storeys,
// load cases, combinations and groups, loads (records as AxisVM hands them out), slabs and walls, members, materials,
// vibration results and the analysis run. Everything is read from and written to the model data; results cannot be
// computed here: a vibration analysis makes the results that the model file holds for its load case current.
// Model data used (beside HOST.md's): "NationalDesignCode", "Storeys" [{Name, Z}] top down (the last is the base),
// "LoadGroups" [{Name, Type}], load cases {UID, Group}, "LoadCombinations" [{Name, Type, UID, Factors, LoadCases}],
// loads {Type: ELoadType name without "lt", Id: element, Values: the record's double fields in order, "Polygon":
// [[x,y,z],...], "Lines": [...]}, domains {Thickness, Material, ElasticFoundation}, lines/members {Weight [kg]},
// "Members" [{Lines, Material, CrossSection}], materials {Type: EMaterialType name, Rho [kg/m3], ex, ey, Fck, GammaC,
// Fy, Fu, Gmean, fmk, GammaM}, "SeismicStoreys", "EdgeConnections", "RebarSteelGrades", and
// Results.Vibration / Results.NonLinearVibration [{LoadCase, Combination, Computed, Frequencies, EpsX, EpsY, EpsZ}].
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData { [JsonConverter(typeof(StringEnumConverter))] public ENationalDesignCode NationalDesignCode; }
    public partial class LoadCaseData { public int UID, Group; }

    namespace StandIns
    {
        static class P003
        {
            public const int OutOfRange = (int)ELoadsError.leLoadCaseIndexOutOfBounds;
            public static double X(ItemData d, string key) => d?.Extra != null && d.Extra.TryGetValue(key, out var v) ? (double)v : 0;
            public static bool In<T>(IList<T> list, int index) => index >= 1 && index <= list.Count;
            public static int NewUid(IEnumerable<int> uids) => uids.DefaultIfEmpty(0).Max() + 1;
            public static RPoint3d P(NodeData n) => new RPoint3d { x = n.X, y = n.Y, z = n.Z };
            public static Array Ints(IEnumerable<int> ids) => StandIn.Array1(ids.ToList());

            /// <summary>The corner nodes of a domain in contour order, walked along its lines.</summary>
            public static List<NodeData> Contour(ModelData d, DomainData dom)
            {
                var lines = dom.Lines.Select(i => d.Lines[i - 1]).ToList();
                var order = new List<int>();
                if (lines.Count == 0) return new List<NodeData>();
                int node = lines[0].Node1;
                var left = new List<LineData>(lines);
                while (left.Count > 0)
                {
                    order.Add(node);
                    var next = left.FirstOrDefault(l => l.Node1 == node || l.Node2 == node);
                    if (next == null) break;
                    left.Remove(next);
                    node = next.Node1 == node ? next.Node2 : next.Node1;
                }
                return order.Select(i => d.Nodes[i - 1]).ToList();
            }

            /// <summary>Area of a plane polygon in space (Newell's vector area).</summary>
            public static double Area(IList<NodeData> p)
            {
                double ax = 0, ay = 0, az = 0;
                for (int i = 0; i < p.Count; i++)
                {
                    NodeData a = p[i], b = p[(i + 1) % p.Count];
                    ax += (a.Y - b.Y) * (a.Z + b.Z); ay += (a.Z - b.Z) * (a.X + b.X); az += (a.X - b.X) * (a.Y + b.Y);
                }
                return Math.Sqrt(ax * ax + ay * ay + az * az) / 2;
            }

            public static bool IsSlab(ModelData d, DomainData dom)
            {
                var c = Contour(d, dom);
                return c.Count > 2 && c.All(n => Math.Abs(n.Z - c[0].Z) < 1e-6);
            }

            /// <summary>A wall stands upright: its plane's normal has no vertical part.</summary>
            public static bool IsWall(ModelData d, DomainData dom)
            {
                var c = Contour(d, dom);
                if (c.Count < 3 || IsSlab(d, dom)) return false;
                double nz = 0;
                for (int i = 0; i < c.Count; i++) { NodeData a = c[i], b = c[(i + 1) % c.Count]; nz += (a.X - b.X) * (a.Y + b.Y); }
                return Math.Abs(nz) < 1e-6;
            }

            public static bool IsColumn(ModelData d, MemberData m)
            {
                var nodes = m.Lines.SelectMany(i => new[] { d.Lines[i - 1].Node1, d.Lines[i - 1].Node2 }).Select(i => d.Nodes[i - 1]).ToList();
                return nodes.Count > 0 && nodes.All(n => Math.Abs(n.X - nodes[0].X) < 1e-6 && Math.Abs(n.Y - nodes[0].Y) < 1e-6)
                    && nodes.Any(n => Math.Abs(n.Z - nodes[0].Z) > 1e-6);
            }

            public static ItemData Material(ModelData d, int id) => In(d.Materials, id) ? d.Materials[id - 1] : null;

            public static JArray Vibration(ModelData d, EAnalysisType at)
            {
                var key = at == EAnalysisType.atNonLinearVibration ? "NonLinearVibration" : at == EAnalysisType.atLinearVibration ? "Vibration"
                    : at == EAnalysisType.atLinearStatic ? "LinearStatic" : at == EAnalysisType.atNonLinearStatic ? "NonLinearStatic" : null;
                return key != null && d.Results?[key] is JArray a ? a : new JArray();
            }
            public static List<JObject> Computed(ModelData d, EAnalysisType at) =>
                Vibration(d, at).OfType<JObject>().Where(r => r.Value<bool?>("Computed") ?? true).ToList();
            public static double[] Modes(JObject r, string key)
            {
                var v = (r[key] as JArray)?.Select(x => (double)x).ToArray() ?? new double[0];
                int n = r.Value<int?>("ModeShapes") ?? v.Length;
                return v.Take(Math.Min(n, v.Length)).ToArray();
            }
        }

        public partial class Model
        {
            /// <summary>True when the model differs from its file (or has none yet).</summary>
            public override ELongBoolean NeedsSaving
            {
                get
                {
                    try { return StandIn.Bool(FileName == "" || ModelData.Load(FileName).ToJson() != Data.ToJson()); }
                    catch (Exception) { return ELongBoolean.lbTrue; }
                }
            }
        }

        public partial class Settings
        {
            public override ENationalDesignCode NationalDesignCode { get => Model.Data.NationalDesignCode; set => Model.Data.NationalDesignCode = value; }
        }

        public partial class Nodes
        {
            public override int GetSelectedNodes(out Array ItemIds, out Array Items)
            {
                var sel = Model.Data.Nodes.Select((n, i) => (n, i)).Where(p => p.n.Selected).ToList();
                ItemIds = P003.Ints(sel.Select(p => p.i + 1));
                Items = StandIn.Array1(sel.Select(p => new RNode { x = p.n.X, y = p.n.Y, z = p.n.Z }).ToList());
                return sel.Count;
            }
            public override ELongBoolean get_Selected(int Index) => StandIn.Bool(Model.Data.Nodes[Index - 1].Selected);
            public override void set_Selected(int Index, ELongBoolean Value) => Model.Data.Nodes[Index - 1].Selected = Value != ELongBoolean.lbFalse;
        }

        public partial class Line
        {
            /// <summary>
            /// Read as stored in the model data (0 when absent) in this stub, unlike AxisVM, which
            /// works the weight out from the element itself.
            /// </summary>
            public override double Weight => P003.X(Data, "Weight");
        }

        public partial class Domains
        {
            ModelData D => Model.Data;
            public override int SelCount => D.Domains.Count(x => x.Selected);
            int Mark(Func<DomainData, bool> which, ELongBoolean select)
            {
                int n = 0;
                foreach (var x in D.Domains.Where(which)) { x.Selected = select != ELongBoolean.lbFalse; n++; }
                Model.Changed();
                return n;
            }
            public override int SelectAllSlabs(ELongBoolean Select) => Mark(x => P003.IsSlab(D, x), Select);
            public override int SelectAllWalls(ELongBoolean Select) => Mark(x => P003.IsWall(D, x), Select);
            public override int SelectAllSlabsAtStorey(ELongBoolean Select, int StoreyId)
            {
                if (!P003.In(D.Storeys, StoreyId)) return P003.OutOfRange;
                double z = D.Storeys[StoreyId - 1].Z;
                return Mark(x => P003.IsSlab(D, x) && Math.Abs(P003.Contour(D, x)[0].Z - z) < 1e-3, Select);
            }
            int Selected(Func<DomainData, bool> which, out Array ids)
            {
                var sel = D.Domains.Select((x, i) => (x, i)).Where(p => p.x.Selected && which(p.x)).Select(p => p.i + 1).ToList();
                ids = P003.Ints(sel);
                return sel.Count;
            }
            public override int GetSelectedSlabIds(out Array DomainIds) => Selected(x => P003.IsSlab(D, x), out DomainIds);
            public override int GetSelectedWallIds(out Array DomainIds) => Selected(x => P003.IsWall(D, x), out DomainIds);
        }

        public partial class Domain
        {
            public override Array ContourLines => P003.Ints(Data.Lines);
            public override double Area => P003.Area(P003.Contour(Model.Data, Data));
            public override double Volume => Area * P003.X(Data, "Thickness");
            public override double Weight => Volume * P003.X(P003.Material(Model.Data, (int)P003.X(Data, "Material")), "Rho");
            public override ELongBoolean ElasticFoundationExists => StandIn.Bool(P003.X(Data, "ElasticFoundation") != 0);
            public override int GetSurfaceAttr(ref RSurfaceAttr Value)
            {
                Value.Thickness = P003.X(Data, "Thickness");
                Value.MaterialId = (int)P003.X(Data, "Material");
                return Index;
            }
        }

        public partial class Storeys
        {
            List<StoreyData> S => Model.Data.Storeys;
            public override int Count => S.Count;
            public override double get_LevelZ(int Index) => S[Index - 1].Z;
            public override string get_Name(int Index) => S[Index - 1].Name;
            public override int IndexOfZ(double Z) => S.FindIndex(s => Math.Abs(s.Z - Z) < 1e-3) is var i && i >= 0 ? i + 1 : P003.OutOfRange;
            /// <summary>Storeys stay in order from the top down.</summary>
            public override int Add(double Z, string Name)
            {
                int at = S.FindIndex(s => s.Z < Z);
                if (at < 0) at = S.Count;
                S.Insert(at, new StoreyData { Name = Name, Z = Z });
                Model.Changed();
                return at + 1;
            }
        }

        public partial class SeismicStoreys
        {
            public override int Count => Model.Data.SeismicStoreys.Count;
            public override string get_Name(int Index) => Model.Data.SeismicStoreys[Index - 1].Name;
            public override int GetSeismicSensitivityResults_V171(int Index, ref RSeismicSensitivityResults_V171 Results)
            {
                var s = Model.Data.SeismicStoreys[Index - 1];
                Results.Gm_x = s.Gm_x; Results.Gm_y = s.Gm_y; Results.S_x = s.S_x; Results.S_y = s.S_y;
                return Index;
            }
        }

        public partial class LoadCases
        {
            List<LoadCaseData> C => Model.Data.LoadCases;
            int Uid(int i)
            {
                if (C[i - 1].UID == 0) C[i - 1].UID = P003.NewUid(C.Select(c => c.UID));
                return C[i - 1].UID;
            }
            public override string get_Name(int Index) => P003.In(C, Index) ? C[Index - 1].Name : null;
            public override int get_UID(int Index) => P003.In(C, Index) ? Uid(Index) : P003.OutOfRange;
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= C.Count; i++) if (Uid(i) == UID) return i;
                return P003.OutOfRange;
            }
            public override int get_GroupID(int Index) => P003.In(C, Index) ? C[Index - 1].Group : P003.OutOfRange;
            public override int Add(string Name, ELoadCaseType LoadCaseType)
            {
                if (C.Any(c => c.Name == Name)) return (int)ELoadCasesError.lcaeNameExists;
                C.Add(new LoadCaseData { Name = Name, Type = LoadCaseType, UID = P003.NewUid(C.Select(c => c.UID)) });
                Model.Changed();
                return C.Count;
            }
            /// <summary>Deletes the case with its loads; the cases after it move up one place.</summary>
            public override int Delete(int Index)
            {
                if (!P003.In(C, Index)) return P003.OutOfRange;
                C.RemoveAt(Index - 1);
                Model.Data.Loads.RemoveAll(l => l.LoadCase == Index);
                foreach (var l in Model.Data.Loads) if (l.LoadCase > Index) l.LoadCase--;
                foreach (var k in Model.Data.LoadCombinations)
                {
                    var keep = k.LoadCases.Select((c, i) => (c, f: k.Factors[i])).Where(p => p.c != Index).ToList();
                    k.LoadCases = keep.Select(p => p.c > Index ? p.c - 1 : p.c).ToArray();
                    k.Factors = keep.Select(p => p.f).ToArray();
                }
                Model.Changed();
                return Index;
            }
        }

        public partial class LoadCombinations
        {
            List<CombinationData> K => Model.Data.LoadCombinations;
            int Uid(int i)
            {
                if (K[i - 1].UID == 0) K[i - 1].UID = P003.NewUid(K.Select(c => c.UID));
                return K[i - 1].UID;
            }
            public override int Count => K.Count;
            public override string get_Name(int Index) => P003.In(K, Index) ? K[Index - 1].Name : null;
            public override int get_UID(int Index) => P003.In(K, Index) ? Uid(Index) : P003.OutOfRange;
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= K.Count; i++) if (Uid(i) == UID) return i;
                return P003.OutOfRange;
            }
            public override int GetCombination(int Index, out Array Factors, out Array LoadCaseIds)
            {
                Factors = LoadCaseIds = null;
                if (!P003.In(K, Index)) return P003.OutOfRange;
                Factors = StandIn.Array1(K[Index - 1].Factors);
                LoadCaseIds = StandIn.Array1(K[Index - 1].LoadCases);
                return K[Index - 1].LoadCases.Length;
            }
            public override int Add(string Name, ECombinationType CombinationType, Array Factors, Array LoadCaseIds)
            {
                var f = new List<double>(); var c = new List<int>();
                for (int i = Factors.GetLowerBound(0); i <= Factors.GetUpperBound(0); i++) f.Add(Convert.ToDouble(Factors.GetValue(i)));
                for (int i = LoadCaseIds.GetLowerBound(0); i <= LoadCaseIds.GetUpperBound(0); i++) c.Add(Convert.ToInt32(LoadCaseIds.GetValue(i)));
                K.Add(new CombinationData { Name = Name, Type = CombinationType, UID = P003.NewUid(K.Select(k => k.UID)), Factors = f.ToArray(), LoadCases = c.ToArray() });
                Model.Changed();
                return K.Count;
            }
            public override int Delete(int Index)
            {
                if (!P003.In(K, Index)) return P003.OutOfRange;
                K.RemoveAt(Index - 1);
                Model.Changed();
                return Index;
            }
        }

        public partial class LoadGroups
        {
            public override int Count => Model.Data.LoadGroups.Count;
            public override AxisVMLoadGroup this[int Index] => P003.In(Model.Data.LoadGroups, Index) ? StandIn.New<LoadGroup>(g => g.Data = Model.Data.LoadGroups[Index - 1]) : null;
        }

        public partial class LoadGroup : AxisVMLoadGroupClass
        {
            internal LoadGroupData Data;
            public override string Name => Data.Name;
            public override ELoadGroupType LoadGroupType => Data.Type;
        }

        public partial class Loads
        {
            List<LoadData> L => Model.Data.Loads;
            public override int Count => L.Count;
            public override ELoadType get_LoadType(int Index) => P003.In(L, Index) ? (ELoadType)Enum.Parse(typeof(ELoadType), "lt" + L[Index - 1].Type) : ELoadType.ltNone;
            public override int get_ElementId(int Index) => P003.In(L, Index) ? L[Index - 1].Id : P003.OutOfRange;
            public override int get_LoadCaseId(int Index) => P003.In(L, Index) ? L[Index - 1].LoadCase : P003.OutOfRange;

            /// <summary>The load's record as raw bytes: the record of its type with LoadCaseId, the element id and the
            /// double fields in order from Values.</summary>
            public override int GetLoad(int Index, out Array LoadData)
            {
                LoadData = null;
                if (!P003.In(L, Index)) return P003.OutOfRange;
                var l = L[Index - 1];
                var type = typeof(RPoint3d).Assembly.GetType("AxisVM.RLoad" + l.Type.Replace("LoadDomainPolyLine", "DomainPolyLine"));
                object rec = Activator.CreateInstance(type);
                int v = 0;
                foreach (var f in type.GetFields())
                {
                    if (f.Name == "LoadCaseId") f.SetValue(rec, l.LoadCase);
                    else if (f.FieldType == typeof(int) && f.Name.EndsWith("Id", StringComparison.OrdinalIgnoreCase)) f.SetValue(rec, l.Id);
                    else if (f.FieldType == typeof(double) && v < l.Values.Length) f.SetValue(rec, l.Values[v++]);
                }
                var bytes = new byte[Marshal.SizeOf(type)];
                var p = Marshal.AllocHGlobal(bytes.Length);
                try { Marshal.StructureToPtr(rec, p, false); Marshal.Copy(p, bytes, 0, bytes.Length); }
                finally { Marshal.FreeHGlobal(p); }
                LoadData = StandIn.Array1(bytes);
                return Index;
            }
            public override int GetPoly(int Index, out AxisVMLines3d Poly)
            {
                var poly = StandIn.New<Lines3d>();
                Poly = poly;
                if (!P003.In(L, Index)) return P003.OutOfRange;
                var pts = (L[Index - 1].Extra?["Polygon"] as JArray)?.Select(p => new RPoint3d { x = (double)p[0], y = (double)p[1], z = (double)p[2] }).ToList() ?? new List<RPoint3d>();
                for (int i = 0; i + 1 < pts.Count; i++) { var ln = new RLine3d { P1 = pts[i], P2 = pts[i + 1] }; poly.Add(ref ln); }
                return poly.Items.Count;
            }
            public override int GetLines(int Index, out Array LineIds)
            {
                LineIds = null;
                if (!P003.In(L, Index)) return P003.OutOfRange;
                var ids = (L[Index - 1].Extra?["Lines"] as JArray)?.Select(x => (int)x).ToList() ?? new List<int>();
                LineIds = P003.Ints(ids);
                return ids.Count;
            }
            public override int AddDomainConstant(ref RLoadDomainConstant Data)
            {
                if (!P003.In(Model.Data.LoadCases, Data.LoadCaseId)) return P003.OutOfRange;
                if (!P003.In(Model.Data.Domains, Data.DomainId)) return (int)ELoadsError.leDomainIndexOutOfBounds;
                L.Add(new LoadData { Name = "Load " + (L.Count + 1), LoadCase = Data.LoadCaseId, Type = "DomainConstant", Element = "Domain", Id = Data.DomainId, Values = new[] { Data.qx, Data.qy, Data.qz } });
                Model.Changed();
                return L.Count;
            }
        }

        public partial class Lines3d
        {
            public override int Count => Items.Count;
            public override int GetItem(int Index, ref RLine3d Value)
            {
                if (Index < 1 || Index > Items.Count) return P003.OutOfRange;
                Value = Items[Index - 1];
                return Index;
            }
        }

        public partial class Members
        {
            List<MemberData> M => Model.Data.Members;
            public override AxisVMMember this[int Index] => P003.In(M, Index) ? StandIn.New<Member>(m => { m.Model = Model; m.Index = Index; }) : null;
            public override int SelectAllColumns(ELongBoolean Select)
            {
                int n = 0;
                foreach (var m in M.Where(m => P003.IsColumn(Model.Data, m))) { m.Selected = Select != ELongBoolean.lbFalse; n++; }
                return n;
            }
            public override int GetSelectedColumnIds(out Array MemberIds)
            {
                var sel = M.Select((m, i) => (m, i)).Where(p => p.m.Selected && P003.IsColumn(Model.Data, p.m)).Select(p => p.i + 1).ToList();
                MemberIds = P003.Ints(sel);
                return sel.Count;
            }
        }

        public partial class Member : AxisVMMemberClass
        {
            internal Model Model;
            internal int Index;
            MemberData Data => Model.Data.Members[Index - 1];
            /// <summary>
            /// Read as stored in the model data (0 when absent) in this stub, unlike AxisVM, which
            /// works the member's weight out from its sections, material and length.
            /// </summary>
            public override double Weight => P003.X(Data, "Weight");
            public override double Length => Data.Lines.Sum(i => Model.Lines[i].Length);
            public override int GetLines(out Array LineIds) { LineIds = P003.Ints(Data.Lines); return Data.Lines.Length; }
            /// <summary>
            /// In this stub both ends share the member's one cross section and both eccentricities
            /// are zero. AxisVM instead reports each end's own section and eccentricity.
            /// </summary>
            public override int GetBeamData(out int MaterialIndex, out int StartCrossSectionId, out int EndCrossSectionId, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity)
            {
                MaterialIndex = Data.Material;
                StartCrossSectionId = EndCrossSectionId = Data.CrossSection;
                StartEccentricity = EndEccentricity = new RPoint3d();
                return Index;
            }
        }

        public partial class Material
        {
            double X(string key) => P003.X(Data, key);
            public override EMaterialType MaterialType => Data.Extra != null && Data.Extra.TryGetValue("Type", out var t) ? (EMaterialType)Enum.Parse(typeof(EMaterialType), (string)t) : EMaterialType.mtOther;
            public override string Name { get => Data.Name; set => Data.Name = value; }
            public override double ex { get => X("ex"); set => P014.Extra(Data)["ex"] = value; }
            public override double ey { get => X("ey"); set => P014.Extra(Data)["ey"] = value; }
            public override double Fck { get => X("Fck"); set => P014.Extra(Data)["Fck"] = value; }
            public override double GammaC { get => X("GammaC"); set => P014.Extra(Data)["GammaC"] = value; }
            public override double Fy => X("Fy");
            public override double Fu => X("Fu");
            public override double Gmean => X("Gmean");
            public override double fmk => X("fmk");
            public override double GammaM => X("GammaM");
        }

        public partial class CrossSection
        {
            public override string Name => Data.Name;
        }

        public partial class EdgeConnections
        {
            public override int Count => Model.Data.EdgeConnections.Count;
            public override int GetRec(int Index, ref REdgeConnectionRec EdgeConnectionRec)
            {
                var e = Model.Data.EdgeConnections[Index - 1];
                EdgeConnectionRec.LineId = e.Line; EdgeConnectionRec.DomainId = e.Domain; EdgeConnectionRec.Stiffnesses.x = e.Kx; EdgeConnectionRec.Stiffnesses.xx = e.Kxx;
                return Index;
            }
        }

        public partial class RebarSteelGrades
        {
            public override int Count => Model.Data.RebarSteelGrades.Count;
            public override ENationalDesignCode get_NationalDesignCode(int Index) => Model.Data.RebarSteelGrades[Index - 1].NationalDesignCode;
            public override int GetData(int Index, out string Name, ref RRebarSteelGrade RebarSteelGrade)
            {
                var r = Model.Data.RebarSteelGrades[Index - 1];
                Name = r.Name;
                RebarSteelGrade.NationalDesignCode = r.NationalDesignCode;
                RebarSteelGrade.RebarSteelGrade_SIA.fsk = r.fsk; RebarSteelGrade.RebarSteelGrade_SIA.Epsuk = r.Epsuk; RebarSteelGrade.RebarSteelGrade_SIA.GammaS = r.GammaS;
                return Index;
            }
        }

        public partial class Results
        {
            JObject Case(EAnalysisType at, int rc) { var c = P003.Computed(Model.Data, at); return rc >= 1 && rc <= c.Count ? c[rc - 1] : null; }
            public override int get_ResultCaseCount(EAnalysisType AnalysisType) => P003.Computed(Model.Data, AnalysisType).Count;
            /// <summary>A result case of a combination answers -100003 here; its combination comes from LoadCombinationId.</summary>
            public override int get_LoadCaseId(EAnalysisType AnalysisType, int ResultCase, out int ErrorCode)
            {
                var r = Case(AnalysisType, ResultCase);
                ErrorCode = r == null ? P003.OutOfRange : (r.Value<int?>("Combination") ?? 0) > 0 ? -100003 : 0;
                return ErrorCode != 0 ? ErrorCode : r.Value<int>("LoadCase");
            }
            public override int get_LoadCombinationId(EAnalysisType AnalysisType, int ResultCase) => Case(AnalysisType, ResultCase)?.Value<int?>("Combination") ?? P003.OutOfRange;
            public override double get_Frequency(EAnalysisType AnalysisType, int ResultCase, int FrequencyId)
            {
                var r = Case(AnalysisType, ResultCase);
                var f = r == null ? new double[0] : P003.Modes(r, "Frequencies");
                return FrequencyId >= 1 && FrequencyId <= f.Length ? f[FrequencyId - 1] : 0;
            }
            public override int GetAllFrequencies(EAnalysisType AnalysisType, int ResultCase, out Array Frequencies)
            {
                var r = Case(AnalysisType, ResultCase);
                var f = r == null ? new double[0] : P003.Modes(r, "Frequencies");
                Frequencies = StandIn.Array1(f);
                return r == null ? P003.OutOfRange : f.Length;
            }
            public override int GetSeismicEqCoeff(EAnalysisType AnalysisType, int ResultCase, int FrequencyId, ref RSeismicEq Value)
            {
                var r = Case(AnalysisType, ResultCase);
                if (r == null) return P003.OutOfRange;
                double At(string key) { var v = P003.Modes(r, key); return FrequencyId >= 1 && FrequencyId <= v.Length ? v[FrequencyId - 1] : 0; }
                Value.seEpsX = At("EpsX"); Value.seEpsY = At("EpsY"); Value.seEpsZ = At("EpsZ");
                return FrequencyId;
            }
        }

        public partial class Calculation
        {
            /// <summary>The analysis cannot run here: the results the model file holds for this load case (numbered as
            /// cases, then combinations) become current, with as many modes as asked for.</summary>
            ELongBoolean Run(string key, RVibration p)
            {
                var list = Model.Data.Results?[key] as JArray;
                var r = list?.OfType<JObject>().FirstOrDefault(x => (x.Value<int?>("Combination") is int k && k > 0 ? Model.Data.LoadCases.Count + k : x.Value<int>("LoadCase")) == p.LoadCase);
                if (r == null) return ELongBoolean.lbFalse;
                r["Computed"] = true;
                r["ModeShapes"] = p.ModeShapes;
                r["EigenValueConvergence"] = p.EigenValueConvergence;
                r["EigenVectorConvergence"] = p.EigenVectorConvergence;
                Model.Changed();
                return ELongBoolean.lbTrue;
            }
            /// <summary>
            /// UserInteraction is ignored in this stub and nothing is shown, unlike AxisVM, where
            /// it sets how far the user takes part in the calculation.
            /// </summary>
            public override ELongBoolean Vibration(ref RVibration AnalysisParameters, ECalculationUserInteraction UserInteraction) => Run("Vibration", AnalysisParameters);
            public override ELongBoolean NonLinearVibration(ref RVibration AnalysisParameters, ECalculationUserInteraction UserInteraction) => Run("NonLinearVibration", AnalysisParameters);
        }
    }
}
