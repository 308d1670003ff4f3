// Stand-in for AxisVM's load combinations of a model (AxisVM.AxisVMLoadCombinationsClass).
using System.Collections.Generic;
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class LoadCombinations : AxisVMLoadCombinationsClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            LoadCombinations loadCombinations;
            public override AxisVMLoadCombinations LoadCombinations => loadCombinations ??= StandIn.New<LoadCombinations>(s => s.Model = this);
        }
    }

    public partial class ModelData { public List<CombinationData> LoadCombinations = new List<CombinationData>(); }

    public partial class CombinationData : ItemData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ECombinationType Type; public int UID; public double[] Factors = new double[0]; public int[] LoadCases = new int[0];
        protected override string Describe() => " " + Type + ": " + string.Join(" + ", Factors.Select((f, i) => f + " x case " + LoadCases[i]));
    }
}
