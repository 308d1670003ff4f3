// Stand-in for the members of an AxisVM model that part 022 (VALNEVO reinforcement display) calls beside the shared
// ones: its windows, and fitting the active window to the model (the plan extent of its nodes).
using System.Linq;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Model
    {
        Windows windows;

        public override AxisVMWindows Windows => windows ??= StandIn.New<Windows>(s => s.Model = this);

        public override void FitInView()
        {
            var n = Data.Nodes;
            var r = n.Count == 0 ? new RWorldRectangle() : new RWorldRectangle { Left = n.Min(x => x.X), Right = n.Max(x => x.X), Bottom = n.Min(x => x.Y), Top = n.Max(x => x.Y) };
            ((Window)Windows.ActiveWindow).SetWorldRectangle(ref r);
        }
    }
}
