// Stand-in for one line of an AxisVM model (AxisVM.AxisVMLineClass), as Lines(i) gives it.
using System;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Line : AxisVMLineClass
    {
        internal Model Model;
        internal int Index;
        LineData Data => Model.Data.Lines[Index - 1];

        public override int StartNode => Data.Node1;
        public override int EndNode => Data.Node2;
        public override double Length
        {
            get
            {
                NodeData a = Model.Data.Nodes[Data.Node1 - 1], b = Model.Data.Nodes[Data.Node2 - 1];
                return Math.Sqrt((b.X - a.X) * (b.X - a.X) + (b.Y - a.Y) * (b.Y - a.Y) + (b.Z - a.Z) * (b.Z - a.Z));
            }
        }
    }
}
