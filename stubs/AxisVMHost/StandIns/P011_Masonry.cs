// Stand-in for the members of AxisVM's model that part 011 (VALNEVO Masonry: non-load-bearing walls as line loads)
// calls beside the shared ones and 003's: domain UIDs, deleting domains and meshes, the gravity setting, domain
// polyline loads, deleting loads and bringing the main window to the front.
// Model data used (beside HOST.md's and P003_ERS.cs's): domains {UID, Mesh (present: the domain is meshed)},
// "Gravity" [m/s2] (AxisVM's default 9.81 when absent); a polyline load is written as {Type: "LoadDomainPolyLine",
// Values: px1, px2, py1, py2, pz1, pz2, pm1, pm2, Nx, Ny, Nz, DistributionType, Polygon: [[x,y,z],...]}.
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class DomainData { [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public int UID; }

    namespace StandIns
    {
        public partial class Application
        {
            public override int BringToFront() { Form?.OnUi(() => Form.BringToFront()); return 0; }
        }

        public partial class Settings
        {
            public override int GetGravity(out RPoint3d Direction, out double Gravity)
            {
                Direction = new RPoint3d { z = -1 };
                Gravity = Model.Data.Extra != null && Model.Data.Extra.TryGetValue("Gravity", out var g) ? (double)g : 9.81;
                return 1;
            }
        }

        public partial class Domains
        {
            const int DomainOutOfRange = (int)ELoadsError.leDomainIndexOutOfBounds;
            int Uid(int i)
            {
                if (D.Domains[i - 1].UID == 0) D.Domains[i - 1].UID = P003.NewUid(D.Domains.Select(x => x.UID));
                return D.Domains[i - 1].UID;
            }
            public override int get_UID(int Index) => P003.In(D.Domains, Index) ? Uid(Index) : DomainOutOfRange;
            public override int get_IndexOfUID(int UID)
            {
                for (int i = 1; i <= D.Domains.Count; i++) if (Uid(i) == UID) return i;
                return DomainOutOfRange;
            }
            /// <summary>Deletes the domain with the loads on it; the domains after it move up one place.</summary>
            public override int Delete(int Index)
            {
                if (!P003.In(D.Domains, Index)) return DomainOutOfRange;
                D.Domains.RemoveAt(Index - 1);
                D.Loads.RemoveAll(l => l.Element == "Domain" && l.Id == Index);
                foreach (var l in D.Loads) if (l.Element == "Domain" && l.Id > Index) l.Id--;
                Model.Changed();
                return Index;
            }
            public override int DeleteAllMeshes()
            {
                int n = D.Domains.Count(x => x.Extra != null && x.Extra.Remove("Mesh"));
                Model.Changed();
                return n;
            }
        }

        public partial class Domain
        {
            public override int DeleteMesh()
            {
                bool had = Data.Extra != null && Data.Extra.Remove("Mesh");
                Model.Changed();
                return had ? Index : 0;
            }
        }

        public partial class Loads
        {
            public override int Delete(int Index)
            {
                if (!P003.In(L, Index)) return P003.OutOfRange;
                L.RemoveAt(Index - 1);
                Model.Changed();
                return Index;
            }
            /// <summary>A line load along the polyline (its lines in order), in whichever domain it lies.</summary>
            public override int AddDomainPolyLine(AxisVMLines3d LoadPoly, ref RLoadDomainPolyLine Data)
            {
                if (!P003.In(Model.Data.LoadCases, Data.LoadCaseId)) return P003.OutOfRange;
                var polygon = new JArray();
                for (int i = 1; i <= LoadPoly.Count; i++)
                {
                    var ln = new RLine3d();
                    LoadPoly.GetItem(i, ref ln);
                    if (i == 1) polygon.Add(new JArray(ln.P1.x, ln.P1.y, ln.P1.z));
                    polygon.Add(new JArray(ln.P2.x, ln.P2.y, ln.P2.z));
                }
                L.Add(new LoadData
                {
                    Name = "Load " + (L.Count + 1), LoadCase = Data.LoadCaseId, Type = "LoadDomainPolyLine",
                    Values = new[] { Data.px1, Data.px2, Data.py1, Data.py2, Data.pz1, Data.pz2, Data.pm1, Data.pm2, Data.Nx, Data.Ny, Data.Nz },
                    Extra = new System.Collections.Generic.Dictionary<string, JToken> { ["DistributionType"] = Data.DistributionType.ToString(), ["Polygon"] = polygon }
                });
                Model.Changed();
                return L.Count;
            }
        }
    }
}
