// Stand-in for AxisVM's model file: the model as plain data, read from and written to JSON (whatever the file's
// extension). Results of an analysis cannot be computed here: they are input data of the file ("Results").
// Fields a class does not declare are kept in Extra and written back, so parts can add their own data.
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using Newtonsoft.Json.Linq;

namespace AxisVMHost
{
    public partial class ModelData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ELanguage ProgramLanguage;
        public List<NodeData> Nodes = new List<NodeData>();
        public List<LineData> Lines = new List<LineData>();
        public List<DomainData> Domains = new List<DomainData>();
        public List<LoadCaseData> LoadCases = new List<LoadCaseData>();
        public List<LoadData> Loads = new List<LoadData>();
        public List<ItemData> Materials = new List<ItemData>();
        public List<ItemData> CrossSections = new List<ItemData>();
        public JObject Results = new JObject();
        [JsonExtensionData] public IDictionary<string, JToken> Extra;

        public static ModelData Parse(string json) => JsonConvert.DeserializeObject<ModelData>(json) ?? new ModelData();
        public static ModelData Load(string file) => Parse(File.ReadAllText(file));
        public string ToJson(bool withResults = true)
        {
            var results = Results;
            if (!withResults) Results = null;
            try { return JsonConvert.SerializeObject(this, Formatting.Indented, new JsonSerializerSettings { NullValueHandling = NullValueHandling.Ignore }); }
            finally { Results = results; }
        }
        public void Save(string file, bool withResults) => File.WriteAllText(file, ToJson(withResults));

        /// <summary>The element lists by name, as the host shows them and selects them all: these 7, then each other list of
        /// elements that holds any (its name spaced: "LoadPanels" is "Load panels"), but the windows and the section catalogue.</summary>
        public IEnumerable<(string Name, IList<ItemData> Items)> Lists() => new (string, IList<ItemData>)[] {
            ("Nodes", Nodes.ConvertAll(x => (ItemData)x)), ("Lines", Lines.ConvertAll(x => (ItemData)x)),
            ("Domains", Domains.ConvertAll(x => (ItemData)x)), ("Load cases", LoadCases.ConvertAll(x => (ItemData)x)),
            ("Loads", Loads.ConvertAll(x => (ItemData)x)), ("Materials", Materials), ("Cross sections", CrossSections) }.Concat(
            from f in typeof(ModelData).GetFields() orderby f.Name
            where f.FieldType.IsGenericType && f.FieldType.GetGenericTypeDefinition() == typeof(List<>) && typeof(ItemData).IsAssignableFrom(f.FieldType.GetGenericArguments()[0])
                && !new[] { "Nodes", "Lines", "Domains", "LoadCases", "Loads", "Materials", "CrossSections", "Windows", "CrossSectionCatalog" }.Contains(f.Name)
            let items = ((IEnumerable)f.GetValue(this)).Cast<ItemData>().ToList() where items.Count > 0
            select (Regex.Replace(f.Name, "(?<=.)[A-Z]", m => " " + m.Value.ToLower()), (IList<ItemData>)items));
    }

    public partial class ItemData
    {
        public string Name;
        [JsonProperty(DefaultValueHandling = DefaultValueHandling.Ignore)] public bool Selected;
        [JsonExtensionData] public IDictionary<string, JToken> Extra;
        public override string ToString() => Name + Describe() + (Selected ? "   [selected]" : "");
        protected virtual string Describe() => "";
    }

    public partial class NodeData : ItemData
    {
        public double X, Y, Z;
        protected override string Describe() => $" ({X}, {Y}, {Z})";
    }

    public partial class LineData : ItemData
    {
        public int Node1, Node2;
        protected override string Describe() => $" node {Node1} - node {Node2}";
    }

    public partial class DomainData : ItemData
    {
        public int[] Lines = new int[0];
        protected override string Describe() => " lines " + string.Join(", ", Lines);
    }

    public partial class LoadCaseData : ItemData
    {
        [JsonConverter(typeof(StringEnumConverter))] public ELoadCaseType Type;
        protected override string Describe() => " " + Type;
    }

    public partial class LoadData : ItemData
    {
        public int LoadCase;
        public string Type, Element;
        public int Id;
        public double[] Values = new double[0];
        protected override string Describe() => $" {Type} on {Element} {Id} in load case {LoadCase}: " + string.Join(", ", Values);
    }
}
