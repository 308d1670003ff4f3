// Stand-in for an AxisVM window (AxisVM.AxisVMWindowClass): its height, the concrete design display settings, the
// display options and the shown part of the model (world rectangle), read from and kept in the model data.
using System;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Window : AxisVMWindowClass
    {
        internal WindowData Data;

        public override int Height => Data.Height;

        public override int GetRCDesignDisplayParameters_V153(ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters,
            out int LoadCaseOrCombinationOrEnvelopeUID, ref Array SectionIds)
        {
            ExtendedDisplayParameters = Data.Display;
            ExtendedDisplayParameters.BasicDispParams.DisplayMode = Data.DisplayMode;
            ExtendedDisplayParameters.BasicDispParams.ResultComponent = Data.ResultComponent;
            LoadCaseOrCombinationOrEnvelopeUID = Data.LoadCase;
            SectionIds = Data.Sections == null ? null : StandIn.Array1(Data.Sections);
            return 1;
        }
        public override int SetRCDesignDisplayParameters_V153(ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters,
            int LoadCaseOrCombinationOrEnvelopeUID, ref Array SectionIds)
        {
            Data.Display = ExtendedDisplayParameters;
            Data.DisplayMode = ExtendedDisplayParameters.BasicDispParams.DisplayMode;
            Data.ResultComponent = ExtendedDisplayParameters.BasicDispParams.ResultComponent;
            Data.LoadCase = LoadCaseOrCombinationOrEnvelopeUID;
            Data.Sections = null;
            if (SectionIds != null)
            {
                Data.Sections = new int[SectionIds.Length];
                int i = 0;
                foreach (var id in SectionIds) Data.Sections[i++] = Convert.ToInt32(id);
            }
            return 1;
        }

        public override int GetDisplayOptions(ref RShowSymbols ShowSymbols, ref RShowLabels ShowLabels, ref RShowSwitches ShowSwitches)
        {
            ShowSymbols = Data.Symbols;
            ShowSymbols.ShowGraphicSymbols.ReinfDomain = StandIn.Bool(Data.ReinfDomain);
            ShowSymbols.ShowGraphicSymbols.ReinfParams = StandIn.Bool(Data.ReinfParams);
            ShowLabels = Data.Labels;
            ShowSwitches = Data.Switches;
            return 1;
        }
        public override int SetDisplayOptions(ref RShowSymbols ShowSymbols, ref RShowLabels ShowLabels, ref RShowSwitches ShowSwitches)
        {
            Data.Symbols = ShowSymbols;
            Data.ReinfDomain = ShowSymbols.ShowGraphicSymbols.ReinfDomain != ELongBoolean.lbFalse;
            Data.ReinfParams = ShowSymbols.ShowGraphicSymbols.ReinfParams != ELongBoolean.lbFalse;
            Data.Labels = ShowLabels;
            Data.Switches = ShowSwitches;
            return 1;
        }

        public override int GetWorldRectangle(ref RWorldRectangle WorldRectangle) { WorldRectangle = Data.World; return 1; }
        public override int SetWorldRectangle(ref RWorldRectangle WorldRectangle) { Data.World = WorldRectangle; return 1; }
    }
}
