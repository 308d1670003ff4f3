// Stand-in for the members of AxisVM's nodes and domains that part 006 (VALNEVO Nodes) calls beside the shared ones:
// a node's coordinates written back into the model data, and a domain's name.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Nodes
    {
        public override int SetNode(int Index, ref RNode Value)
        {
            var n = Node(Index);
            n.X = Value.x; n.Y = Value.y; n.Z = Value.z;
            return Index;
        }
    }

    public partial class Domain
    {
        public override string Name => Data.Name;
    }
}
