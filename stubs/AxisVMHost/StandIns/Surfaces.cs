// Stand-in for AxisVM's surface elements of a model (AxisVM.AxisVMSurfacesClass).
using AxisVM;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class Surfaces : AxisVMSurfacesClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            Surfaces surfaces;
            public override AxisVMSurfaces Surfaces => surfaces ??= StandIn.New<Surfaces>(s => s.Model = this);
        }
    }
}
