// Stand-in for AxisVM's analysis results of a model, read from the model file's Results (AxisVM.AxisVMResultsClass).
using AxisVM;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class Results : AxisVMResultsClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            Results results;
            public override AxisVMResults Results => results ??= StandIn.New<Results>(s => s.Model = this);
        }
    }
}
