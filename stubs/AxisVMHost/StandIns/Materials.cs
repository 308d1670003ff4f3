// Stand-in for AxisVM's materials of a model (AxisVM.AxisVMMaterialsClass), read from the model data.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Materials : AxisVMMaterialsClass
    {
        internal Model Model;

        public override int Count => Model.Data.Materials.Count;
        public override AxisVMMaterial this[int Index] => StandIn.New<Material>(m => { m.Model = Model; m.Index = Index; });
    }
}
