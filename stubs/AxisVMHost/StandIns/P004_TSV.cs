// Stand-in for the parts of AxisVM's model that part 004 (TSV, partial internal forces method) calls: members with
// their type, storey and UID, cross-section shapes and their outline polygons, the internal forces of lines per
// result case (AxisVM's Forces), project data. Everything is read from the model data; results cannot be computed
// here: the internal forces are input data of the model file.
// Model data used (beside HOST.md's and P003's): "ProjectName", "AnalysisBy", "Comment"; members {MemberType: ELineType
// name (ltBeam), Storey, UID}; materials {DesignName}; cross sections {Shape: ECrossSectionShape name, Alpha, Hy, Hz,
// Tf, Tw, B, H, aX, "Polygons": [[[y, z], ...], ...] (outline corners, z upwards)}; Results.LinearStatic /
// Results.NonLinearStatic [{LoadCase | Combination, "LineForces": {"<line>": [{x, Nx, Vy, Vz, Tx, My, Mz, MyD}, ...]}}]
// (one entry per section of the line, x along the line; missing components are 0).
using System;
using System.Collections.Generic;
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class MemberData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ELineType MemberType = ELineType.ltBeam;
        public int Storey, UID;
    }

    namespace StandIns
    {
        static class P004
        {
            public static string Text(ItemData d, string key) => d?.Extra != null && d.Extra.TryGetValue(key, out var v) ? (string)v : "";
            public static JArray Cases(ModelData d, EAnalysisType at) => P003.Vibration(d, at);
            public static JArray Sections(JObject c, int line) => c?["LineForces"]?[line.ToString()] as JArray;
        }

        public partial class Model
        {
            string Project(string key) => Data.Extra != null && Data.Extra.TryGetValue(key, out var v) ? (string)v : "";
            public override string ProjectName => Project("ProjectName");
            public override string AnalysisBy => Project("AnalysisBy");
            public override string Comment => Project("Comment");
        }

        public partial class Members
        {
            int Uid(int i)
            {
                if (M[i - 1].UID == 0) M[i - 1].UID = P003.NewUid(M.Select(m => m.UID));
                return M[i - 1].UID;
            }
            public override int Count => M.Count;
            public override int get_UID(int Index) => Uid(Index);
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= M.Count; i++) if (Uid(i) == UID) return i;
                return P003.OutOfRange;
            }
            public override ELongBoolean get_Selected(int Index) => StandIn.Bool(M[Index - 1].Selected);
            public override void set_Selected(int Index, ELongBoolean Value) { M[Index - 1].Selected = Value != ELongBoolean.lbFalse; Model.Changed(); }
        }

        public partial class Member
        {
            List<NodeData> Nodes => Data.Lines.SelectMany(i => new[] { Model.Data.Lines[i - 1].Node1, Model.Data.Lines[i - 1].Node2 }).Select(i => Model.Data.Nodes[i - 1]).ToList();
            bool Horizontal => Nodes.All(n => Math.Abs(n.Z - Nodes[0].Z) < 1e-6);
            public override ELineType MemberType => Data.MemberType;
            public override int StoreyId => Data.Storey;
            public override ELongBoolean IsBeam => StandIn.Bool(Horizontal);
            public override ELongBoolean IsColumn => StandIn.Bool(P003.IsColumn(Model.Data, Data));
            public override ELongBoolean IsOtherType => StandIn.Bool(!Horizontal && !P003.IsColumn(Model.Data, Data));
            public override string Name => Data.Name;
            public override int UID => Model.Members.get_UID(Index);
            public override int GetRibData(out int MaterialIndex, out int StartCrossSectionId, out int EndCrossSectionId, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity)
                => GetBeamData(out MaterialIndex, out StartCrossSectionId, out EndCrossSectionId, out StartEccentricity, out EndEccentricity);
            public override int GetTrussData(out int MaterialIndex, out int CrossSectionId, out ELineNonLinearity NonLinearity, out double Resistance)
            {
                NonLinearity = ELineNonLinearity.lnlTensionAndCompression;
                Resistance = 0;
                return GetBeamData(out MaterialIndex, out CrossSectionId, out _, out _, out _);
            }
        }

        public partial class Material
        {
            public override string MaterialDesignName => P004.Text(Data, "DesignName");
        }

        public partial class Storeys
        {
            /// <summary>The height is the distance to the storey below (0 for the base).</summary>
            public override int GetItem(int Index, out string Name, out int Id, out double Z, out double Height)
            {
                Name = ""; Id = 0; Z = Height = 0;
                if (!P003.In(S, Index)) return P003.OutOfRange;
                Name = S[Index - 1].Name; Id = Index; Z = S[Index - 1].Z;
                Height = Index < S.Count ? Z - S[Index].Z : 0;
                return Index;
            }
        }

        public partial class CrossSection
        {
            double X(string key) => P003.X(Data, key);
            public override double Alpha => X("Alpha");
            public override ECrossSectionShape CrossSectionShape => (ECrossSectionShape)Enum.Parse(typeof(ECrossSectionShape), P004.Text(Data, "Shape") is var s && s != "" ? s : "cssCustom");
            public override double Hy => X("Hy");
            public override double Hz => X("Hz");
            public override double Tf => X("Tf");
            public override double Tw => X("Tw");
            public override double B => X("B");
            public override double H => X("H");
            public override double aX => X("aX");
            public override AxisVMPolygon2dList ShapePolygonList
            {
                get
                {
                    var polygons = (Data.Extra != null && Data.Extra.TryGetValue("Polygons", out var p) ? (JArray)p : new JArray())
                        .Select(poly => poly.Select(pt => new RPoint2d { Coord1 = (double)pt[0], Coord2 = (double)pt[1] }).ToList()).ToList();
                    return StandIn.New<Polygon2dList>(l => l.Polygons = polygons);
                }
            }
        }

        /// <summary>The outline polygons of a cross section; each corner starts the line to the next.</summary>
        public partial class Polygon2dList : AxisVMPolygon2dListClass
        {
            internal List<List<RPoint2d>> Polygons;
            public override int Count => Polygons.Count;
            public override AxisVMPolygon2d this[int Index] => StandIn.New<Polygon2d>(p => p.Points = Polygons[Index - 1]);
        }

        public partial class Polygon2d : AxisVMPolygon2dClass
        {
            internal List<RPoint2d> Points;
            public override int LineCount => Points.Count;
            public override AxisVMLine2d get_Line(int Index) => StandIn.New<Line2d>(l => { l.A = Points[Index - 1]; l.B = Points[Index % Points.Count]; });
        }

        public partial class Line2d : AxisVMLine2dClass
        {
            internal RPoint2d A, B;
            public override int GetLinePoints(out RPoint2d PointA, out RPoint2d PointB) { PointA = A; PointB = B; return 1; }
            public override int GetPoint(ELine2dPointIndex Index, out RPoint2d Point) { Point = Index == ELine2dPointIndex.piStart ? A : B; return 1; }
        }

        public partial class Lines
        {
            /// <summary>The sections of a line: as many as the first result case of the analysis type lists for it.</summary>
            public override int get_SectionCount(int Index, EAnalysisType AnalysisType) =>
                P004.Cases(Model.Data, AnalysisType).OfType<JObject>().Select(c => P004.Sections(c, Index)).FirstOrDefault(s => s != null)?.Count ?? 0;
        }

        public partial class Results
        {
            Forces forces;
            public override AxisVMForces Forces => forces ??= StandIn.New<Forces>(f => f.Model = Model);
        }

        /// <summary>The internal forces of a line section in the result case that AnalysisType and LoadCaseId (or
        /// LoadCombinationId) name.</summary>
        public partial class Forces : AxisVMForcesClass
        {
            internal Model Model;
            EAnalysisType analysisType;
            int loadCase, combination;
            public override EAnalysisType AnalysisType { get => analysisType; set => analysisType = value; }
            public override int LoadCaseId { get => loadCase; set => loadCase = value; }
            public override int LoadCombinationId { get => combination; set => combination = value; }
            int Read(string key, int id, int line, int section, ref RLineForceValues v, out double position, out string combination)
            {
                position = 0; combination = "";
                var c = P004.Cases(Model.Data, analysisType).OfType<JObject>().FirstOrDefault(r => (r.Value<int?>(key) ?? 0) == id);
                var s = P004.Sections(c, line);
                if (s == null || section < 1 || section > s.Count) return P003.OutOfRange;
                var f = (JObject)s[section - 1];
                double F(string k) => f.Value<double?>(k) ?? 0;
                v.lfvNx = F("Nx"); v.lfvVy = F("Vy"); v.lfvVz = F("Vz"); v.lfvTx = F("Tx"); v.lfvMy = F("My"); v.lfvMz = F("Mz"); v.lfvMyD = F("MyD");
                position = F("x");
                return section;
            }
            public override int LineForceByLoadCaseId(int LineId, int SectionIndex, ref RLineForceValues LineForceValues, out double Position, out string Combination)
                => Read("LoadCase", loadCase, LineId, SectionIndex, ref LineForceValues, out Position, out Combination);
            public override int LineForceByLoadCombinationId(int LineId, int SectionIndex, ref RLineForceValues LineForceValues, out double Position, out string Combination)
                => Read("Combination", combination, LineId, SectionIndex, ref LineForceValues, out Position, out Combination);
        }
    }
}
