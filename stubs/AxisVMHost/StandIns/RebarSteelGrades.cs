// Stand-in for AxisVM's rebar steel grades of a model (AxisVM.AxisVMRebarSteelGradesClass).
using System.Collections.Generic;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace AxisVMHost
{
    namespace StandIns
    {
        public partial class RebarSteelGrades : AxisVMRebarSteelGradesClass
        {
            internal Model Model;
        }

        public partial class Model
        {
            RebarSteelGrades rebarSteelGrades;
            public override AxisVMRebarSteelGrades RebarSteelGrades => rebarSteelGrades ??= StandIn.New<RebarSteelGrades>(s => s.Model = this);
        }
    }

    public partial class ModelData { public List<RebarSteelGradeData> RebarSteelGrades = new List<RebarSteelGradeData>(); }

    public partial class RebarSteelGradeData : ItemData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ENationalDesignCode NationalDesignCode; public double fsk, Epsuk, GammaS;
        protected override string Describe() => " " + NationalDesignCode;
    }
}
