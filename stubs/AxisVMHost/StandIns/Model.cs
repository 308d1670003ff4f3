// Stand-in for an AxisVM model (AxisVM.AxisVMModelClass): the model data of the host, its file, undo, selection and
// element collections.
using System;
using System.Collections.Generic;
using AxisVM;

namespace AxisVMHost.StandIns
{
    public partial class Model : AxisVMModelClass
    {
        internal Application App;
        ModelData data;
        string fileName;
        Stack<string> undo;
        int updating;
        Settings settings;
        Nodes nodes;
        Lines lines;
        Domains domains;
        LoadCases loadCases;
        Materials materials;
        CrossSections crossSections;

        public ModelData Data { get => data ??= new ModelData(); set { data = value; Changed(); } }
        Stack<string> UndoStack => undo ??= new Stack<string>();

        /// <summary>Shows the model again in the host's lists (after a change that AxisVM would redraw).</summary>
        public void Changed() { if (updating == 0) App?.Form?.ShowModel(); }

        public override string FileName => fileName ?? "";
        public override ELongBoolean LoadFromFile(string FileName)
        {
            try { data = ModelData.Load(FileName); }
            catch (Exception) { return ELongBoolean.lbFalse; }
            fileName = FileName;
            UndoStack.Clear();
            Changed();
            return ELongBoolean.lbTrue;
        }
        public override ELongBoolean SaveToFile(string FileName, ELongBoolean SaveResults)
        {
            try { Data.Save(FileName, SaveResults != ELongBoolean.lbFalse); }
            catch (Exception) { return ELongBoolean.lbFalse; }
            fileName = FileName;
            return ELongBoolean.lbTrue;
        }
        /// <summary>
        /// UndoText is not kept in this stub, unlike AxisVM, which names the undo step with it.
        /// Each call here pushes a JSON copy of the whole model data instead.
        /// </summary>
        public override void SaveUndo(string UndoText) => UndoStack.Push(Data.ToJson());
        public override void Undo() { if (UndoStack.Count > 0) Data = ModelData.Parse(UndoStack.Pop()); }
        public override void BeginUpdate() => updating++;
        public override void EndUpdate() { if (updating > 0) updating--; Changed(); }
        public override void Refresh() => Changed();

        public override int SelectAll(ELongBoolean Select)
        {
            int n = 0;
            foreach (var (_, items) in Data.Lists()) n += StandIn.SelectAll(items, Select);
            Changed();
            return n;
        }
        /// <summary>The user ticks elements of the asked types in a plain dialog; the ticked ones become the selection.</summary>
        public override int StartModalSelection(string SelectionMessage, ELongBoolean DeleteCurrentSelection, string ListOfSelectionTypes)
        {
            int n = SelectionDialog.Run(this, SelectionMessage, DeleteCurrentSelection != ELongBoolean.lbFalse, ListOfSelectionTypes);
            Changed();
            return n;
        }
        /// <summary>The selection runs to its end here, so SelectionProcessing is false again when this returns.</summary>
        public override int StartSelection(string SelectionMessage, ELongBoolean DeleteCurrentSelection, string ListOfSelectionTypes) =>
            StartModalSelection(SelectionMessage, DeleteCurrentSelection, ListOfSelectionTypes);
        public override ELongBoolean SelectionProcessing => ELongBoolean.lbFalse;

        public override AxisVMSettings Settings => settings ??= StandIn.New<Settings>(s => s.Model = this);
        public override AxisVMNodes Nodes => nodes ??= StandIn.New<Nodes>(s => s.Model = this);
        public override AxisVMLines Lines => lines ??= StandIn.New<Lines>(s => s.Model = this);
        public override AxisVMDomains Domains => domains ??= StandIn.New<Domains>(s => s.Model = this);
        public override AxisVMLoadCases LoadCases => loadCases ??= StandIn.New<LoadCases>(s => s.Model = this);
        public override AxisVMMaterials Materials => materials ??= StandIn.New<Materials>(s => s.Model = this);
        public override AxisVMCrossSections CrossSections => crossSections ??= StandIn.New<CrossSections>(s => s.Model = this);
    }
}
