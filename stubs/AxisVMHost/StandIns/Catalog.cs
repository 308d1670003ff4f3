// Stand-in for AxisVM's catalogue (AxisVM.AxisVMCatalogClass). The code -84542731 answers with the licence data of a
// current AxisVM with a dongle in normal mode: (1) dongle number, (2) licensee, (3) mode. The stand-in has no
// material library, so other design codes give no names.
using System;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Catalog : AxisVMCatalogClass
    {
        public const int LicenceCode = -84542731;
        public const string Dongle = "1000", Licensee = "Stand-in licensee", NormalMode = "1";

        public override int GetMaterialNames(ENationalDesignCode DesignCode, out Array Names)
        {
            Names = StandIn.Array1((int)DesignCode == LicenceCode ? new[] { Dongle, Licensee, NormalMode } : new string[0]);
            return Names.Length;
        }
    }
}
