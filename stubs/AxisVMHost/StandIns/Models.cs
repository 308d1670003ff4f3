// Stand-in for AxisVM's list of open models (AxisVM.AxisVMModelsClass): the host holds one model, Models(1).
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Models : AxisVMModelsClass
    {
        internal Application App;
        Model model;

        public Model Model => model ??= StandIn.New<Model>(m => m.App = App);
        public override int Count => 1;
        public override AxisVMModel this[int Index] => Index == 1 ? Model : null;
    }
}
