// Stand-in for one material of an AxisVM model (AxisVM.AxisVMMaterialClass), as Materials(i) gives it.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Material : AxisVMMaterialClass
    {
        internal Model Model;
        internal int Index;
        public ItemData Data => Model.Data.Materials[Index - 1];
    }
}
