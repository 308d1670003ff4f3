// Stand-in for AxisVM's cross sections of a model (AxisVM.AxisVMCrossSectionsClass), read from the model data.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class CrossSections : AxisVMCrossSectionsClass
    {
        internal Model Model;

        public override int Count => Model.Data.CrossSections.Count;
        public override AxisVMCrossSection this[int Index] => StandIn.New<CrossSection>(c => { c.Model = Model; c.Index = Index; });
    }
}
