// Stand-in for AxisVM's analysis runner of a model (results cannot be computed here: they are input data of the model file) (AxisVM.AxisVMCalculationClass).
using AxisVM;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class Calculation : AxisVMCalculationClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            Calculation calculation;
            public override AxisVMCalculation Calculation => calculation ??= StandIn.New<Calculation>(s => s.Model = this);
        }
    }
}
