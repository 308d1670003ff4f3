// Stand-in for AxisVM's program settings (AxisVM.AxisVMSettingsClass); the language is kept with the model data.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Settings : AxisVMSettingsClass
    {
        internal Model Model;
        public override ELanguage ProgramLanguage { get => Model.Data.ProgramLanguage; set => Model.Data.ProgramLanguage = value; }
    }
}
