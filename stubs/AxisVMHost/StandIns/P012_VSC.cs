// Stand-in for the members of AxisVM's model that part 012 (VSC, substitute hollow-core slab) calls beside the shared
// ones: the surface elements of the domains' meshes and their shear forces, materials from the catalogue by name and
// written back, envelopes, background layers with shapes, the model's API data, the result shown in the active window,
// and the linear and vibration analyses (results cannot be computed here: an analysis makes the results that the model
// file holds current).
// Model data used (beside HOST.md's and P003/P011/P014/P015's): "Surfaces" [{Name, Nodes: [contour node ids], Domain
// (0: none), Material, Thickness, UID}]; domains {Mesh, Material, Thickness}; materials {Type, UID, Rho, ex, ey, ez,
// Nux, nuy, nuz, Alfax, Alfay, Alfaz, Fck, GammaC, Fit, FillColour, NationalDesignCode, NationalDesignName};
// "Envelopes" [{Name, UID}]; "Layers" [{Name, Colour, PenStyle, PenWidth, Shapes: [{Type, Colour, PenStyle, PenWidth,
// Lines: [[x1, y1, z1, x2, y2, z2], ...]}]}]; "APIGlobalData" {name: bytes as base64}; windows {ResultsType, MinMaxType,
// LoadCase}; Results.LinearStatic [{LoadCase | Combination | Envelope: UID | Critical: true, MinMax (envelopes and
// critical values: EMinMaxType name), Computed, vSz: {surface id: shear vSz, or [centre, contour points 1..n,
// contour line midpoints 1..n]}}]; Results.Vibration [{LoadCase | Combination, ModeShapes, Computed}].
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData
    {
        public List<SurfaceData> Surfaces = new List<SurfaceData>();
        public List<EnvelopeData> Envelopes = new List<EnvelopeData>();
        public List<LayerData> Layers = new List<LayerData>();
        public Dictionary<string, byte[]> APIGlobalData = new Dictionary<string, byte[]>();
    }

    public partial class SurfaceData : ItemData
    {
        public int[] Nodes = new int[0];
        public int Domain, Material, UID;
        public double Thickness;
        protected override string Describe() => $" nodes {string.Join(", ", Nodes)}, domain {Domain}, material {Material}";
    }

    public partial class EnvelopeData : ItemData { public int UID; }

    public partial class LayerData : ItemData
    {
        public int Colour;
        [JsonConverter(typeof(StringEnumConverter))] public ELayerPenStyle PenStyle;
        public double PenWidth;
        public List<ShapeData> Shapes = new List<ShapeData>();
        protected override string Describe() => $": {Shapes.Count} shapes";
    }

    public class ShapeData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ELayerShapeType Type;
        public int Colour;
        [JsonConverter(typeof(StringEnumConverter))] public ELayerPenStyle PenStyle;
        public double PenWidth;
        public List<double[]> Lines = new List<double[]>();
    }

    public partial class WindowData
    {
        [JsonConverter(typeof(StringEnumConverter))] public EResultType ResultsType { get => Static.ResultsType; set => Static.ResultsType = value; }
        [JsonConverter(typeof(StringEnumConverter))] public EMinMaxType MinMaxType { get => Static.MinMaxType; set => Static.MinMaxType = value; }
    }

    namespace StandIns
    {
        public partial class Model
        {
            Layers layers;
            Envelopes envelopes;
            public override AxisVMLayers Layers => layers ??= StandIn.New<Layers>(s => s.Model = this);
            public override AxisVMEnvelopes Envelopes => envelopes ??= StandIn.New<Envelopes>(s => s.Model = this);

            public override int GetAPIGlobalData(string DataName, out Array APIGlobalData)
            {
                APIGlobalData = null;
                if (string.IsNullOrEmpty(DataName)) return (int)EModelError.meInvalidDataName;
                if (!Data.APIGlobalData.TryGetValue(DataName, out var b)) return (int)EModelError.meGlobalDataNotFound;
                APIGlobalData = StandIn.Array1(b);
                return b.Length;
            }
            public override int SetAPIGlobalData(string DataName, Array APIGlobalData)
            {
                if (string.IsNullOrEmpty(DataName)) return (int)EModelError.meInvalidDataName;
                if (APIGlobalData == null || APIGlobalData.Length == 0) return (int)EModelError.meInvalidOrEmptyGlobalData;
                if (Data.APIGlobalData.ContainsKey(DataName)) return (int)EModelError.meDataNameAlreadyExists;
                Data.APIGlobalData[DataName] = APIGlobalData.OfType<byte>().ToArray();
                return APIGlobalData.Length;
            }
            public override int DeleteAPIGlobalData(string DataName) =>
                Data.APIGlobalData.Remove(DataName ?? "") ? 1 : (int)EModelError.meGlobalDataNotFound;
        }

        public partial class Window
        {
            public override int GetStaticDisplayParameters_V153(ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters,
                out int LoadCaseOrCombinationOrEnvelopeUID, ref Array SectionIds)
            {
                ExtendedDisplayParameters = Data.Static;
                LoadCaseOrCombinationOrEnvelopeUID = Data.LoadCase;
                return 1;
            }
        }

        public partial class Domain
        {
            public override int UID => Model.Domains.get_UID(Index);
            public override ELongBoolean MeshExists => StandIn.Bool(Data.Extra != null && Data.Extra.ContainsKey("Mesh"));
            public override Array MeshSurfaceIds =>
                P003.Ints(Model.Data.Surfaces.Select((s, i) => (s, i)).Where(p => p.s.Domain == Index).Select(p => p.i + 1));
        }

        public partial class Surfaces
        {
            List<SurfaceData> S => Model.Data.Surfaces;
            int Uid(int i)
            {
                if (S[i - 1].UID == 0) S[i - 1].UID = P003.NewUid(S.Select(x => x.UID));
                return S[i - 1].UID;
            }
            public override int get_UID(int Index) => P003.In(S, Index) ? Uid(Index) : P003.OutOfRange;
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= S.Count; i++) if (Uid(i) == UID) return i;
                return P003.OutOfRange;
            }
            public override AxisVMSurface this[int Index] => P003.In(S, Index) ? StandIn.New<Surface>(s => { s.Model = Model; s.Index = Index; }) : null;
        }

        public partial class Surface : AxisVMSurfaceClass
        {
            internal Model Model;
            internal int Index;
            SurfaceData Data => Model.Data.Surfaces[Index - 1];

            public override int GetSurfaceAttr(ref RSurfaceAttr Value)
            {
                Value.MaterialId = Data.Material;
                Value.Thickness = Data.Thickness;
                return Index;
            }
            public override int SetSurfaceAttr(ref RSurfaceAttr Value)
            {
                if (!P003.In(Model.Data.Materials, Value.MaterialId)) return (int)ELineError.lneMaterialIndexOutOfBounds;
                Data.Material = Value.MaterialId;
                Data.Thickness = Value.Thickness;
                Model.Changed();
                return Index;
            }
            public override int DomainId { get => Data.Domain; set { Data.Domain = value; Model.Changed(); } }
            public override int GetContourPoints(out Array ContourPoints)
            {
                ContourPoints = P003.Ints(Data.Nodes);
                return Data.Nodes.Length;
            }
        }

        public partial class Materials
        {
            /// <summary>The stand-in's catalogue knows concrete grades by their name (C fck/fck,cube).</summary>
            public override int AddFromCatalog(ENationalDesignCode NationalDesignCode, string MaterialName)
            {
                var grade = Regex.Match(MaterialName ?? "", @"^C(\d+)/\d+$");
                if (!grade.Success) return (int)EMaterialError.meInvalid_MaterialType;
                // The stand-in's US (ACI) catalogue has no Eurocode concrete grades.
                if (NationalDesignCode == ENationalDesignCode.ndcUS) return (int)EMaterialError.meInvalid_MaterialType;
                M.Add(new ItemData { Name = MaterialName, Extra = new Dictionary<string, JToken> {
                    ["Type"] = nameof(EMaterialType.mtConcrete), ["Fck"] = double.Parse(grade.Groups[1].Value), ["NationalDesignCode"] = NationalDesignCode.ToString() } });
                Model.Changed();
                return M.Count;
            }
        }

        public partial class Material
        {
            double Get(string key) => P003.X(Data, key);
            void Set(string key, double v) => P014.Extra(Data)[key] = v;
            public override int UID => Model.Materials.get_UID(Index);
            public override double Rho { get => Get("Rho"); set => Set("Rho", value); }
            public override double ez { get => Get("ez"); set => Set("ez", value); }
            public override double Nux { get => Get("Nux"); set => Set("Nux", value); }
            public override double nuy { get => Get("nuy"); set => Set("nuy", value); }
            public override double nuz { get => Get("nuz"); set => Set("nuz", value); }
            public override double Alfax { get => Get("Alfax"); set => Set("Alfax", value); }
            public override double Alfay { get => Get("Alfay"); set => Set("Alfay", value); }
            public override double Alfaz { get => Get("Alfaz"); set => Set("Alfaz", value); }
            public override double Fit { get => Get("Fit"); set => Set("Fit", value); }
            public override uint FillColour { get => (uint)Get("FillColour"); set => Set("FillColour", value); }
        }

        public partial class Envelopes : AxisVMEnvelopesClass
        {
            internal Model Model;
            public override int get_EnvelopeUID(int Index) => P003.In(Model.Data.Envelopes, Index) ? Model.Data.Envelopes[Index - 1].UID : P003.OutOfRange;
        }

        public partial class Layers : AxisVMLayersClass
        {
            internal Model Model;
            List<LayerData> L => Model.Data.Layers;

            public override int Count => L.Count;
            public override string get_Name(int Index) => P003.In(L, Index) ? L[Index - 1].Name : null;
            public override int AddLayer(string Name, int Colour, ELayerPenStyle PenStyle, double PenWidth)
            {
                if (string.IsNullOrEmpty(Name) || L.Any(x => x.Name == Name)) return (int)ELayerError.laeInvalidName;
                if (PenWidth <= 0) return (int)ELayerError.laeInvalidPenWidth;
                L.Add(new LayerData { Name = Name, Colour = Colour, PenStyle = PenStyle, PenWidth = PenWidth });
                Model.Changed();
                return L.Count;
            }
            public override int DeleteLayer(int Index)
            {
                if (!P003.In(L, Index)) return P003.OutOfRange;
                L.RemoveAt(Index - 1);
                Model.Changed();
                return Index;
            }
            /// <summary>A shape of the lines on the layer that the attributes name; returns its number among all shapes.</summary>
            public override int AddShape(ELayerShapeType ShapeType, AxisVMLines3d Lines, ref RLayerShapeAttributes ShapeAttributes)
            {
                var a = ShapeAttributes;
                if (!P003.In(L, a.LayerIndex)) return P003.OutOfRange;
                var shape = new ShapeData { Type = ShapeType, Colour = a.Colour, PenStyle = a.PenStyle, PenWidth = a.PenWidth };
                for (int i = 1; i <= Lines.Count; i++)
                {
                    var l = new RLine3d();
                    Lines.GetItem(i, ref l);
                    shape.Lines.Add(new[] { l.P1.x, l.P1.y, l.P1.z, l.P2.x, l.P2.y, l.P2.z });
                }
                L[a.LayerIndex - 1].Shapes.Add(shape);
                Model.Changed();
                return L.Sum(x => x.Shapes.Count);
            }
        }

        public partial class Forces
        {
            ESurfaceForce component;
            int envelope;
            EMinMaxType minMax;
            public override ESurfaceForce SurfaceForceComponent { get => component; set => component = value; }
            public override int EnvelopeUID { get => envelope; set => envelope = value; }
            public override EMinMaxType MinMaxType { get => minMax; set => minMax = value; }

            /// <summary>The shear vSz of a surface in the first current result that fits (the file holds no other component).</summary>
            int Surface(int id, ref RSurfaceForces f, Func<JObject, bool> fits)
            {
                // Only the shear vSz of each point is filled, from the values stored in the model
                // file. The other force components stay zero whatever SurfaceForceComponent is set
                // to. AxisVM instead returns the surface forces that its analysis computed.
                var s = Model.Data.Surfaces;
                if (!P003.In(s, id)) return P003.OutOfRange;
                var v = P003.Computed(Model.Data, analysisType).FirstOrDefault(fits)?["vSz"]?[id.ToString()];
                if (v == null) return (int)ELoadsError.leLoadCaseIndexOutOfBounds;
                int n = s[id - 1].Nodes.Length;
                var at = v is JArray a ? a.Select(x => (double)x).ToList() : Enumerable.Repeat((double)v, 1 + 2 * n).ToList();
                RSurfaceForceValues V(int k) => new RSurfaceForceValues { sfvVSz = k < at.Count ? at[k] : 0 };
                f.ContourPointCount = n;
                f.sfvCenterPoint = V(0);
                f.sfvContourPoint1 = V(1); f.sfvContourPoint2 = V(2); f.sfvContourPoint3 = V(3);
                f.sfvContourPoint4 = n > 3 ? V(4) : new RSurfaceForceValues();
                f.sfvContourLineMidPoint1 = V(n + 1); f.sfvContourLineMidPoint2 = V(n + 2); f.sfvContourLineMidPoint3 = V(n + 3);
                f.sfvContourLineMidPoint4 = n > 3 ? V(n + 4) : new RSurfaceForceValues();
                return id;
            }
            bool Is(JObject r, string key, int id) => (r.Value<int?>(key) ?? 0) == id;
            bool Extreme(JObject r) => r.Value<string>("MinMax") == minMax.ToString();
            public override int SurfaceForcesByLoadCaseId(int SurfaceId, ref RSurfaceForces SurfaceForces) =>
                Surface(SurfaceId, ref SurfaceForces, r => Is(r, "LoadCase", loadCase) && r["Combination"] == null);
            public override int SurfaceForcesByLoadCombinationId(int SurfaceId, ref RSurfaceForces SurfaceForces) =>
                Surface(SurfaceId, ref SurfaceForces, r => Is(r, "Combination", combination));
            public override int EnvelopeSurfaceForces(int SurfaceId, ref RSurfaceForces SurfaceForces) =>
                Surface(SurfaceId, ref SurfaceForces, r => Is(r, "Envelope", envelope) && Extreme(r));
            public override int CriticalSurfaceForces(int SurfaceId, ref RSurfaceForces SurfaceForces) =>
                Surface(SurfaceId, ref SurfaceForces, r => (r.Value<bool?>("Critical") ?? false) && Extreme(r));
        }

        public partial class Results
        {
            public override int GetVibrationParameters(int ResultCase, ref RVibration VibrationParameters)
            {
                var c = P003.Computed(Model.Data, EAnalysisType.atLinearVibration);
                if (ResultCase < 1 || ResultCase > c.Count) return P003.OutOfRange;
                var r = c[ResultCase - 1];
                int k = r.Value<int?>("Combination") ?? 0;
                VibrationParameters.LoadCase = k > 0 ? Model.Data.LoadCases.Count + k : r.Value<int>("LoadCase");
                VibrationParameters.ModeShapes = r.Value<int?>("ModeShapes") ?? P003.Modes(r, "Frequencies").Length;
                return ResultCase;
            }
        }

        public partial class Calculation
        {
            /// <summary>
            /// AxisVM runs the linear static analysis, but this stub computes nothing. It marks
            /// each linear static result stored in the model file as computed, and fails with an
            /// error text when the file holds none. Results read afterwards are only those the file
            /// already held.
            /// </summary>
            public override ELongBoolean LinearAnalysis2(ECalculationUserInteraction UserInteraction, ELongBoolean ShowError, out string ErrorList)
            {
                var list = (Model.Data.Results?["LinearStatic"] as JArray)?.OfType<JObject>().ToList();
                ErrorList = list?.Count > 0 ? "" : "The model file holds no linear static results.";
                if (ErrorList != "") return ELongBoolean.lbFalse;
                foreach (var r in list) r["Computed"] = true;
                Model.Changed();
                return ELongBoolean.lbTrue;
            }
            public override ELongBoolean Vibration2(ref RVibration AnalysisParameters, ECalculationUserInteraction UserInteraction, ELongBoolean ShowError, out string ErrorList)
            {
                var r = Run("Vibration", AnalysisParameters);
                ErrorList = r == ELongBoolean.lbTrue ? "" : "The model file holds no vibration results for this load case.";
                return r;
            }
        }
    }
}
