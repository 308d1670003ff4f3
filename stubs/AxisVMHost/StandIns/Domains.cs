// Stand-in for AxisVM's domains of a model (AxisVM.AxisVMDomainsClass), read from the model data.
using System;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Domains : AxisVMDomainsClass
    {
        internal Model Model;

        public override int Count => Model.Data.Domains.Count;
        public override AxisVMDomain this[int Index] => StandIn.New<Domain>(d => { d.Model = Model; d.Index = Index; });
        public override ELongBoolean get_Selected(int Index) => StandIn.Bool(Model.Data.Domains[Index - 1].Selected);
        public override void set_Selected(int Index, ELongBoolean Value) => Model.Data.Domains[Index - 1].Selected = Value != ELongBoolean.lbFalse;
        public override int GetSelectedItemIds(out Array ItemIds) => StandIn.SelectedIds(Model.Data.Domains, out ItemIds);
    }
}
