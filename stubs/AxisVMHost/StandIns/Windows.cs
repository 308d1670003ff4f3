// Stand-in for AxisVM's windows of a model (AxisVM.AxisVMWindowsClass): split (Duplicate) and close (Remove) windows,
// the active one, and the display settings of a window by its index; the windows are kept in the model data.
using System;
using System.Collections.Generic;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Windows : AxisVMWindowsClass
    {
        internal Model Model;
        List<WindowData> List
        {
            get
            {
                if (Model.Data.Windows.Count == 0) Model.Data.Windows.Add(new WindowData());
                return Model.Data.Windows;
            }
        }
        Window Get(int i) => StandIn.New<Window>(w => w.Data = List[i - 1]);

        public override int Count => List.Count;
        public override AxisVMWindow this[int Index] => Get(Index);
        public override int ActiveWindowIndex { get => Math.Min(Math.Max(Model.Data.ActiveWindow, 1), Count); set => Model.Data.ActiveWindow = value; }
        public override object ActiveWindow => Get(ActiveWindowIndex);

        /// <summary>Splits window Index at SplitPos: it keeps the left (top) part, the new last window gets the rest and its settings.</summary>
        public override int Duplicate(int Index, EWindowSplit WindowSplit, double SplitPos)
        {
            if (Index < 1 || Index > Count) return 0;
            var w = List[Index - 1];
            var n = w.Copy();
            if (WindowSplit == EWindowSplit.wsVertical)
            {
                w.Width = (int)Math.Round(w.Width * SplitPos);
                n.Left = w.Left + w.Width; n.Width -= w.Width;
            }
            else
            {
                w.Height = (int)Math.Round(w.Height * SplitPos);
                n.Top = w.Top + w.Height; n.Height -= w.Height;
            }
            List.Add(n);
            return Count;
        }

        /// <summary>Closes window Index; a neighbour along a whole edge takes its place (the last window fills the area).</summary>
        public override int Remove(int Index)
        {
            if (Index < 1 || Index > Count || Count == 1) return 0;
            var r = List[Index - 1];
            List.RemoveAt(Index - 1);
            foreach (var w in List)
                if (w.Top == r.Top && w.Height == r.Height && (w.Left + w.Width == r.Left || r.Left + r.Width == w.Left))
                { w.Left = Math.Min(w.Left, r.Left); w.Width += r.Width; break; }
                else if (w.Left == r.Left && w.Width == r.Width && (w.Top + w.Height == r.Top || r.Top + r.Height == w.Top))
                { w.Top = Math.Min(w.Top, r.Top); w.Height += r.Height; break; }
            if (Count == 1) { List[0].Left = List[0].Top = 0; List[0].Width = WindowData.AreaWidth; List[0].Height = WindowData.AreaHeight; }
            return Index;
        }

        public override int GetRCDesignDisplayParameters_V153(int Index, ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters,
            out int LoadCaseOrCombinationOrEnvelopeUID, ref Array SectionIds) =>
            Get(Index).GetRCDesignDisplayParameters_V153(ref ExtendedDisplayParameters, out LoadCaseOrCombinationOrEnvelopeUID, ref SectionIds);
    }
}
