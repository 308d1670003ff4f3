// Stand-in for AxisVM's nodes of a model (AxisVM.AxisVMNodesClass), read from the model data.
using System;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Nodes : AxisVMNodesClass
    {
        internal Model Model;
        /// <summary>
        /// An Index outside 1..Count throws from the list indexer in this stub, unlike AxisVM,
        /// which answers with a negative error code.
        /// </summary>
        NodeData Node(int i) => Model.Data.Nodes[i - 1];

        public override int Count => Model.Data.Nodes.Count;
        public override int GetNode(int Index, ref RNode Value)
        {
            var n = Node(Index);
            Value.x = n.X; Value.y = n.Y; Value.z = n.Z;
            return Index;
        }
        public override int GetNodeCoord(int Index, ref RPoint3d Value)
        {
            var n = Node(Index);
            Value.x = n.X; Value.y = n.Y; Value.z = n.Z;
            return Index;
        }
        public override int GetSelectedItemIds(out Array ItemIds) => StandIn.SelectedIds(Model.Data.Nodes, out ItemIds);
        public override int SelectAll(ELongBoolean Select) => StandIn.SelectAll(Model.Data.Nodes, Select);
    }
}
