// Stand-in for AxisVM's storeys of a model (AxisVM.AxisVMStoreysClass).
using System.Collections.Generic;
using AxisVM;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class Storeys : AxisVMStoreysClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            Storeys storeys;
            public override AxisVMStoreys Storeys => storeys ??= StandIn.New<Storeys>(s => s.Model = this);
        }
    }

    public partial class ModelData { public List<StoreyData> Storeys = new List<StoreyData>(); }

    public partial class StoreyData : ItemData
    {
        public double Z;
        protected override string Describe() => $" z = {Z}";
    }
}
