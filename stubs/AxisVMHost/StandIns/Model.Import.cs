// Stand-in for what part 001 (2D3: one 3D model from per-storey 2D models, a program that starts AxisVM itself) calls
// on AxisVM's model beside the shared members: importing a model file into the open model (ImportAXS), domains made from
// lines and their surface type, edge connections, deleting supports, a line element's releases, reference and direction,
// and AxisVM's material and cross-section library dialogs (a plain dialog: a design code and a concrete grade, which
// P012's catalogue knows; a section of the model's "CrossSectionCatalog", which P014's knows).
// ImportAXS merges what the storey models hold: nodes (moved by Place; a node within CheckTolerance of one already there
// is that node), lines (one between the same nodes is that line), domains, materials and cross sections (by name),
// references, nodal and line supports, edge connections, load cases (by name with MergeLoadCases) and their loads.
// A model of another design code is not imported unless IgnoreDesignCode.
// Model data used (beside HOST.md's and P002/P003/P011/P014/P015/P021's): domains {SurfaceType: ESurfaceType name};
// lines {StartReleases, EndReleases (RReleases), Reference}.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using AxisVM;
using Newtonsoft.Json;

namespace AxisVMHost
{
    public partial class LineData
    {
        [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public RReleases StartReleases, EndReleases;
        [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public int Reference;
    }

    namespace StandIns
    {
        static class P001
        {
            /// <summary>An index of the imported model as the open model knows it (0 stays 0: none).</summary>
            public static int M(int[] map, int i) => i >= 1 && i <= map.Length ? map[i - 1] : 0;
            public static int[] ByName<T>(List<T> into, List<T> from) where T : ItemData => from.Select(x =>
            {
                int k = into.FindIndex(y => y.Name == x.Name);
                if (k >= 0) return k + 1;
                x.Extra?.Remove("UID");
                into.Add(x);
                return into.Count;
            }).ToArray();

            /// <summary>A plain library dialog: an optional choice of design code and a name (from the list or typed).</summary>
            public static bool Ask(string title, string[] codes, string code, IEnumerable<string> names, out string chosenCode, out string name)
            {
                using (var f = new Form { Text = title, Width = 360, Height = 170, FormBorderStyle = FormBorderStyle.FixedDialog })
                {
                    var c = new ComboBox { Left = 10, Top = 10, Width = 320, DropDownStyle = ComboBoxStyle.DropDownList, Visible = codes != null };
                    var n = new ComboBox { Left = 10, Top = 45, Width = 320 };
                    var ok = new Button { Text = "OK", Left = 170, Top = 85, DialogResult = DialogResult.OK };
                    var cancel = new Button { Text = "Cancel", Left = 255, Top = 85, DialogResult = DialogResult.Cancel };
                    if (codes != null) { c.Items.AddRange(codes); c.SelectedItem = code; }
                    n.Items.AddRange(names.Cast<object>().ToArray());
                    f.Controls.AddRange(new Control[] { c, n, ok, cancel });
                    f.AcceptButton = ok; f.CancelButton = cancel;
                    bool chosen = f.ShowDialog() == DialogResult.OK && n.Text != "";
                    chosenCode = c.SelectedItem as string; name = n.Text;
                    return chosen;
                }
            }
        }

        public partial class Model
        {
            public override int ImportAXS(string FileName, ref RAXSimportParameters Parameters)
            {
                ModelData s;
                try { s = ModelData.Load(FileName); }
                catch (Exception) { return (int)EModelError.meFileNotExists; }
                var d = Data;
                var p = Parameters;
                if (p.IgnoreDesignCode == ELongBoolean.lbFalse && s.NationalDesignCode != d.NationalDesignCode) return 0;
                double tol = Math.Max(p.CheckTolerance, P015.Tol);
                var nodes = s.Nodes.Select(n =>
                {
                    n.X += p.Place.x; n.Y += p.Place.y; n.Z += p.Place.z;
                    int k = d.Nodes.FindIndex(m => P015.Dist(P015.V(m), P015.V(n)) <= tol);
                    if (k >= 0) return k + 1;
                    n.UID = 0;
                    d.Nodes.Add(n);
                    return d.Nodes.Count;
                }).ToArray();
                var materials = P001.ByName(d.Materials, s.Materials);
                var sections = P001.ByName(d.CrossSections, s.CrossSections);
                int refs = d.References.Count;
                d.References.AddRange(s.References);
                int R(int r) => r > 0 ? refs + r : 0;
                var lines = s.Lines.Select(l =>
                {
                    l.Node1 = P001.M(nodes, l.Node1); l.Node2 = P001.M(nodes, l.Node2);
                    int k = d.Lines.FindIndex(m => m.Node1 == l.Node1 && m.Node2 == l.Node2 || m.Node1 == l.Node2 && m.Node2 == l.Node1);
                    if (k >= 0) return k + 1;
                    l.UID = 0; l.Reference = R(l.Reference); l.MaterialId = P001.M(materials, l.MaterialId);
                    l.StartCrossSectionId = P001.M(sections, l.StartCrossSectionId); l.EndCrossSectionId = P001.M(sections, l.EndCrossSectionId);
                    d.Lines.Add(l);
                    return d.Lines.Count;
                }).ToArray();
                var domains = s.Domains.Select(x =>
                {
                    x.Lines = x.Lines.Select(i => P001.M(lines, i)).ToArray();
                    x.UID = 0;
                    if (x.Extra != null && x.Extra.TryGetValue("Material", out var m)) x.Extra["Material"] = P001.M(materials, (int)m);
                    d.Domains.Add(x);
                    return d.Domains.Count;
                }).ToArray();
                RElementStiffnessParams Calc(RElementStiffnessParams c) { c.MaterialId = P001.M(materials, c.MaterialId); return c; }
                RColumnStiffnessParams Column(RColumnStiffnessParams c) { c.CrossSectionID = P001.M(sections, c.CrossSectionID); c.CalcParams = Calc(c.CalcParams); return c; }
                foreach (var n in s.NodalSupports)
                {
                    n.Node = P001.M(nodes, n.Node); n.RefX = R(n.RefX); n.RefZ = R(n.RefZ);
                    n.Stiffness.Top = Column(n.Stiffness.Top); n.Stiffness.Bottom = Column(n.Stiffness.Bottom);
                    d.NodalSupports.Add(n);
                }
                foreach (var l in s.LineSupports)
                {
                    l.Line = P001.M(lines, l.Line); l.Domain = P001.M(domains, l.Domain);
                    l.Stiffness.Top.CalcParams = Calc(l.Stiffness.Top.CalcParams); l.Stiffness.Bottom.CalcParams = Calc(l.Stiffness.Bottom.CalcParams);
                    d.LineSupports.Add(l);
                }
                foreach (var e in s.EdgeConnections) { e.Line = P001.M(lines, e.Line); e.Domain = P001.M(domains, e.Domain); d.EdgeConnections.Add(e); }
                var cases = s.LoadCases.Select(c =>
                {
                    int k = p.MergeLoadCases != ELongBoolean.lbFalse ? d.LoadCases.FindIndex(x => x.Name == c.Name) : -1;
                    if (k >= 0) return k + 1;
                    c.UID = 0;
                    d.LoadCases.Add(c);
                    return d.LoadCases.Count;
                }).ToArray();
                foreach (var l in s.Loads)
                {
                    l.LoadCase = P001.M(cases, l.LoadCase);
                    l.Id = l.Element == "Node" ? P001.M(nodes, l.Id) : l.Element == "Line" ? P001.M(lines, l.Id) : l.Element == "Domain" ? P001.M(domains, l.Id) : l.Id;
                    d.Loads.Add(l);
                }
                Changed();
                return 1;
            }
        }

        public partial class Domains
        {
            /// <summary>A domain bounded by the given lines, with the surface attributes.</summary>
            public override int Add(Array LineIds, ref RSurfaceAttr SurfaceAttr)
            {
                var ids = new List<int>();
                foreach (var x in LineIds ?? new int[0]) ids.Add(Convert.ToInt32(x));
                if (ids.Count < 3 || ids.Any(i => !P003.In(D.Lines, i))) return (int)EDomainsError.deEmptyContour;
                if (!P003.In(D.Materials, SurfaceAttr.MaterialId)) return (int)ELineError.lneMaterialIndexOutOfBounds;
                D.Domains.Add(new DomainData { Name = "D" + (D.Domains.Count + 1), Lines = ids.ToArray() });
                return this[D.Domains.Count].SetSurfaceAttr(ref SurfaceAttr);
            }
        }

        public partial class Domain
        {
            public override int SetSurfaceAttr(ref RSurfaceAttr Value)
            {
                if (!P003.In(Model.Data.Materials, Value.MaterialId)) return (int)ELineError.lneMaterialIndexOutOfBounds;
                var x = P014.Extra(Data);
                x["Thickness"] = Value.Thickness; x["Material"] = Value.MaterialId; x["SurfaceType"] = Value.SurfaceType.ToString();
                Model.Changed();
                return Index;
            }
        }

        public partial class EdgeConnections
        {
            public override int Add(ref REdgeConnectionRec EdgeConnectionRec)
            {
                var r = EdgeConnectionRec;
                if (!P003.In(Model.Data.Lines, r.LineId)) return (int)EEdgeConnectionError.eceLineIndexOutOfBounds;
                if (!P003.In(Model.Data.Domains, r.DomainId)) return (int)EEdgeConnectionError.eceDomainIndexOutOfBounds;
                E.Add(new EdgeConnectionData { Name = "Edge connection " + (E.Count + 1), Line = r.LineId, Domain = r.DomainId, Kx = r.Stiffnesses.x, Kxx = r.Stiffnesses.xx });
                Model.Changed();
                return E.Count;
            }
        }

        public partial class NodalSupports
        {
            public override int Delete(int Index)
            {
                if (!P003.In(S, Index)) return (int)ENodesSupportsError.nseNodeIndexOutOfBounds;
                S.RemoveAt(Index - 1);
                Model.Changed();
                return Index;
            }
        }

        public partial class LineSupports
        {
            public override int Delete(int Index)
            {
                if (!P003.In(S, Index)) return (int)ESupportError.seLineIndexOutOfBounds;
                S.RemoveAt(Index - 1);
                Model.Changed();
                return Index;
            }
        }

        public partial class Line
        {
            public override int SetStartReleases(ref RReleases Releases) { Data.StartReleases = Releases; Model.Changed(); return Index; }
            public override int SetEndReleases(ref RReleases Releases) { Data.EndReleases = Releases; Model.Changed(); return Index; }
            public override int Reference { get => Data.Reference; set { Data.Reference = value; Model.Changed(); } }
            /// <summary>The line runs the other way: its ends (with their releases and sections) change places.</summary>
            public override int ChangeLocalDirection()
            {
                var l = Data;
                (l.Node1, l.Node2) = (l.Node2, l.Node1);
                (l.StartReleases, l.EndReleases) = (l.EndReleases, l.StartReleases);
                (l.StartCrossSectionId, l.EndCrossSectionId) = (l.EndCrossSectionId, l.StartCrossSectionId);
                Model.Changed();
                return Index;
            }
        }

        public partial class Materials
        {
            static readonly string[] ConcreteGrades = { "C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60" };
            /// <summary>
            /// NationalDesignCodes and MaterialTypes are ignored in this stub, which always offers
            /// the fixed concrete grades above. AxisVM's library dialog instead lists materials of
            /// the given codes and types.
            /// </summary>
            public override int AddFromDialog_vb(ref Array NationalDesignCodes, ref Array MaterialTypes)
            {
                if (!P001.Ask("Material library", Enum.GetNames(typeof(ENationalDesignCode)), Model.Data.NationalDesignCode.ToString(), ConcreteGrades, out var code, out var name)) return 0;
                return AddFromCatalog((ENationalDesignCode)Enum.Parse(typeof(ENationalDesignCode), code), name);
            }
        }

        public partial class CrossSections
        {
            /// <summary>
            /// CrossSectionBasicTypes, CrossSectionShapes and CatalogFileNames are ignored in this
            /// stub, which lists every section of the model's CrossSectionCatalog. AxisVM's dialog
            /// instead offers catalogue sections of the given types and shapes.
            /// </summary>
            public override int AddFromDialog_vb(int CrossSectionBasicTypes, int CrossSectionShapes, ref Array CatalogFileNames)
            {
                if (!P001.Ask("Cross-section library", null, null, Model.Data.CrossSectionCatalog.Select(x => x.Name), out _, out var name)) return 0;
                return AddFromCatalog(ECrossSectionShape.cssAll, name);
            }
        }
    }
}
