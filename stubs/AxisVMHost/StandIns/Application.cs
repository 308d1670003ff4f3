// Stand-in for AxisVM's application object (AxisVM.AxisVMApplicationClass) that the loaders hand to the plug-ins.
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Application : AxisVMApplicationClass
    {
        public const string StandInVersion = "19.0.0 (stand-in)";
        internal MainForm Form;
        Models models;
        Catalog catalog;
        ObjectCreator creator;
        ELongBoolean askClose, askSave, closeOnLast;
        EApplicationClose close;
        EMainFormTab tab;

        public static Application Create() => StandIn.New<Application>();

        public Model Model => ((Models)Models).Model;
        public override AxisVMModels Models => models ??= StandIn.New<Models>(m => m.App = this);
        public override AxisVMCatalog Catalog => catalog ??= StandIn.New<Catalog>();
        public override AxisVMObjectCreator ObjectCreator => creator ??= StandIn.New<ObjectCreator>();
        public override string Version => StandInVersion;
        public override string FullExePath => Program.ExePath;
        public override ELongBoolean Loaded => ELongBoolean.lbTrue;
        public override int LibraryMajorVersion => 19;
        public override int LibraryMinorVersion => 0;

        /// <summary>AxisVM's window is the host's main form.</summary>
        public override ELongBoolean Visible
        {
            get => StandIn.Bool(Form != null && Form.Visible);
            set => Form?.OnUi(() => Form.Visible = value != ELongBoolean.lbFalse);
        }
        public override ELongBoolean AskCloseOnLastReleased { get => askClose; set => askClose = value; }
        public override ELongBoolean AskSaveOnLastReleased { get => askSave; set => askSave = value; }
        public override ELongBoolean CloseOnLastReleased { get => closeOnLast; set => closeOnLast = value; }
        public override EApplicationClose ApplicationClose { get => close; set => close = value; }
        public override EMainFormTab MainFormTab { get => tab; set => tab = value; }
    }
}
