// Stand-in for AxisVM's object factory (AxisVM.AxisVMObjectCreatorClass).
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class ObjectCreator : AxisVMObjectCreatorClass
    {
        public override AxisVMLines3d NewLines3d() => StandIn.New<Lines3d>();
    }
}
