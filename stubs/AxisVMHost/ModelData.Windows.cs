// Stand-in for the windows of an AxisVM model (what part 022 arranges): each window's place in the drawing area and what
// it shows, kept with the model data (a model file may list them; without, one window fills the area once asked for).
using System.Collections.Generic;
using AxisVM;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace AxisVMHost
{
    public partial class ModelData
    {
        public List<WindowData> Windows = new List<WindowData>();
        public int ActiveWindow = 1;
        public bool ShouldSerializeWindows() => Windows.Count > 0;
        public bool ShouldSerializeActiveWindow() => Windows.Count > 0;

        /// <summary>What the host shows beside the element lists: the windows, once there are any.</summary>
        public IEnumerable<(string Name, IList<ItemData> Items)> Views()
        {
            if (Windows.Count > 0) yield return ("Windows", Windows.ConvertAll(x => (ItemData)x));
        }
    }

    public partial class WindowData : ItemData
    {
        public const int AreaWidth = 800, AreaHeight = 600;
        public int Left, Top, Width = AreaWidth, Height = AreaHeight;
        [JsonConverter(typeof(StringEnumConverter))] public EDisplayMode DisplayMode;
        [JsonConverter(typeof(StringEnumConverter))] public EResultComponent ResultComponent;
        public int LoadCase;
        public int[] Sections;
        public bool ReinfDomain, ReinfParams;
        public RWorldRectangle World;
        // The rest of the display settings, kept while the host runs.
        [JsonIgnore] public RExtendedDisplayParameters_V153 Display;
        [JsonIgnore] public RShowSymbols Symbols;
        [JsonIgnore] public RShowLabels Labels;
        [JsonIgnore] public RShowSwitches Switches;

        public WindowData Copy() => (WindowData)MemberwiseClone();
        protected override string Describe() => $"{Width} x {Height} at ({Left}, {Top}): {DisplayMode}, {ResultComponent}" +
            (ReinfDomain ? ", reinforcement domains" : "") + (ReinfParams ? ", reinforcement parameters" : "") +
            $", view x {World.Left} to {World.Right}, y {World.Bottom} to {World.Top}";
    }
}
