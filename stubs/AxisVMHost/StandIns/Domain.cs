// Stand-in for one domain of an AxisVM model (AxisVM.AxisVMDomainClass), as Domains(i) gives it.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Domain : AxisVMDomainClass
    {
        internal Model Model;
        internal int Index;
        public DomainData Data => Model.Data.Domains[Index - 1];
    }
}
