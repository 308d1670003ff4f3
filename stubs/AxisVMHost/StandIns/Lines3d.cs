// Stand-in for AxisVM's list of 3D geometry lines (AxisVM.AxisVMLines3dClass), also what `New AxisVMLines3dClass()` gives.
using System.Collections.Generic;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Lines3d : AxisVMLines3dClass
    {
        List<RLine3d> items;
        public List<RLine3d> Items => items ??= new List<RLine3d>();

        public override int Add(ref RLine3d Item) { Items.Add(Item); return Items.Count; }
        public override void Clear() => Items.Clear();
    }
}
