// Stand-in for the parts of AxisVM that part 002 (RENVEFEN, virtual beams and section segments) calls beside the shared
// ones: references (vectors), virtual beams over domains, removing all sections, members made from lines (one member
// per line that is in none yet) with their end nodes, the member of a line, and the normal of a domain's plane.
// Model data used (beside HOST.md's, P003_ERS.cs's and P019_EVDELIX.cs's): "References" [RReference], "VirtualBeams"
// [{Name, Domains, Params}].
// Also the IDs of the sections a window shows: a window's "VisibleSections" [int] (none given: all).
using System;
using System.Collections.Generic;
using System.Linq;
using AxisVM;

namespace AxisVMHost
{
    public partial class ModelData
    {
        public List<RReference> References = new List<RReference>();
        public List<VirtualBeamData> VirtualBeams = new List<VirtualBeamData>();
    }

    public partial class WindowData
    {
        /// <summary>The IDs of the sections shown in the window; null: all.</summary>
        public int[] VisibleSections;
    }

    public partial class VirtualBeamData : ItemData
    {
        public int[] Domains = new int[0];
        public RVirtualBeamParams Params;
        protected override string Describe() => " domains " + string.Join(", ", Domains);
    }

    namespace StandIns
    {
        public partial class References : AxisVMReferencesClass
        {
            internal Model Model;
            List<RReference> R => Model.Data.References;
            public override int Count => R.Count;
            public override int Add(ref RReference Item) { R.Add(Item); return R.Count; }
            public override int GetItem(int Index, ref RReference Value)
            {
                if (!P003.In(R, Index)) return (int)EGeneralError.errIndexOutOfBounds;
                Value = R[Index - 1];
                return Index;
            }
        }

        public partial class VirtualBeams : AxisVMVirtualBeamsClass
        {
            internal Model Model;
            List<VirtualBeamData> V => Model.Data.VirtualBeams;
            public override int Clear() { int n = V.Count; V.Clear(); Model.Changed(); return n; }

            /// <summary>A virtual beam over the domains. Domains already in another beam: an error, taken out of it
            /// (no duplication; a beam left without domains goes), or kept in both (duplication).</summary>
            public override int AddNewVirtualBeam(ref Array DomainIds, EVBDomainsDuplicateMode DuplicateMode, ref RVirtualBeamParams VirtualBeamParams)
            {
                var ids = new List<int>();
                foreach (var x in DomainIds ?? new int[0]) ids.Add(Convert.ToInt32(x));
                if (ids.Count == 0) return (int)EVirtualBeamError.vbeDomainListIsEmpty;
                if (ids.Any(i => !P003.In(Model.Data.Domains, i))) return (int)EVirtualBeamError.vbeDomainIndexOutOfBounds;
                var name = VirtualBeamParams.Name;
                if (V.Any(v => v.Name == name)) return (int)EGeneralError.errInvalidName;
                var shared = V.Where(v => v.Domains.Intersect(ids).Any()).ToList();
                if (shared.Count > 0 && DuplicateMode == EVBDomainsDuplicateMode.ddmDuplicationError) return (int)EVirtualBeamError.vbeDuplication;
                if (DuplicateMode == EVBDomainsDuplicateMode.ddmNoDuplication)
                    foreach (var v in shared) v.Domains = v.Domains.Except(ids).ToArray();
                V.RemoveAll(v => v.Domains.Length == 0);
                V.Add(new VirtualBeamData { Name = name, Domains = ids.ToArray(), Params = VirtualBeamParams });
                Model.Changed();
                return V.Count;
            }
            public override int SetVirtualBeamParams(int Index, ref RVirtualBeamParams VirtualBeamParams)
            {
                if (!P003.In(V, Index)) return (int)EVirtualBeamError.vbeInvalidParameters;
                V[Index - 1].Params = VirtualBeamParams;
                V[Index - 1].Name = VirtualBeamParams.Name;
                return Index;
            }
        }

        public partial class Windows
        {
            /// <summary>The IDs of the sections window Index shows (1-based array); returns their number.</summary>
            public override int GetVisibleSectionIDs(int Index, out Array SectionIds)
            {
                SectionIds = null;
                if (Index < 1 || Index > Count) return 0;
                var ids = List[Index - 1].VisibleSections ?? Enumerable.Range(1, Model.Data.Sections.Count).ToArray();
                SectionIds = StandIn.Array1(ids);
                return ids.Length;
            }
            /// <summary>Window Index shows these sections only (none for an empty or missing array).</summary>
            public override int SetVisibleSectionIDs(int Index, ref Array SectionIds)
            {
                if (Index < 1 || Index > Count) return 0;
                var ids = new List<int>();
                foreach (var x in SectionIds ?? new int[0]) ids.Add(Convert.ToInt32(x));
                List[Index - 1].VisibleSections = ids.ToArray();
                return ids.Count;
            }
        }

        public partial class Model
        {
            References references;
            VirtualBeams virtualBeams;
            public override AxisVMReferences References => references ??= StandIn.New<References>(s => s.Model = this);
            public override AxisVMVirtualBeams VirtualBeams => virtualBeams ??= StandIn.New<VirtualBeams>(s => s.Model = this);
        }

        public partial class Sections
        {
            public override int Clear() { int n = S.Count; S.Clear(); Model.Changed(); return n; }
        }

        public partial class Members
        {
            /// <summary>Each of the lines that is in no member yet becomes a member of its own; returns the number made.</summary>
            public override int Add(Array LineIds)
            {
                int n = 0;
                foreach (var x in LineIds ?? new int[0])
                {
                    int id = Convert.ToInt32(x);
                    if (!P003.In(Model.Data.Lines, id) || Model.Data.Members.Any(m => m.Lines.Contains(id))) continue;
                    Model.Data.Members.Add(new MemberData { Name = "M" + (Model.Data.Members.Count + 1), Lines = new[] { id } });
                    n++;
                }
                Model.Changed();
                return n;
            }
        }

        public partial class Member
        {
            public override int StartNode => Model.Data.Lines[Data.Lines.First() - 1].Node1;
            public override int EndNode => Model.Data.Lines[Data.Lines.Last() - 1].Node2;
        }

        public partial class Line
        {
            /// <summary>The member the line belongs to, 0 for none.</summary>
            public override int MemberID => Model.Data.Members.FindIndex(m => m.Lines.Contains(Index)) + 1;
        }

        public partial class Domain
        {
            /// <summary>The unit normal of the domain's plane, from its contour in order (Newell).</summary>
            public override int GetNormalVector(ref RPoint3d Value)
            {
                var c = P003.Contour(Model.Data, Data);
                double x = 0, y = 0, z = 0;
                for (int i = 0; i < c.Count; i++)
                {
                    NodeData a = c[i], b = c[(i + 1) % c.Count];
                    x += (a.Y - b.Y) * (a.Z + b.Z); y += (a.Z - b.Z) * (a.X + b.X); z += (a.X - b.X) * (a.Y + b.Y);
                }
                double l = Math.Sqrt(x * x + y * y + z * z);
                if (l == 0) return (int)EDomainsError.deEmptyContour;
                Value = new RPoint3d { x = x / l, y = y / l, z = z / l };
                return Index;
            }
        }
    }
}
