// Stand-in for AxisVM's seismic storeys of a model and their sensitivity results (input data of the model file) (AxisVM.AxisVMSeismicStoreysClass).
using System.Collections.Generic;
using AxisVM;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class SeismicStoreys : AxisVMSeismicStoreysClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            SeismicStoreys seismicStoreys;
            public override AxisVMSeismicStoreys SeismicStoreys => seismicStoreys ??= StandIn.New<SeismicStoreys>(s => s.Model = this);
        }
    }

    public partial class ModelData { public List<SeismicStoreyData> SeismicStoreys = new List<SeismicStoreyData>(); }

    public partial class SeismicStoreyData : ItemData
    {
        public double Gm_x, Gm_y, S_x, S_y;
        protected override string Describe() => "";
    }
}
