// Stand-in for the members of AxisVM's model that part 025 (DRAVOLIO, quantity take-off) calls beside the shared ones:
// the custom parts ("details") and their folders (AxisVM.AxisVMCustomPartsClass, AxisVMCustomPartFolderClass), slab and
// other domains and their hole areas, the kind and volume of a line, and the outer perimeter of a cross section.
// Model data used (beside HOST.md's and P003/P004/P005/P014/P015's): "CustomParts" [{Name, Folder: "A/B" ("" is the
// root folder), Domains: [...], Lines: [...]}] (the folders are the ones the parts name, in order); domains {Holes};
// lines {LineType, StartCrossSectionId}; cross sections {aX (area), Polygons (outline, the first is the outer one)}.
using System;
using System.Collections.Generic;
using System.Linq;
using AxisVM;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData { public List<CustomPartData> CustomParts = new List<CustomPartData>(); }

    public partial class CustomPartData : ItemData
    {
        public string Folder = "";
        public int[] Domains = new int[0], Lines = new int[0];
        protected override string Describe() => $" in \"{Folder}\": domains {string.Join(", ", Domains)}; lines {string.Join(", ", Lines)}";
    }

    namespace StandIns
    {
        public partial class Model
        {
            CustomParts customParts;
            public override AxisVMCustomParts CustomParts => customParts ??= StandIn.New<CustomParts>(s => s.Model = this);
        }

        public partial class CustomParts : AxisVMCustomPartsClass
        {
            internal Model Model;
            internal List<CustomPartData> P => Model.Data.CustomParts;
            public override int get_PartCount() => P.Count;
            public override string get_Name(int PartId) => P[PartId - 1].Name;
            public override AxisVMCustomPartFolder get_CustomPartFolders() => StandIn.New<CustomPartFolder>(f => { f.Parts = this; f.Path = ""; });
            public override int GetPart(int PartId, ref Array PartItems)
            {
                var p = P[PartId - 1];
                PartItems = StandIn.Array1(p.Domains.Select(d => new RPartItem { ItemType = EPartItemType.pitDomain, Id = d })
                    .Concat(p.Lines.Select(l => new RPartItem { ItemType = EPartItemType.pitLine, Id = l })).ToList());
                return PartItems.Length;
            }
        }

        public partial class CustomPartFolder : AxisVMCustomPartFolderClass
        {
            internal CustomParts Parts;
            internal string Path;
            string Prefix => Path == "" ? "" : Path + "/";
            List<string> Sub => Parts.P.Where(p => p.Folder.StartsWith(Prefix) && p.Folder.Length > Prefix.Length)
                .Select(p => p.Folder.Substring(Prefix.Length).Split('/')[0]).Distinct().ToList();
            List<int> Own => Enumerable.Range(1, Parts.P.Count).Where(i => Parts.P[i - 1].Folder == Path).ToList();
            public override int get_SublevelCount() => Sub.Count;
            public override int get_PartItemsCount() => Own.Count;
            public override string get_Name() => Path.Split('/').Last();
            public override AxisVMCustomPartFolder get_SubFolder(int SubFolderIndex) => StandIn.New<CustomPartFolder>(f => { f.Parts = Parts; f.Path = Prefix + Sub[SubFolderIndex - 1]; });
            public override int get_PartId(int PartIndex) => Own[PartIndex - 1];
        }

        public partial class Domain
        {
            public override ELongBoolean IsSlab => StandIn.Bool(P003.IsSlab(Model.Data, Data));
            public override ELongBoolean IsOtherType => StandIn.Bool(!P003.IsSlab(Model.Data, Data) && !P003.IsWall(Model.Data, Data));
            public override double get_HoleArea(int HoleIndex) => P003.Area(P003.Contour(Model.Data, new DomainData { Lines = Holes[HoleIndex - 1] }));
        }

        public partial class Line
        {
            NodeData N(int i) => Model.Data.Nodes[i - 1];
            bool Horizontal => Math.Abs(N(Data.Node1).Z - N(Data.Node2).Z) < 1e-6;
            bool Upright => !Horizontal && Math.Abs(N(Data.Node1).X - N(Data.Node2).X) < 1e-6 && Math.Abs(N(Data.Node1).Y - N(Data.Node2).Y) < 1e-6;
            public override ELongBoolean IsBeam => StandIn.Bool(Horizontal);
            public override ELongBoolean IsColumn => StandIn.Bool(Upright);
            public override ELongBoolean IsOtherType => StandIn.Bool(!Horizontal && !Upright);
            public override double Volume => P003.In(Model.Data.CrossSections, Data.StartCrossSectionId) ? P003.X(Model.Data.CrossSections[Data.StartCrossSectionId - 1], "aX") * Length : 0;
        }

        public partial class CrossSection
        {
            public override double OuterPerimeter
            {
                get
                {
                    var p = (Data.Extra != null && Data.Extra.TryGetValue("Polygons", out var v) ? (JArray)v : new JArray()).FirstOrDefault();
                    if (p == null) return 0;
                    var pts = p.Select(x => (y: (double)x[0], z: (double)x[1])).ToList();
                    return pts.Select((a, i) => Math.Sqrt(Math.Pow(pts[(i + 1) % pts.Count].y - a.y, 2) + Math.Pow(pts[(i + 1) % pts.Count].z - a.z, 2))).Sum();
                }
            }
        }
    }
}
