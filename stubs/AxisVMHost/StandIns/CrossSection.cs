// Stand-in for one cross section of an AxisVM model (AxisVM.AxisVMCrossSectionClass), as CrossSections(i) gives it.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class CrossSection : AxisVMCrossSectionClass
    {
        internal Model Model;
        internal int Index;
        public ItemData Data => Model.Data.CrossSections[Index - 1];
    }
}
