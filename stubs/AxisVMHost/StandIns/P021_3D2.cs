// Stand-in for the parts of AxisVM that part 021 (3D2, 2D storey models from a 3D model) calls beside the shared ones:
// node UIDs and connected surfaces, deleting selected domains and nodes (what refers to them follows or goes), member releases, rotation and internal forces, section segment chains with
// surface forces, nodal and line supports with their stiffness parameters (AxisVM.AxisVMNodalSupportsClass,
// AxisVMNodalSupportClass, AxisVMLineSupportsClass, AxisVMLineSupportClass), load cases in groups and concentrated
// domain loads. Results cannot be computed here: they are input data of the model file.
// Model data used (beside HOST.md's and P002/P003/P004/P011/P012/P014/P015/P019/P020's): nodes {UID}; members {StartReleases,
// EndReleases (RReleases), Rotation [rad] about global Z}; edge connections {Kxx}; Results.LinearStatic[...]
// {"SurfaceForces": {"<domain>": [[x, y, Ny], ...]}} (wall forces at points in plan: a section gives those on it, in
// order); member forces are the "LineForces" of the member's lines in order; "NodalSupports" [{Node, RefX, RefZ, Springs,
// Stiffness}], "LineSupports" [{Line, Domain, Stiffnesses, Stiffness}]; a concentrated load is written as {Type:
// "DomainConcentrated", Element: "Domain", Id, Values: Fx, Fy, Fz, Mx, My, Mz, x, y, z}.
using System;
using System.Collections.Generic;
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData
    {
        public List<NodalSupportData> NodalSupports = new List<NodalSupportData>();
        public List<LineSupportData> LineSupports = new List<LineSupportData>();
        public bool ShouldSerializeNodalSupports() => NodalSupports.Count > 0;
        public bool ShouldSerializeLineSupports() => LineSupports.Count > 0;
    }

    public partial class NodeData { [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public int UID; }
    public partial class EdgeConnectionData { [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public double Kxx; }

    public partial class MemberData
    {
        [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public RReleases StartReleases, EndReleases;
        [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public double Rotation;
    }

    public partial class NodalSupportData : ItemData
    {
        public int Node, RefX, RefZ;
        public RSpringParamIndexes Springs;
        public RNodalSupportStiffParams Stiffness;
        protected override string Describe() => $" at node {Node}";
    }

    public partial class LineSupportData : ItemData
    {
        public int Line, Domain;
        public RStiffnesses Stiffnesses;
        public RLineSupportStiffParams Stiffness;
        protected override string Describe() => $" on line {Line} of domain {Domain}";
    }

    namespace StandIns
    {
        static class P021
        {
            /// <summary>Runs a deletion; afterwards each owner points at the same element as before, or goes with it (owners
            /// that point at none stay as they are).</summary>
            public static void Follow<T, E>(List<T> owners, List<E> elements, Func<T, int> get, Action<T, int> set, Action delete) where E : class
            {
                var was = owners.Select(o => P003.In(elements, get(o)) ? elements[get(o) - 1] : null).ToList();
                delete();
                for (int i = owners.Count - 1; i >= 0; i--)
                {
                    if (was[i] == null) continue;
                    int k = elements.IndexOf(was[i]);
                    if (k < 0) owners.RemoveAt(i); else set(owners[i], k + 1);
                }
            }

            public static RLineForceValues Forces(JObject f)
            {
                double F(string k) => f.Value<double?>(k) ?? 0;
                return new RLineForceValues { lfvNx = F("Nx"), lfvVy = F("Vy"), lfvVz = F("Vz"), lfvTx = F("Tx"), lfvMy = F("My"), lfvMz = F("Mz"), lfvMyD = F("MyD") };
            }
        }

        public partial class Application
        {
            /// <summary>The host's main form is never disabled here, so there is nothing to enable.</summary>
            public override void EnableMainForm() { }
        }

        public partial class Model
        {
            NodalSupports nodalSupports;
            LineSupports lineSupports;
            public override AxisVMNodalSupports NodalSupports => nodalSupports ??= StandIn.New<NodalSupports>(s => s.Model = this);
            public override AxisVMLineSupports LineSupports => lineSupports ??= StandIn.New<LineSupports>(s => s.Model = this);
        }

        public partial class Nodes
        {
            /// <summary>Nodes without a UID get theirs all at once, in order, so the numbering does not depend on who asks first.</summary>
            int Uid(int i)
            {
                lock (N)
                    if (N[i - 1].UID == 0) foreach (var n in N.Where(x => x.UID == 0)) n.UID = P003.NewUid(N.Select(x => x.UID));
                return N[i - 1].UID;
            }
            public override int get_UID(int Index) => P003.In(N, Index) ? Uid(Index) : (int)ELineError.lneNodeIndexOutOfBounds;
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= N.Count; i++) if (Uid(i) == UID) return i;
                return (int)ELineError.lneNodeIndexOutOfBounds;
            }
            /// <summary>The surface elements on the node; no array when there is none.</summary>
            public override int GetConnectedSurfaces(int Index, out Array SurfaceIdxList)
            {
                var ids = Model.Data.Surfaces.Select((s, i) => (s, i)).Where(p => p.s.Nodes.Contains(Index)).Select(p => p.i + 1).ToList();
                SurfaceIdxList = ids.Count > 0 ? P003.Ints(ids) : null;
                return ids.Count;
            }
            /// <summary>Deletes the selected nodes with their lines; supports, edge connections, surfaces and members on them go too.</summary>
            public override int DeleteSelected()
            {
                var d = Model.Data;
                var gone = N.Select((n, i) => (n, i)).Where(p => p.n.Selected).Select(p => p.i + 1).Reverse().ToList();
                var members = d.Members.Select(m => m.Lines.Select(l => d.Lines[l - 1]).ToList()).ToList();
                var surfaces = d.Surfaces.Select(s => s.Nodes.Select(n => N[n - 1]).ToList()).ToList();
                P021.Follow(d.NodalSupports, N, s => s.Node, (s, i) => s.Node = i, () =>
                    P021.Follow(d.LineSupports, d.Lines, s => s.Line, (s, i) => s.Line = i, () =>
                        P021.Follow(d.EdgeConnections, d.Lines, e => e.Line, (e, i) => e.Line = i, () =>
                        {
                            foreach (var i in gone) Delete(i);
                        })));
                for (int m = d.Members.Count - 1; m >= 0; m--)
                {
                    d.Members[m].Lines = members[m].Select(l => d.Lines.IndexOf(l) + 1).Where(i => i > 0).ToArray();
                    if (d.Members[m].Lines.Length == 0) d.Members.RemoveAt(m);
                }
                for (int s = d.Surfaces.Count - 1; s >= 0; s--)
                    if (surfaces[s].All(N.Contains)) d.Surfaces[s].Nodes = surfaces[s].Select(n => N.IndexOf(n) + 1).ToArray(); else d.Surfaces.RemoveAt(s);
                Model.Changed();
                return gone.Count;
            }
        }

        public partial class Domains
        {
            /// <summary>Domains that are neither slabs nor walls (sloped ones).</summary>
            public override int SelectAllOthers(ELongBoolean Select) => Mark(x => !P003.IsSlab(D, x) && !P003.IsWall(D, x), Select);
            /// <summary>Deletes the selected domains (with their loads); line supports, edge connections and surface elements
            /// on them go too.</summary>
            public override int DeleteSelected()
            {
                var gone = D.Domains.Select((x, i) => (x, i)).Where(p => p.x.Selected).Select(p => p.i + 1).Reverse().ToList();
                P021.Follow(D.LineSupports, D.Domains, s => s.Domain, (s, i) => s.Domain = i, () =>
                    P021.Follow(D.EdgeConnections, D.Domains, e => e.Domain, (e, i) => e.Domain = i, () =>
                        P021.Follow(D.Surfaces, D.Domains, s => s.Domain, (s, i) => s.Domain = i, () =>
                        {
                            foreach (var i in gone) Delete(i);
                        })));
                Model.Changed();
                return gone.Count;
            }
        }

        public partial class Member
        {
            public override int GetStartReleases(ref RReleases Value) { Value = Data.StartReleases; return Index; }
            public override int GetEndReleases(ref RReleases Value) { Value = Data.EndReleases; return Index; }
            /// <summary>The member's rotation about global Z.</summary>
            public override int GetTrMatrix(ref RMatrix3x3 Value)
            {
                double c = Math.Cos(Data.Rotation), s = Math.Sin(Data.Rotation);
                Value = new RMatrix3x3 { e11 = c, e12 = -s, e21 = s, e22 = c, e33 = 1 };
                return Index;
            }
            /// <summary>The sections of the member: those of its lines in the first result case that lists them.</summary>
            public override int get_SectionsCount(EAnalysisType AnalysisType) =>
                P004.Cases(Model.Data, AnalysisType).OfType<JObject>().Select(c => Data.Lines.Sum(l => P004.Sections(c, l)?.Count ?? 0)).FirstOrDefault(n => n > 0);
        }

        public partial class Forces
        {
            /// <summary>The internal forces at the member's sections (its lines' sections in order) in a load case.</summary>
            public override int GetMemberForcesByLoadCaseId(int MemberId, int LoadCaseId, int LoadLevelOrModeShapeOrTimeStep, EAnalysisType AnalysisType, out Array LineForceValues, out Array Combinations)
            {
                LineForceValues = Combinations = null;
                if (!P003.In(Model.Data.Members, MemberId)) return P003.OutOfRange;
                var c = P004.Cases(Model.Data, AnalysisType).OfType<JObject>().FirstOrDefault(r => (r.Value<int?>("LoadCase") ?? 0) == LoadCaseId);
                if (c == null) return P003.OutOfRange;
                var f = Model.Data.Members[MemberId - 1].Lines.SelectMany(l => P004.Sections(c, l)?.OfType<JObject>() ?? new JObject[0]).Select(P021.Forces).ToList();
                LineForceValues = StandIn.Array1(f);
                Combinations = StandIn.Array1(f.Select(x => "").ToList());
                return f.Count;
            }
        }

        public partial class Sections
        {
            public override int GetSegmentChainCount(int SectionId) => P003.In(S, SectionId) ? 1 : (int)ESectionsError.seSegmentDefinitionError;

            /// <summary>The wall's surface forces at the points (in plan) on the section segment, in order from its start.</summary>
            public override int GetSegmentChainSurfaceForcesByLoadCaseId(int SectionId, int SegmentChainId, int LoadCaseId, int LoadLevel, EAnalysisType AnalysisType, out Array Points, out Array NyValues, out Array NzValues)
            {
                Points = NyValues = NzValues = null;
                int e = Check(SectionId, AnalysisType);
                if (e == 0 && !P003.In(Model.Data.LoadCases, LoadCaseId)) e = (int)ESectionsError.seLoadCaseIndexOutOfBounds;
                if (e != 0) return e;
                var s = S[SectionId - 1].Section;
                var c = P004.Cases(Model.Data, AnalysisType).OfType<JObject>().FirstOrDefault(r => (r.Value<int?>("LoadCase") ?? 0) == LoadCaseId);
                double dx = s.SegmentEndP.x - s.P.x, dy = s.SegmentEndP.y - s.P.y, l2 = dx * dx + dy * dy;
                var on = ((c?["SurfaceForces"]?[DomainOf(SectionId).ToString()] as JArray) ?? new JArray()).Select(p => (x: (double)p[0], y: (double)p[1], ny: (double)p[2]))
                    .Select(p => (p, t: l2 == 0 ? 0 : ((p.x - s.P.x) * dx + (p.y - s.P.y) * dy) / l2))
                    .Where(q => q.t >= -1e-6 && q.t <= 1 + 1e-6 && Math.Abs((q.p.x - s.P.x) * dy - (q.p.y - s.P.y) * dx) <= 1e-3 * Math.Sqrt(l2))
                    .OrderBy(q => q.t).ToList();
                Points = StandIn.Array1(on.Select(q => new RPoint3d { x = q.p.x, y = q.p.y, z = s.P.z + q.t * (s.SegmentEndP.z - s.P.z) }).ToList());
                NyValues = StandIn.Array1(on.Select(q => new RSurfaceForceValues { sfvNy = q.p.ny }).ToList());
                NzValues = StandIn.Array1(on.Select(q => new RSurfaceForceValues()).ToList());
                return on.Count;
            }
        }

        public partial class LoadCases
        {
            public override int AddWithGroup(string Name, ELoadCaseType LoadCaseType, int GroupID)
            {
                int i = Add(Name, LoadCaseType);
                if (i > 0) C[i - 1].Group = GroupID;
                return i;
            }
        }

        public partial class Loads
        {
            public override int AddDomainConcentrated(ref RLoadDomainConcentrated Data)
            {
                if (!P003.In(Model.Data.LoadCases, Data.LoadCaseId)) return P003.OutOfRange;
                if (!P003.In(Model.Data.Domains, Data.DomainId)) return (int)ELoadsError.leDomainIndexOutOfBounds;
                L.Add(new LoadData { Name = "Load " + (L.Count + 1), LoadCase = Data.LoadCaseId, Type = "DomainConcentrated", Element = "Domain", Id = Data.DomainId,
                    Values = new[] { Data.Fx, Data.Fy, Data.Fz, Data.Mx, Data.My, Data.Mz, Data.x, Data.y, Data.z } });
                Model.Changed();
                return L.Count;
            }
        }

        public partial class NodalSupports : AxisVMNodalSupportsClass
        {
            internal Model Model;
            List<NodalSupportData> S => Model.Data.NodalSupports;
            public override AxisVMNodalSupport this[int Index] => P003.In(S, Index) ? StandIn.New<NodalSupport>(s => s.Data = S[Index - 1]) : null;
            public override int AddNodalLocal_V153(ref RNodalSupportSpringParams NodalSupportSpringParams, int NodeId, int ReferenceIdx, int ReferenceIdz)
            {
                if (!P003.In(Model.Data.Nodes, NodeId)) return (int)ENodesSupportsError.nseNodeIndexOutOfBounds;
                S.Add(new NodalSupportData { Name = "Nodal support " + (S.Count + 1), Node = NodeId, RefX = ReferenceIdx, RefZ = ReferenceIdz, Springs = NodalSupportSpringParams.SpringParamIndexes });
                Model.Changed();
                return S.Count;
            }
        }

        public partial class NodalSupport : AxisVMNodalSupportClass
        {
            internal NodalSupportData Data;
            public override int SetStiffnessCalcParams(ref RNodalSupportStiffParams Value) { Data.Stiffness = Value; return 1; }
        }

        public partial class LineSupports : AxisVMLineSupportsClass
        {
            internal Model Model;
            List<LineSupportData> S => Model.Data.LineSupports;
            public override AxisVMLineSupport this[int Index] => P003.In(S, Index) ? StandIn.New<LineSupport>(s => s.Data = S[Index - 1]) : null;
            /// <summary>A support on the edge line of the domain (the first one given).</summary>
            public override int AddEdgeRelative(ref RStiffnesses Stiffnesses, ref RNonLinearity NonLinearity, ref RResistances Resistances, int EdgeId, int SurfaceId1, int SurfaceId2, int DomainId1, int DomainId2)
            {
                if (!P003.In(Model.Data.Lines, EdgeId)) return (int)ELineError.lneReferenceIndexOutOfBounds;
                if (!P003.In(Model.Data.Domains, DomainId1)) return (int)ELoadsError.leDomainIndexOutOfBounds;
                S.Add(new LineSupportData { Name = "Line support " + (S.Count + 1), Line = EdgeId, Domain = DomainId1, Stiffnesses = Stiffnesses });
                Model.Changed();
                return S.Count;
            }
        }

        public partial class LineSupport : AxisVMLineSupportClass
        {
            internal LineSupportData Data;
            public override int SetStiffnessCalcParams(ref RLineSupportStiffParams Value) { Data.Stiffness = Value; return 1; }
        }
    }
}
