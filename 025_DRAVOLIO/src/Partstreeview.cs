/*
 * Shows the details as a tree with check boxes. On OK it collects the ticked nodes at any depth
 * whose Name is "0". Their texts and the integers parsed from their tool tips go into frmMain's
 * static selection. SelectedPartsOk is true only when at least one node was collected.
 */
using System;
using System.Linq;
using System.Windows.Forms;

namespace DRAVOLIO
{
    // The details (custom parts) to take off: frmMain fills TreeView1; the ticked parts go to frmMain's selection.
    public class Partstreeview : Form
    {
        public TreeView TreeView1 = new TreeView { Dock = DockStyle.Fill, CheckBoxes = true };
        /// <summary>
        /// The DialogResult closes a modal dialog with OK, and btnOK_Click still runs to fill the
        /// selection.
        /// </summary>
        public Button btnOK = new Button { Text = "OK", Dock = DockStyle.Bottom, DialogResult = DialogResult.OK };

        public Partstreeview()
        {
            Text = "Details";
            ClientSize = new System.Drawing.Size(300, 400);
            StartPosition = FormStartPosition.CenterParent;
            Controls.Add(TreeView1);
            Controls.Add(btnOK);
            btnOK.Click += btnOK_Click;
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            // Ticked returns every ticked node at any depth, and the filter keeps only those named
            // "0".
            var parts = Ticked(TreeView1.Nodes).Where(n => n.Name == "0").ToArray();
            frmMain.SelectedPartsinTreeview = parts.Select(n => n.Text).ToArray();
            // If a kept node's ToolTipText is not an integer, int.Parse throws. The texts are
            // already stored, and SelectedPartsOk keeps its old value.
            frmMain.SelectedPartsIDinTreeview = parts.Select(n => int.Parse(n.ToolTipText)).ToArray();
            frmMain.SelectedPartsOk = parts.Length > 0;
        }

        /// <summary>
        /// Each node comes before its children, and ticking a parent does not select its children.
        /// </summary>
        private static System.Collections.Generic.IEnumerable<TreeNode> Ticked(TreeNodeCollection nodes) =>
            nodes.Cast<TreeNode>().SelectMany(n => (n.Checked ? new[] { n } : new TreeNode[0]).Concat(Ticked(n.Nodes)));
    }
}
