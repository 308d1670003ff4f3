// Stand-in for AxisVM's interactive selection (StartModalSelection/StartSelection): a plain dialog in which the user
// ticks the elements of the asked types; the ticked ones become the model's selection.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using AxisVMHost.StandIns;

namespace AxisVMHost
{
    public class SelectionDialog : Form
    {
        public readonly CheckedListBox List = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true };
        public readonly Button Ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
        readonly List<ItemData> items = new List<ItemData>();

        /// <summary>The element lists a selection type asks for (AxisVM.ESelectionType, one character each): nodes,
        /// lines (all, truss, beam, rib) and domains (all, membrane, plate, shell).</summary>
        static IEnumerable<(string, IList<ItemData>)> Offered(ModelData d, string types)
        {
            var codes = (types ?? "").Select(c => (int)c).ToList();
            if (codes.Contains((int)AxisVM.ESelectionType.seltNode)) yield return ("Node", d.Nodes.ConvertAll(x => (ItemData)x));
            if (codes.Any(c => c >= (int)AxisVM.ESelectionType.seltAllLines && c <= (int)AxisVM.ESelectionType.seltRib)) yield return ("Line", d.Lines.ConvertAll(x => (ItemData)x));
            if (codes.Any(c => c >= (int)AxisVM.ESelectionType.seltAllDomains && c <= (int)AxisVM.ESelectionType.seltDomainShell)) yield return ("Domain", d.Domains.ConvertAll(x => (ItemData)x));
            if (codes.Contains((int)AxisVM.ESelectionType.seltNodalSupport)) yield return ("Nodal support", d.NodalSupports.ConvertAll(x => (ItemData)x));
            if (codes.Contains((int)AxisVM.ESelectionType.seltLineSupport)) yield return ("Line support", d.LineSupports.ConvertAll(x => (ItemData)x));
        }

        SelectionDialog(Model model, string message, bool deleteCurrent, string types)
        {
            Text = string.IsNullOrEmpty(message) ? "Select elements" : message;
            Width = 420; Height = 480;
            AcceptButton = Ok;
            Controls.Add(List);
            Controls.Add(Ok);
            Controls.Add(new Label { Text = Text, Dock = DockStyle.Top, AutoSize = true });
            if (deleteCurrent) model.SelectAll(AxisVM.ELongBoolean.lbFalse);
            foreach (var (kind, list) in Offered(model.Data, types))
                for (int i = 0; i < list.Count; i++)
                {
                    items.Add(list[i]);
                    List.Items.Add($"{kind} {i + 1}: {list[i]}", list[i].Selected);
                }
        }

        /// <summary>Shows the dialog modally; on OK the ticked elements are selected, the others of the offered types not.
        /// Returns the number selected (0 on cancel).</summary>
        public static int Run(Model model, string message, bool deleteCurrent, string types)
        {
            using (var d = new SelectionDialog(model, message, deleteCurrent, types))
            {
                if (d.ShowDialog() != DialogResult.OK) return 0;
                for (int i = 0; i < d.items.Count; i++) d.items[i].Selected = d.List.GetItemChecked(i);
                return d.List.CheckedIndices.Count;
            }
        }
    }
}
