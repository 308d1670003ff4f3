// Stand-in for the parts of AxisVM that part 019 (EVDELIX, seismic wall design) calls beside the shared ones: the
// main window state, storey search, the storey and wall data of domains, the display and view of a window and its
// picture (a plain drawing of the model's lines, the selected domains in red), and sections with their integrated
// internal forces. Those forces cannot be computed here: the model file gives them per wall domain and load case
// (Results.SectionForces [{Domain, LoadCase, N, M, V}]); a section gets those of the wall domain it cuts, a combination
// the sum of its cases times their factors, the critical value the smallest or largest over the combinations of a type.
// Model data used (beside HOST.md's and P003_ERS.cs's): "Sections", seismic storeys {Z}, domains {ssr_Nx, ssr_Ny,
// ssr_Nxy: stiffness factors, 1 when missing}.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData { public List<SectionData> Sections = new List<SectionData>(); }
    public partial class SeismicStoreyData { public double Z; }
    public partial class WindowData
    {
        public EDisplay Display3d;
        public EView View;
        [JsonIgnore] public RExtendedDisplayParameters_V153 Static;
    }

    public partial class SectionData : ItemData
    {
        public RSection Section;
        protected override string Describe() => $" ({Section.P.x}, {Section.P.y}, {Section.P.z}) to ({Section.SegmentEndP.x}, {Section.SegmentEndP.y}, {Section.SegmentEndP.z})";
    }

    namespace StandIns
    {
        public partial class Application
        {
            EWindowState windowState;
            public override EWindowState MainFormWindowState { get => windowState; set => windowState = value; }
        }

        public partial class Spectrum : AxisVMSpectrumClass { }

        public partial class Model
        {
            Sections sections;
            Spectrum spectrum;
            public override AxisVMSections Sections => sections ??= StandIn.New<Sections>(s => s.Model = this);
            public override AxisVMSpectrum SpectrumH => spectrum ??= StandIn.New<Spectrum>();
            WindowData Active => ((Windows)Windows).Data(Windows.ActiveWindowIndex);
            public override EDisplay Display { get => Active.Display3d; set => Active.Display3d = value; }
            public override EView View { get => Active.View; set => Active.View = value; }
        }

        public partial class Storeys
        {
            /// <summary>A storey at the level of each slab and at the lowest node, where there is none yet.</summary>
            public override int AutoSearch()
            {
                var d = Model.Data;
                var levels = d.Domains.Where(x => P003.IsSlab(d, x)).Select(x => P003.Contour(d, x)[0].Z).ToList();
                if (d.Nodes.Count > 0) levels.Add(d.Nodes.Min(n => n.Z));
                foreach (var z in levels.Distinct().OrderBy(z => z).ToList())
                    if (IndexOfZ(z) < 1) Add(z, "Storey " + (Count + 1));
                return Count;
            }
        }

        public partial class SeismicStoreys
        {
            public override double get_LevelZ(int Index) => Model.Data.SeismicStoreys[Index - 1].Z;
        }

        public partial class Domain
        {
            /// <summary>The storey (top down) whose level is the highest at or below the domain's lowest point; 0 for none.</summary>
            public override int StoreyId
            {
                get
                {
                    double z = P003.Contour(Model.Data, Data).Min(n => n.Z);
                    var s = Model.Data.Storeys;
                    return s.Select((x, i) => (x, i)).Where(p => p.x.Z <= z + 1e-3).OrderByDescending(p => p.x.Z).Select(p => p.i + 1).FirstOrDefault();
                }
            }
            public override ELongBoolean IsWall => StandIn.Bool(P003.IsWall(Model.Data, Data));
            public override double get_StiffnessReduction_V153(ESurfaceStiffnessReduction Component) =>
                Data.Extra != null && Data.Extra.TryGetValue(Component.ToString(), out var v) ? (double)v : 1;
        }

        public partial class Results
        {
            public override int get_ModeShapeCount(EAnalysisType AnalysisType, int ResultCase)
            {
                var c = P003.Computed(Model.Data, AnalysisType);
                return ResultCase >= 1 && ResultCase <= c.Count ? P003.Modes(c[ResultCase - 1], "Frequencies").Length : 0;
            }
        }

        public partial class Windows
        {
            internal WindowData Data(int i) => List[i - 1];
            public override EDisplay get_Display(int Index) => Data(Index).Display3d;
            public override void set_Display(int Index, EDisplay Value) => Data(Index).Display3d = Value;
            public override EView get_View(int Index) => Data(Index).View;
            public override void set_View(int Index, EView Value) => Data(Index).View = Value;
            public override int GetDisplayOptions(int Index, ref RShowSymbols ShowSymbols, ref RShowLabels ShowLabels, ref RShowSwitches ShowSwitches) =>
                Get(Index).GetDisplayOptions(ref ShowSymbols, ref ShowLabels, ref ShowSwitches);
            public override int SetDisplayOptions(int Index, ref RShowSymbols ShowSymbols, ref RShowLabels ShowLabels, ref RShowSwitches ShowSwitches) =>
                Get(Index).SetDisplayOptions(ref ShowSymbols, ref ShowLabels, ref ShowSwitches);
            public override int GetStaticDisplayParameters_V153(int Index, ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, ref Array SectionIds)
            {
                ExtendedDisplayParameters = Data(Index).Static;
                LoadCaseOrCombinationOrEnvelopeUID = Data(Index).LoadCase;
                return 1;
            }
            public override int SetStaticDisplayParameters_V153(int Index, ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, int LoadCaseOrCombinationOrEnvelopeUID, ref Array SectionIds)
            {
                Data(Index).Static = ExtendedDisplayParameters;
                Data(Index).LoadCase = LoadCaseOrCombinationOrEnvelopeUID;
                return 1;
            }

            /// <summary>A plain picture of the window: the model's lines in the window's view, those of selected domains red.</summary>
            public override int SaveWindowToBitmap(int Index, EWindowColourMode WindowColourMode, string FileName)
            {
                var d = Model.Data;
                var view = Data(Index).View;
                PointF Flat(NodeData n) => view == EView.vTop ? new PointF((float)n.X, (float)-n.Y) : view == EView.vFront ? new PointF((float)n.X, (float)-n.Z)
                    : view == EView.vSide ? new PointF((float)n.Y, (float)-n.Z) : new PointF((float)(n.X + 0.5 * n.Y), (float)(-n.Z - 0.3 * n.Y));
                var pts = d.Nodes.Select(Flat).ToList();
                if (pts.Count == 0) return 0;
                float x0 = pts.Min(p => p.X), y0 = pts.Min(p => p.Y), w = Math.Max(pts.Max(p => p.X) - x0, 1e-3f), h = Math.Max(pts.Max(p => p.Y) - y0, 1e-3f);
                float k = Math.Min(380 / w, 280 / h);
                var selected = new HashSet<int>(d.Domains.Where(x => x.Selected).SelectMany(x => x.Lines));
                // AxisVM saves the picture the window shows; this stub instead draws only the
                // model's lines, scaled to fit a fixed 400 by 300 pixel image with a 10 pixel
                // margin, and always writes PNG whatever the file name's extension.
                using (var bmp = new Bitmap(400, 300))
                using (var g = Graphics.FromImage(bmp))
                {
                    g.Clear(Color.White);
                    for (int i = 0; i < d.Lines.Count; i++)
                    {
                        PointF a = pts[d.Lines[i].Node1 - 1], b = pts[d.Lines[i].Node2 - 1];
                        using (var pen = selected.Contains(i + 1) ? new Pen(Color.Red, 3) : new Pen(WindowColourMode == EWindowColourMode.wcmColour ? Color.SteelBlue : Color.Black, 1))
                            g.DrawLine(pen, 10 + (a.X - x0) * k, 10 + (a.Y - y0) * k, 10 + (b.X - x0) * k, 10 + (b.Y - y0) * k);
                    }
                    bmp.Save(FileName, ImageFormat.Png);
                }
                return 1;
            }
        }

        public partial class Sections : AxisVMSectionsClass
        {
            internal Model Model;
            List<SectionData> S => Model.Data.Sections;

            public override int Count => S.Count;
            public override int Add(ref RSection Section)
            {
                S.Add(new SectionData { Name = Section.Name, Section = Section });
                Model.Changed();
                return S.Count;
            }
            public override int GetItem(int Index, ref RSection Section)
            {
                if (!P003.In(S, Index)) return (int)ESectionsError.seSegmentDefinitionError;
                Section = S[Index - 1].Section;
                return Index;
            }
            public override int SetItem(int Index, ref RSection Section)
            {
                if (!P003.In(S, Index)) return (int)ESectionsError.seSegmentDefinitionError;
                S[Index - 1].Section = Section;
                S[Index - 1].Name = Section.Name;
                Model.Changed();
                return Index;
            }

            /// <summary>The wall domain the section segment lies in: both ends within its extent and on its plane.</summary>
            int DomainOf(int sectionId)
            {
                var d = Model.Data;
                var s = S[sectionId - 1].Section;
                bool Inside(List<NodeData> c, RPoint3d p) =>
                    p.x >= c.Min(n => n.X) - 1e-6 && p.x <= c.Max(n => n.X) + 1e-6 && p.y >= c.Min(n => n.Y) - 1e-6 && p.y <= c.Max(n => n.Y) + 1e-6
                    && p.z >= c.Min(n => n.Z) - 1e-6 && p.z <= c.Max(n => n.Z) + 1e-6;
                for (int i = 0; i < d.Domains.Count; i++)
                {
                    var c = P003.Contour(d, d.Domains[i]);
                    if (c.Count > 2 && Inside(c, s.P) && Inside(c, s.SegmentEndP)) return i + 1;
                }
                return 0;
            }

            RSectionSegmentIntegratedResultant CaseForces(int domain, int loadCase)
            {
                var r = (Model.Data.Results?["SectionForces"] as JArray)?.OfType<JObject>()
                    .FirstOrDefault(x => x.Value<int>("Domain") == domain && x.Value<int>("LoadCase") == loadCase);
                return r == null ? new RSectionSegmentIntegratedResultant() : new RSectionSegmentIntegratedResultant { N = r.Value<double>("N"), M = r.Value<double>("M"), V = r.Value<double>("V") };
            }

            RSectionSegmentIntegratedResultant CombinationForces(int domain, CombinationData k)
            {
                var f = new RSectionSegmentIntegratedResultant();
                for (int i = 0; i < k.LoadCases.Length; i++)
                {
                    var c = CaseForces(domain, k.LoadCases[i]);
                    f.N += k.Factors[i] * c.N; f.M += k.Factors[i] * c.M; f.V += k.Factors[i] * c.V;
                }
                return f;
            }

            int Check(int SectionId, EAnalysisType AnalysisType) =>
                !P003.In(S, SectionId) ? (int)ESectionsError.seSegmentDefinitionError
                : AnalysisType != EAnalysisType.atLinearStatic ? (int)ESectionsError.seInvalidAnalysisType : 0;

            /// <summary>
            /// SegmentChainId and LoadLevel are not used here: the resultant depends only on the
            /// wall domain the section lies in and the load case, whereas AxisVM gives the forces
            /// of the segment chain asked for.
            /// </summary>
            public override int GetSegmentChainIntegratedResultantByLoadCaseId(int SectionId, int SegmentChainId, int LoadCaseId, int LoadLevel, EAnalysisType AnalysisType, ref RSectionSegmentIntegratedResultant Resultant)
            {
                int e = Check(SectionId, AnalysisType);
                if (e == 0 && !P003.In(Model.Data.LoadCases, LoadCaseId)) e = (int)ESectionsError.seLoadCaseIndexOutOfBounds;
                if (e != 0) return e;
                Resultant = CaseForces(DomainOf(SectionId), LoadCaseId);
                return SectionId;
            }
            public override int GetSegmentChainIntegratedResultantByLoadCombinationId(int SectionId, int SegmentChainId, int LoadCombinationId, int LoadLevel, EAnalysisType AnalysisType, ref RSectionSegmentIntegratedResultant Resultant)
            {
                int e = Check(SectionId, AnalysisType);
                if (e == 0 && !P003.In(Model.Data.LoadCombinations, LoadCombinationId)) e = (int)ESectionsError.seLoadCombinationIndexOutOfBounds;
                if (e != 0) return e;
                Resultant = CombinationForces(DomainOf(SectionId), Model.Data.LoadCombinations[LoadCombinationId - 1]);
                return SectionId;
            }
            public override int GetCriticalSegmentChainIntegratedResultant(int SectionId, int SegmentChainId, ECombinationType CombinationType, EMinMaxType MinMaxType, EAnalysisType AnalysisType,
                ESectionSegmentChainIntegratedResultant Component, ref RSectionSegmentIntegratedResultant Resultant, out ECombinationType CriticalCombinationType, out Array Extrema, out Array Failures)
            {
                // Extrema and Failures always stay null here, and the critical combination type is
                // the one asked for. AxisVM derives critical combinations itself, but this stub
                // only picks, among the model's combinations of that type, the one with the
                // smallest or largest component.
                CriticalCombinationType = CombinationType;
                Extrema = Failures = null;
                int e = Check(SectionId, AnalysisType);
                if (e != 0) return e;
                int dom = DomainOf(SectionId);
                double Value(RSectionSegmentIntegratedResultant f) => Component == ESectionSegmentChainIntegratedResultant.sscir_N ? f.N : Component == ESectionSegmentChainIntegratedResultant.sscir_M ? f.M : f.V;
                var all = Model.Data.LoadCombinations.Where(k => k.Type == CombinationType).Select(k => CombinationForces(dom, k)).ToList();
                if (all.Count == 0) return (int)ESectionsError.seLoadCombinationIndexOutOfBounds;
                Resultant = MinMaxType == EMinMaxType.mtMin ? all.OrderBy(Value).First() : all.OrderByDescending(Value).First();
                return SectionId;
            }
        }
    }
}
