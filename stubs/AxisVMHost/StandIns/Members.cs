// Stand-in for AxisVM's structural members (chains of lines) of a model (AxisVM.AxisVMMembersClass).
using System.Collections.Generic;
using AxisVM;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class Members : AxisVMMembersClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            Members members;
            public override AxisVMMembers Members => members ??= StandIn.New<Members>(s => s.Model = this);
        }
    }

    public partial class ModelData { public List<MemberData> Members = new List<MemberData>(); }

    public partial class MemberData : ItemData
    {
        public int[] Lines = new int[0]; public int Material, CrossSection;
        protected override string Describe() => " lines " + string.Join(", ", Lines);
    }
}
