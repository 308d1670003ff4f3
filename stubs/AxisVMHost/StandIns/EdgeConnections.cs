// Stand-in for AxisVM's edge connections of a model (AxisVM.AxisVMEdgeConnectionsClass).
using System.Collections.Generic;
using AxisVM;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class EdgeConnections : AxisVMEdgeConnectionsClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            EdgeConnections edgeConnections;
            public override AxisVMEdgeConnections EdgeConnections => edgeConnections ??= StandIn.New<EdgeConnections>(s => s.Model = this);
        }
    }

    public partial class ModelData { public List<EdgeConnectionData> EdgeConnections = new List<EdgeConnectionData>(); }

    public partial class EdgeConnectionData : ItemData
    {
        public int Line, Domain; public double Kx;
        protected override string Describe() => $" line {Line} of domain {Domain}";
    }
}
