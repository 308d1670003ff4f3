// Stand-in for AxisVM's load groups of a model (AxisVM.AxisVMLoadGroupsClass).
using System.Collections.Generic;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class LoadGroups : AxisVMLoadGroupsClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            LoadGroups loadGroups;
            public override AxisVMLoadGroups LoadGroups => loadGroups ??= StandIn.New<LoadGroups>(s => s.Model = this);
        }
    }

    public partial class ModelData { public List<LoadGroupData> LoadGroups = new List<LoadGroupData>(); }

    public partial class LoadGroupData : ItemData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ELoadGroupType Type;
        protected override string Describe() => " " + Type;
    }
}
