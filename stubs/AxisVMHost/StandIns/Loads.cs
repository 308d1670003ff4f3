// Stand-in for AxisVM's loads of a model (the loads themselves are ModelData.Loads) (AxisVM.AxisVMLoadsClass).
using AxisVM;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class Loads : AxisVMLoadsClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            Loads loads;
            public override AxisVMLoads Loads => loads ??= StandIn.New<Loads>(s => s.Model = this);
        }
    }
}
