// Stand-in for AxisVM's load cases of a model (AxisVM.AxisVMLoadCasesClass), read from the model data.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class LoadCases : AxisVMLoadCasesClass
    {
        internal Model Model;

        public override int Count => Model.Data.LoadCases.Count;
        public override ELoadCaseType get_LoadCaseType(int Index) => P003.In(Model.Data.LoadCases, Index) ? Model.Data.LoadCases[Index - 1].Type : (ELoadCaseType)P003.OutOfRange;
    }
}
