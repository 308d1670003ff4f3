// Stand-in for AxisVM's lines of a model (AxisVM.AxisVMLinesClass), read from the model data.
using System;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Lines : AxisVMLinesClass
    {
        internal Model Model;

        public override int Count => Model.Data.Lines.Count;
        public override AxisVMLine this[int Index] => StandIn.New<Line>(l => { l.Model = Model; l.Index = Index; });
        public override ELongBoolean get_Selected(int Index) => StandIn.Bool(Model.Data.Lines[Index - 1].Selected);
        public override void set_Selected(int Index, ELongBoolean Value) => Model.Data.Lines[Index - 1].Selected = Value != ELongBoolean.lbFalse;
        public override int GetSelectedItemIds(out Array ItemIds) => StandIn.SelectedIds(Model.Data.Lines, out ItemIds);
        public override int SelectAll(ELongBoolean Select) => StandIn.SelectAll(Model.Data.Lines, Select);
    }
}
