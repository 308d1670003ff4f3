// Stand-in for the members of AxisVM's model that part 005 (ABV, slab reinforcement zones) calls beside the shared ones:
// display units, the slab domains' mesh size, holes and reinforcement parameters, the result points of the mesh
// surfaces, the calculated (required) reinforcement on surfaces and along sections (results cannot be computed here:
// they are the model file's), the actual reinforcement written into the model, texts on layers and a window's visible
// layers.
// Model data used (beside HOST.md's and P003/P012/P019/P021's): domains {MeshSize, Holes: [[line ids], ...],
// Reinforcement: {ct, cb, dxt, dxb, dyt, dyb, MainDirectionTop, MainDirectionBottom, ReinforcementType, AlphaAngle,
// BetaAngle} (the design code's record fields; enums by member name)}; envelopes {AnalysisType}; Results.LinearStatic
// [{LoadCase | Combination | Envelope: UID | Critical: ECombinationType name with Component: EReinforcement name,
// As: {Asbx, Asby, Astx, Asty [m2/m], Zones: [{X: [x1, x2], Y: [y1, y2], Asbx, ...}]}}]: at a point the last zone that
// holds it gives its values, else the entry's own; "ActualReinforcement" [{Domain | Polygon: [[x, y, z], ...],
// XBottom, XTop, YBottom, YTop: {ds, spacing, RebarType, Cover}}]; layers {Texts: [{Text, X, Y, Z}]}; windows
// {VisibleLayers}.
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
    public partial class ModelData { public List<ActualReinforcementData> ActualReinforcement = new List<ActualReinforcementData>(); }
    public partial class EnvelopeData { [JsonConverter(typeof(StringEnumConverter))] public EAnalysisType AnalysisType; }
    public partial class LayerData { public List<TextData> Texts = new List<TextData>(); }
    public partial class WindowData { public int[] VisibleLayers; }
    public class TextData { public string Text; public double X, Y, Z; }

    public partial class ActualReinforcementData : ItemData
    {
        public int Domain;
        public List<double[]> Polygon;
        public RebarData XBottom, XTop, YBottom, YTop;
        protected override string Describe() => (Domain > 0 ? $" domain {Domain}" : $" polygon of {Polygon?.Count} points") +
            string.Concat(new[] { ("x bottom", XBottom), ("x top", XTop), ("y bottom", YBottom), ("y top", YTop) }.Where(p => p.Item2 != null).Select(p => $", {p.Item1} {p.Item2}"));
    }

    public class RebarData
    {
        public double ds, spacing, Cover;
        [JsonConverter(typeof(StringEnumConverter))] public ERebarType RebarType;
        public override string ToString() => $"Ø{ds * 1000:0.#}/{spacing * 1000:0.#} cover {Cover * 1000:0.#}";
    }

    namespace StandIns
    {
        static class P005
        {
            /// <summary>The calculated reinforcement that a result entry gives at a point.</summary>
            public static RReinforcementValues At(JObject entry, double x, double y)
            {
                var As = entry["As"] as JObject ?? new JObject();
                var zone = (As["Zones"] as JArray)?.OfType<JObject>().LastOrDefault(z =>
                    x >= (double)z["X"][0] - 1e-9 && x <= (double)z["X"][1] + 1e-9 && y >= (double)z["Y"][0] - 1e-9 && y <= (double)z["Y"][1] + 1e-9);
                double V(string k) => (double?)zone?[k] ?? (double?)As[k] ?? 0;
                return new RReinforcementValues { Asbx = V("Asbx"), Asby = V("Asby"), Astx = V("Astx"), Asty = V("Asty") };
            }

            static bool Is(JObject r, string key, int id) => (r.Value<int?>(key) ?? 0) == id;
            static bool Typed<T>(JObject r, string key, T value) where T : struct =>
                r[key] != null && Enum.TryParse((string)r[key], out T v) && Convert.ToInt32(v) == Convert.ToInt32(value);
            public static Func<JObject, bool> LoadCase(int id) => r => Is(r, "LoadCase", id) && r["Combination"] == null;
            public static Func<JObject, bool> Combination(int id) => r => Is(r, "Combination", id);
            public static Func<JObject, bool> Envelope(int uid) => r => Is(r, "Envelope", uid);
            /// <summary>The critical combination of a type for one component of the reinforcement.</summary>
            public static Func<JObject, bool> Critical(ECombinationType type, EReinforcement component) => r => Typed(r, "Critical", type) && Typed(r, "Component", component);
            public static JObject Entry(ModelData d, EAnalysisType at, Func<JObject, bool> fits) => P003.Computed(d, at).FirstOrDefault(fits);

            public static RPoint3d Mid(RPoint3d a, RPoint3d b) => new RPoint3d { x = (a.x + b.x) / 2, y = (a.y + b.y) / 2, z = (a.z + b.z) / 2 };
            /// <summary>A surface's contour points in order.</summary>
            public static List<RPoint3d> Corners(ModelData d, SurfaceData s) => s.Nodes.Select(n => P003.P(d.Nodes[n - 1])).ToList();

            public static RActualReinforcement? First(Array a) =>
                a != null && a.Length > 0 && a.GetValue(a.GetLowerBound(0)) is RActualReinforcement r ? r : (RActualReinforcement?)null;
            public static RebarData Rebar(Array a) =>
                First(a) is RActualReinforcement r && r.ds > 0 ? new RebarData { ds = r.ds, spacing = r.spacing, RebarType = r.RebarType, Cover = r.Cover } : null;
        }

        public partial class Model
        {
            ActualReinforcement actual;
            Dimensions dimensions;
            public override AxisVMActualReinforcement ActualReinforcement => actual ??= StandIn.New<ActualReinforcement>(s => s.Model = this);
            public override AxisVMDimensions Dimensions => dimensions ??= StandIn.New<Dimensions>(s => s.Model = this);
        }

        public partial class Dimensions : AxisVMDimensionsClass
        {
            internal Model Model;
        }

        public partial class Settings
        {
            static int Unit(string[] names, int used, double multiplier, int decimals, out Array UnitNames, out RUnitParameters p)
            {
                UnitNames = StandIn.Array1(names);
                p = new RUnitParameters { ConversionBaseID = 1, UsedID = used, Multiplier = multiplier, DecimalPlaces = decimals };
                return 1;
            }
            /// <summary>
            /// The units below are fixed in this stub and ForPrinting and ForDXF are ignored,
            /// whereas AxisVM returns the units chosen in its settings.
            /// </summary>
            static readonly string[] Length = { "m", "cm", "mm" };
            /// <summary>The display units: As in cm2/m, bar diameters and spacings in mm (base units m2/m and m).</summary>
            public override int GetUnitParams_RC_design(ERCDesignUnitType UnitType, ELongBoolean ForPrinting, ELongBoolean ForDXF, out Array UnitNames, out RUnitParameters UnitParameters) =>
                UnitType == ERCDesignUnitType.rcdut_ReinfArea ? Unit(new[] { "m2/m", "cm2/m", "mm2/m" }, 2, 1e-4, 2, out UnitNames, out UnitParameters)
                : Unit(Length, 3, 0.001, 0, out UnitNames, out UnitParameters);
            public override int GetUnitParams_Geometry(EGeometryUnitType UnitType, ELongBoolean ForPrinting, ELongBoolean ForDXF, out Array UnitNames, out RUnitParameters UnitParameters) =>
                Unit(Length, 1, 1, 3, out UnitNames, out UnitParameters);
            /// <summary>Thicknesses in mm, volumes in m3, masses in kg.</summary>
            public override int GetUnitParams_Properties(EPropertiesUnitType UnitType, ELongBoolean ForPrinting, ELongBoolean ForDXF, out Array UnitNames, out RUnitParameters UnitParameters) =>
                UnitType == EPropertiesUnitType.put_Volume ? Unit(new[] { "m3" }, 1, 1, 2, out UnitNames, out UnitParameters)
                : UnitType == EPropertiesUnitType.put_Mass ? Unit(new[] { "kg", "t" }, 1, 1, 0, out UnitNames, out UnitParameters)
                : Unit(Length, 3, 0.001, 0, out UnitNames, out UnitParameters);
            /// <summary>
            /// The tolerance is a fixed value in this stub, whereas AxisVM returns the editing
            /// tolerance set in the program's settings.
            /// </summary>
            public override double EditingTolerance => 0.001;
        }

        public partial class Domain
        {
            JObject Reinforcement => Data.Extra != null && Data.Extra.TryGetValue("Reinforcement", out var r) ? r as JObject : null;
            List<int[]> Holes => (Data.Extra != null && Data.Extra.TryGetValue("Holes", out var h) ? h as JArray : null)?.Select(x => x.Values<int>().ToArray()).ToList() ?? new List<int[]>();

            public override ELongBoolean ReinforcementParametersExists => StandIn.Bool(Reinforcement != null);
            /// <summary>The design code's record (SIA under ndcSwiss_SIA26x, else the Eurocode one) as raw bytes.</summary>
            public override int GetReinforcementParameters(ref RReinforcementParameters ReinforcementParameters, out Array DesignCodeParameters)
            {
                DesignCodeParameters = null;
                var r = Reinforcement;
                if (r == null) return (int)EDomainsError.deReinforcementParametersNotExists;
                ReinforcementParameters.Thickness = P003.X(Data, "Thickness");
                ReinforcementParameters.ConcreteId = (int)P003.X(Data, "Material");
                object rec = Model.Data.NationalDesignCode == ENationalDesignCode.ndcSwiss_SIA26x ? new RReinforcementParameters_SIA() : (object)new RReinforcementParameters_EC();
                foreach (var f in rec.GetType().GetFields())
                    if (r[f.Name] is JToken v) f.SetValue(rec, f.FieldType.IsEnum ? Enum.Parse(f.FieldType, (string)v) : v.ToObject(f.FieldType));
                var bytes = new byte[Marshal.SizeOf(rec.GetType())];
                var p = Marshal.AllocHGlobal(bytes.Length);
                try { Marshal.StructureToPtr(rec, p, false); Marshal.Copy(p, bytes, 0, bytes.Length); }
                finally { Marshal.FreeHGlobal(p); }
                DesignCodeParameters = StandIn.Array1(bytes);
                return Index;
            }
            /// <summary>
            /// Only MeshSize is filled here and the record's other fields keep what the caller
            /// passed in, whereas AxisVM returns all of the domain's mesh parameters.
            /// </summary>
            public override int GetMeshParameters_V171(ref RDomainMeshParameters_V171 Value) { Value.MeshSize = P003.X(Data, "MeshSize"); return Index; }
            /// <summary>A slab's local axes are the global ones.</summary>
            public override int GetTrMatrix(ref RMatrix3x3 Value) { Value = new RMatrix3x3 { e11 = 1, e22 = 1, e33 = 1 }; return Index; }
            public override int HoleCount => Holes.Count;
            public override Array get_HoleLines(int Index) => Index >= 1 && Index <= Holes.Count ? P003.Ints(Holes[Index - 1]) : null;
        }

        public partial class Surface
        {
            public override int PointCount => Data.Nodes.Length;
        }

        public partial class Surfaces
        {
            public override int GetAllCoordinatesOfSurfaces_vb(ref Array ItemIds, out Array SurfacesCoordinates)
            {
                var list = new List<RSurfaceCoordinates>();
                foreach (var x in ItemIds)
                {
                    int id = Convert.ToInt32(x);
                    if (!P003.In(S, id)) continue;
                    var c = P005.Corners(Model.Data, S[id - 1]);
                    int n = c.Count;
                    RPoint3d P(int i) => i < n ? c[i] : new RPoint3d();
                    RPoint3d M(int i) => i < n ? P005.Mid(c[i], c[(i + 1) % n]) : new RPoint3d();
                    list.Add(new RSurfaceCoordinates { ContourPointCount = n, pContourPoint1 = P(0), pContourPoint2 = P(1), pContourPoint3 = P(2), pContourPoint4 = P(3),
                        pContourLineMidPoint1 = M(0), pContourLineMidPoint2 = M(1), pContourLineMidPoint3 = M(2), pContourLineMidPoint4 = M(3) });
                }
                SurfacesCoordinates = StandIn.Array1(list);
                return list.Count;
            }
        }

        public partial class Results
        {
            CalculatedReinforcement calculated;
            public override AxisVMCalculatedReinforcement CalculatedReinforcement => calculated ??= StandIn.New<CalculatedReinforcement>(s => s.Model = Model);
        }

        /// <summary>The calculated reinforcement of a surface at its corners, contour line midpoints and centre.</summary>
        public partial class CalculatedReinforcement : AxisVMCalculatedReinforcementClass
        {
            internal Model Model;
            int envelope;
            EAnalysisType analysisType;
            public override int EnvelopeUID { get => envelope; set => envelope = value; }
            public override EAnalysisType AnalysisType { get => analysisType; set => analysisType = value; }

            int Surface(int id, EAnalysisType at, Func<JObject, bool> fits, ref RReinforcements R, out string Combination)
            {
                Combination = "";
                var s = Model.Data.Surfaces;
                if (!P003.In(s, id)) return (int)ECalculatedReinforcementError.creCOMError;
                var e = P005.Entry(Model.Data, at, fits);
                if (e == null) return (int)ECalculatedReinforcementError.creLoadCaseIdIndexOutOfBounds;
                var c = P005.Corners(Model.Data, s[id - 1]);
                int n = c.Count;
                RReinforcementValues V(RPoint3d p) => P005.At(e, p.x, p.y);
                RReinforcementValues P(int i) => i < n ? V(c[i]) : new RReinforcementValues();
                RReinforcementValues M(int i) => i < n ? V(P005.Mid(c[i], c[(i + 1) % n])) : new RReinforcementValues();
                var centre = new RPoint3d { x = c.Average(p => p.x), y = c.Average(p => p.y) };
                R = new RReinforcements { ContourPointCount = n, rvCenterPoint = V(centre), rvContourPoint1 = P(0), rvContourPoint2 = P(1), rvContourPoint3 = P(2), rvContourPoint4 = P(3),
                    rvContourLineMidPoint1 = M(0), rvContourLineMidPoint2 = M(1), rvContourLineMidPoint3 = M(2), rvContourLineMidPoint4 = M(3) };
                Combination = e.Value<string>("Name") ?? "";
                return id;
            }
            /// <summary>
            /// LoadLevel is ignored here, in each of these four lookups, whereas AxisVM uses it to
            /// pick the load level of a nonlinear analysis.
            /// </summary>
            public override int GetCalculatedReinforcementsByLoadCaseId(int SurfaceId, int LoadCaseId, int LoadLevel, EAnalysisType AnalysisType, ref RReinforcements Reinforcements, out string Combination) =>
                Surface(SurfaceId, AnalysisType, P005.LoadCase(LoadCaseId), ref Reinforcements, out Combination);
            public override int GetCalculatedReinforcementsByLoadCombinationId(int SurfaceId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, ref RReinforcements Reinforcements, out string Combination) =>
                Surface(SurfaceId, AnalysisType, P005.Combination(LoadCombinationId), ref Reinforcements, out Combination);
            public override int GetEnvelopeCalculatedReinforcements(int SurfaceId, EAnalysisType AnalysisType, ref RReinforcements Reinforcements, out string Combination) =>
                Surface(SurfaceId, AnalysisType, P005.Envelope(envelope), ref Reinforcements, out Combination);
            public override int GetCriticalCalculatedReinforcements(int SurfaceId, ECombinationType CombinationType, EAnalysisType AnalysisType, EReinforcement Component, ref RReinforcements Reinforcements, out string Combination) =>
                Surface(SurfaceId, AnalysisType, P005.Critical(CombinationType, Component), ref Reinforcements, out Combination);
        }

        public partial class LoadCombinations
        {
            /// <summary>The combination types that the file holds critical results for.</summary>
            public override int GetValidCombinationTypes(out Array CombinationTypes)
            {
                var types = P003.Computed(Model.Data, EAnalysisType.atLinearStatic).Where(r => r["Critical"]?.Type == JTokenType.String)
                    .Select(r => (int)(ECombinationType)Enum.Parse(typeof(ECombinationType), (string)r["Critical"])).Distinct().ToList();
                CombinationTypes = StandIn.Array1(types);
                return types.Count;
            }
        }

        public partial class Envelopes
        {
            List<EnvelopeData> E => Model.Data.Envelopes;
            public override int Count => E.Count;
            public override string get_Name(int Index) => P003.In(E, Index) ? E[Index - 1].Name : null;
            public override EAnalysisType get_AnalysisType(int Index) => P003.In(E, Index) ? E[Index - 1].AnalysisType : EAnalysisType.atNone;
        }

        /// <summary>The calculated reinforcement along a section's segment, at its ends and its middle.</summary>
        public partial class Sections
        {
            int envelope;
            public override int EnvelopeUID { get => envelope; set => envelope = value; }
            public override int GetSegmentIntegratedResultantChainCount(int SectionId) => P003.In(S, SectionId) ? 3 : (int)ESectionsError.seSegmentDefinitionError;

            int Chain(int id, EAnalysisType at, Func<JObject, bool> fits, out Array Points, out Array Values, out Array Messages)
            {
                Points = Values = Messages = null;
                if (!P003.In(S, id)) return (int)ESectionsError.seSegmentDefinitionError;
                var e = P005.Entry(Model.Data, at, fits);
                if (e == null) return P003.OutOfRange;
                var s = S[id - 1].Section;
                var pts = new List<RPoint3d> { s.P, P005.Mid(s.P, s.SegmentEndP), s.SegmentEndP };
                Points = StandIn.Array1(pts);
                Values = StandIn.Array1(pts.Select(p => P005.At(e, p.x, p.y)).Select(v => new RNodeReinforcementValues { Asbx = v.Asbx, Asby = v.Asby, Astx = v.Astx, Asty = v.Asty }).ToList());
                Messages = StandIn.Array1(pts.Select(p => "").ToList());
                return pts.Count;
            }
            public override int GetSegmentChainCalculatedReinforcementsByLoadCaseId(int SectionId, int SegmentChainId, int LoadCaseId, int LoadLevel, EAnalysisType AnalysisType, out Array Points, out Array Values, out Array Messages) =>
                Chain(SectionId, AnalysisType, P005.LoadCase(LoadCaseId), out Points, out Values, out Messages);
            public override int GetSegmentChainCalculatedReinforcementsByLoadCombinationId(int SectionId, int SegmentChainId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, out Array Points, out Array Values, out Array Messages) =>
                Chain(SectionId, AnalysisType, P005.Combination(LoadCombinationId), out Points, out Values, out Messages);
            /// <summary>
            /// SegmentChainId is ignored in all four lookups here, and MinMaxType and Component are
            /// ignored for the envelope; AxisVM selects its results by them.
            /// </summary>
            public override int GetEnvelopeSegmentChainCalculatedReinforcements(int SectionId, int SegmentChainId, EMinMaxType MinMaxType, EAnalysisType AnalysisType, EReinforcement Component, out Array Points, out Array Values, out Array Messages) =>
                Chain(SectionId, AnalysisType, P005.Envelope(envelope), out Points, out Values, out Messages);
            public override int GetCriticalSegmentChainCalculatedReinforcements(int SectionId, int SegmentChainId, EMinMaxType MinMaxType, ECombinationType CombinationType, EAnalysisType AnalysisType, EReinforcement Component, out Array Points, out Array Values, out Array Messages) =>
                Chain(SectionId, AnalysisType, P005.Critical(CombinationType, Component), out Points, out Values, out Messages);
        }

        public partial class Layers
        {
            public override int get_Colour(int Index) => P003.In(L, Index) ? L[Index - 1].Colour : 0;
            public override ELayerPenStyle get_PenStyle(int Index) => P003.In(L, Index) ? L[Index - 1].PenStyle : default;
            public override double get_PenWidth(int Index) => P003.In(L, Index) ? L[Index - 1].PenWidth : 0;
            public override ELongBoolean IsEmpty(int Index) => StandIn.Bool(!P003.In(L, Index) || L[Index - 1].Shapes.Count + L[Index - 1].Texts.Count == 0);
            /// <summary>A text at the first alignment point on the layer that the parameters name; returns its number on the layer.</summary>
            public override int AddText(string Text, string FontName, ref RLayerTextParams TextParams)
            {
                if (!P003.In(L, TextParams.LayerIndex)) return P003.OutOfRange;
                var texts = L[TextParams.LayerIndex - 1].Texts;
                var p = TextParams.AlignmentPoint1;
                texts.Add(new TextData { Text = Text, X = p.x, Y = p.y, Z = p.z });
                Model.Changed();
                return texts.Count;
            }
        }

        public partial class Windows
        {
            public override int SetVisibleLayerIDs(int Index, ref Array VisibleLayerIDs)
            {
                if (Index < 1 || Index > Count) return P003.OutOfRange;
                List[Index - 1].VisibleLayers = VisibleLayerIDs?.Cast<object>().Select(Convert.ToInt32).ToArray();
                return Index;
            }
        }

        /// <summary>The actual reinforcement of the model: per domain or in a polygon, with up to four layers.</summary>
        public partial class ActualReinforcement : AxisVMActualReinforcementClass
        {
            internal Model Model;
            List<ActualReinforcementData> R => Model.Data.ActualReinforcement;

            int Add(ActualReinforcementData r, Array xb, Array xt, Array yb, Array yt)
            {
                r.Name = "Reinforcement " + (R.Count + 1);
                r.XBottom = P005.Rebar(xb); r.XTop = P005.Rebar(xt); r.YBottom = P005.Rebar(yb); r.YTop = P005.Rebar(yt);
                R.Add(r);
                Model.Changed();
                return R.Count;
            }
            public override int AddDomainReinforcement_vb(int DomainId, ref Array X_Bottom, ref Array X_Top, ref Array Y_Bottom, ref Array Y_Top) =>
                P003.In(Model.Data.Domains, DomainId) ? Add(new ActualReinforcementData { Domain = DomainId }, X_Bottom, X_Top, Y_Bottom, Y_Top) : (int)EActualReinforcementError.areDomainIdOutOfBounds;
            public override int AddPolygonReinforcement_vb(AxisVMLines3d Polygon, ref Array X_Bottom, ref Array X_Top, ref Array Y_Bottom, ref Array Y_Top)
            {
                var pts = new List<double[]>();
                for (int i = 1; i <= Polygon.Count; i++)
                {
                    var l = new RLine3d();
                    Polygon.GetItem(i, ref l);
                    pts.Add(new[] { l.P1.x, l.P1.y, l.P1.z });
                }
                return Add(new ActualReinforcementData { Polygon = pts }, X_Bottom, X_Top, Y_Bottom, Y_Top);
            }
            public override ELongBoolean get_Selected(int Index) => StandIn.Bool(P003.In(R, Index) && R[Index - 1].Selected);
            public override void set_Selected(int Index, ELongBoolean Value) { if (P003.In(R, Index)) R[Index - 1].Selected = Value != ELongBoolean.lbFalse; }
            public override int DeleteSelected()
            {
                int n = R.RemoveAll(r => r.Selected);
                Model.Changed();
                return n;
            }
            public override int Clear()
            {
                int n = R.Count;
                R.Clear();
                Model.Changed();
                return n;
            }
        }
    }
}
