// Stand-in for the parts of AxisVM's model that part 020 (VALNEVO edge hinges) calls beside the shared ones: the spring
// parameters (AxisVM.AxisVMSpringParamsClass, AxisVMSpringParamClass) and adding, selecting and deleting edge connections.
// Model data used: "SpringParams" [{Name, Type, DOF, NN, Damping, K, KVib, C}]; edge connections {Line, Domain, Kx,
// Springs: [x, y, z, xx, yy, zz] (1-based spring parameter numbers)}.
using System.Collections.Generic;
using System.Linq;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace AxisVMHost
{
    public partial class ModelData { public List<SpringParamData> SpringParams = new List<SpringParamData>(); }

    public partial class SpringParamData : ItemData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ESpringParType Type;
        [JsonConverter(typeof(StringEnumConverter))] public ESpringParDOFType DOF;
        [JsonConverter(typeof(StringEnumConverter))] public ESpringParNNType NN;
        [JsonConverter(typeof(StringEnumConverter))] public ESpringParDampingType Damping;
        public double K, KVib, C;
        protected override string Describe() => $" {Type} {DOF} {NN} K = {K}, KVib = {KVib}, {Damping} C = {C}";

        public void Set(RSpringParam_V161 r) { Type = r.SpringType; DOF = r.DOFType; NN = r.NNType; Damping = r.DampingType; K = r.K; KVib = r.KVib; C = r.C; }
    }

    public partial class EdgeConnectionData { public int[] Springs; }

    namespace StandIns
    {
        public partial class Model
        {
            SpringParams springParams;
            public override AxisVMSpringParams SpringParams => springParams ??= StandIn.New<SpringParams>(s => s.Model = this);
        }

        public partial class SpringParams : AxisVMSpringParamsClass
        {
            internal Model Model;
            List<SpringParamData> P => Model.Data.SpringParams;

            /// <summary>0 when no parameter has this name.</summary>
            public override int IndexOfName(string Name) => P.FindIndex(p => p.Name == Name) + 1;
            public override int Add_V161(string Name, ref RSpringParam_V161 Value)
            {
                var p = new SpringParamData { Name = Name };
                p.Set(Value);
                P.Add(p);
                Model.Changed();
                return P.Count;
            }
            public override AxisVMSpringParam get_Item(int Index) => StandIn.New<SpringParam>(s => s.Data = P[Index - 1]);
        }

        public partial class SpringParam : AxisVMSpringParamClass
        {
            internal SpringParamData Data;
            public override RSpringParam_V161 FullRec_V161 { set => Data.Set(value); }
        }

        public partial class EdgeConnections
        {
            List<EdgeConnectionData> E => Model.Data.EdgeConnections;

            public override int SelectAll(ELongBoolean Select) => StandIn.SelectAll(E, Select);
            public override void set_Selected(int Index, ELongBoolean Value) => E[Index - 1].Selected = Value != ELongBoolean.lbFalse;
            public override int DeleteSelected()
            {
                int n = E.RemoveAll(e => e.Selected);
                Model.Changed();
                return n;
            }
            public override int Add_V172(ref REdgeConnectionRec_V172 EdgeConnectionRec)
            {
                var r = EdgeConnectionRec;
                if (r.LineId < 1 || r.LineId > Model.Data.Lines.Count) return (int)EEdgeConnectionError.eceLineIndexOutOfBounds;
                if (r.DomainId < 1 || r.DomainId > Model.Data.Domains.Count) return (int)EEdgeConnectionError.eceDomainIndexOutOfBounds;
                var s = r.SpringParamIndexes;
                var springs = new[] { s.x, s.y, s.z, s.xx, s.yy, s.zz };
                if (springs.Any(i => i < 0 || i > Model.Data.SpringParams.Count)) return (int)EEdgeConnectionError.eceSpringError;
                // Kx copies the x spring parameter's K when the connection is added, so a later
                // change to that parameter through FullRec_V161 does not reach it, while in AxisVM
                // the connection refers to the parameter itself.
                E.Add(new EdgeConnectionData { Line = r.LineId, Domain = r.DomainId, Springs = springs, Kx = s.x > 0 ? Model.Data.SpringParams[s.x - 1].K : 0 });
                Model.Changed();
                return E.Count;
            }
        }
    }
}
