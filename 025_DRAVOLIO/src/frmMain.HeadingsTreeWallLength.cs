/*
 * Formats Excel rows through late binding, builds a TreeView of the model's custom part folders,
 * and measures a wall's length from its contour lines. The Formatüberschrift methods each set
 * font, fill, border or indent properties on a range object passed in, and each returns true.
 * WriteItemsinExcel applies Formatüberschrift3 to detail rows and Formatüberschrift2 and
 * Formatüberschrift4 to cover-sheet lines. FillTreeView adds a root node, hands the folder tree to
 * AddSubfolder and AddPart, which recurse through it, and then lets UpdateDepth record the deepest
 * node level in the shared depth field. GetWallLength fills the form's node-id and coordinate
 * arrays and bounding-box fields for one domain, and returns the width, height or diagonal of that
 * box.
 */
using System;
using System.Windows.Forms;
using AxisVM;
using Microsoft.Office.Interop.Excel;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace DRAVOLIO
{
public partial class frmMain : Form
{

    /// <summary>
    /// Top table header: size 14 bold text, centred, on a fill of RGB(230, 37, 68), with font
    /// ColorIndex 2, which is white in Excel's default palette. Font and Interior are reached by
    /// late binding, so any object with these members is accepted, and a wrong object fails only at
    /// run time. Returns true in every case.
    /// </summary>
    public bool FormatüberschriftTabelle(object RowRange)
    {
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Size", new object[] {14
        }, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "ColorIndex", new object[] {
            2}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Interior", new object[] {}, null, null, null), null, "Color", new object[] {
            Information.RGB(230, 37, 68)}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Bold", new object[] {
             true}, null, null, false, true);
        NewLateBinding.LateSet(RowRange, null, "HorizontalAlignment", new object[] {
            XlHAlign.xlHAlignCenter}, null, null);
        return true;

    }

    /// <summary>
    /// Second table header: size 12 bold text in ColorIndex 1, black in the default palette, on a
    /// white ColorIndex 2 fill. Alignment and borders keep whatever they had before.
    /// </summary>
    public bool Formatüberschrift2Tabelle(object RowRange)
    {
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Size", new object[] {12}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Interior", new object[] {}, null, null, null), null, "ColorIndex", new object[] {
            2}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Bold", new object[] {
            true}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "ColorIndex", new object[] {
            1}, null, null, false, true);
        return true;

    }

    /// <summary>
    /// Top heading level: mid-grey fill, size 12 bold black text, and a medium top border in the
    /// same red as the FormatüberschriftTabelle fill. The indent is set only on Cells(1, 1), the
    /// first cell of the range, not on every cell.
    /// </summary>
    public bool Formatüberschrift1(object RowRange)
    {
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Interior", new object[] {}, null, null, null), null, "Color", new object[] {
            Information.RGB(136, 142, 152)}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Size", new object[] {
            12}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "ColorIndex", new object[] {
            1}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Bold", new object[] {
            true}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Borders", new object[] {
            XlBordersIndex.xlEdgeTop}, null, null, null), null, "LineStyle", new object[] {
            XlLineStyle.xlContinuous}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Borders", new object[] {
            XlBordersIndex.xlEdgeTop}, null, null, null), null, "Weight", new object[] {
            XlBorderWeight.xlMedium}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Borders", new object[] {
            XlBordersIndex.xlEdgeTop}, null, null, null), null, "Color", new object[] {
            Information.RGB(230, 37, 68)}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Cells", new object[] {
            1,
            1}, null, null, null), null, "IndentLevel", new object[] {
            1}, null, null, false, true);
        return true;

    }

    /// <summary>
    /// Second heading level: lighter grey fill, size 11 bold black text and indent 2. Setting the
    /// top border to none removes a top line already on these cells, such as the one
    /// Formatüberschrift1 draws.
    /// </summary>
    public bool Formatüberschrift2(object RowRange)
    {
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Interior", new object[] {}, null, null, null), null, "Color", new object[] {
            Information.RGB(198, 200, 204)}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Size", new object[] {
            11}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "ColorIndex", new object[] {
            1}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Bold", new object[] {
            true}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Borders", new object[] {
            XlBordersIndex.xlEdgeTop}, null, null, null), null, "LineStyle", new object[] {
            XlLineStyle.xlLineStyleNone}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Cells", new object[] {
            1,
            1}, null, null, null), null, "IndentLevel", new object[] {
            2}, null, null, false, true);
        return true;

    }

    /// <summary>
    /// Detail-row style: white fill, size 10 and a thin, light-grey dashed line under the range.
    /// Bold and font colour are left as they are. WriteItemsinExcel calls it on the empty row below
    /// each item it has just written.
    /// </summary>
    public bool Formatüberschrift3(object RowRange)
    {
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Interior", new object[] {}, null, null, null), null, "ColorIndex", new object[] {
            2}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Size", new object[] {
            10}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Borders", new object[] {
            XlBordersIndex.xlEdgeBottom}, null, null, null), null, "LineStyle", new object[] {
            XlLineStyle.xlDash}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Borders", new object[] {
            XlBordersIndex.xlEdgeBottom}, null, null, null), null, "Weight", new object[] {
            XlBorderWeight.xlThin}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Borders", new object[] {
            XlBordersIndex.xlEdgeBottom}, null, null, null), null, "Color", new object[] {
            Information.RGB(200, 200, 200)}, null, null, false, true);
        // The range's Worksheet object is compared by reference with the form's
        // TabellenachQuerschnitt field. If it is the same object, the first cell gets no indent,
        // and on any other sheet it gets indent 6.
        if (NewLateBinding.LateGet(RowRange, null, "Worksheet", new object[] {}, null, null, null) == TabellenachQuerschnitt)
        {
            NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Cells", new object[] {
                1,
                1}, null, null, null), null, "IndentLevel", new object[] {
                0}, null, null, false, true);
        }
        else
        {
            NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Cells", new object[] {
            1,
            1}, null, null, null), null, "IndentLevel", new object[] {
            6}, null, null, false, true);
        }

        return true;

    }

    /// <summary>
    /// Fourth heading level: very light grey fill, size 11 black text, no top border and indent 4.
    /// Bold is not set here, so the cells keep their earlier bold state. WriteItemsinExcel uses it
    /// for the cover-sheet line that holds an element count.
    /// </summary>
    public bool Formatüberschrift4(object RowRange)
    {
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Interior", new object[] {}, null, null, null), null, "Color", new object[] {
            Information.RGB(230, 230, 230)}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "Size", new object[] {
            11}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Font", new object[] {}, null, null, null), null, "ColorIndex", new object[] {
            1}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Borders", new object[] {
            XlBordersIndex.xlEdgeTop}, null, null, null), null, "LineStyle", new object[] {
            XlLineStyle.xlLineStyleNone}, null, null, false, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RowRange, null, "Cells", new object[] {
            1,
            1}, null, null, null), null, "IndentLevel", new object[] {
            4}, null, null, false, true);
        return true;

    }

    public void FillTreeView(TreeView Tree, AxisVMCustomParts Parts)
    {
        // The folder returned here only serves as the top of the hierarchy. Its name is not shown,
        // and the root node gets a localised label instead.
        AxisVMCustomPartFolder mainFolder = Parts.get_CustomPartFolders();
        // Key "1" and image 1 mark folder-type nodes, while AddPart uses key "0" and image 0 for
        // parts. The label is the resource "txt_Details" with the ResourceLanguage suffix
        // appended.
        Tree.Nodes.Add(key: "1", text: My.Resources.Resources.ResourceManager.GetString("txt_Details" + ResourceLanguage), imageIndex: 1);
        // This is the node just added only when the tree was empty beforehand. Otherwise the first
        // existing node becomes the parent of all folder contents.
        TreeNode rootNode = Tree.Nodes[0];
        // The non-short-circuit | reads both counts. An empty top folder leaves the tree with just
        // the root node.
        if (mainFolder.get_SublevelCount() > 0 | mainFolder.get_PartItemsCount() > 0)
        {
            AddSubfolder(mainFolder, mainFolder.get_SublevelCount(), rootNode);
        }

        // UpdateDepth only ever raises depth, so any larger value the field held before this call
        // is kept.
        foreach (TreeNode n in Tree.Nodes)
            UpdateDepth(n);

        Tree.ExpandAll();
    }

    /// <summary>
    /// Walks every descendant of n recursively and keeps the largest TreeNode.Level in depth, with
    /// n itself not compared. Levels count from 0 at a top-level node, so root, folder and part
    /// give levels 0, 1 and 2, and depth becomes 2.
    /// </summary>
    private void UpdateDepth(TreeNode n)
    {
        foreach (TreeNode node in n.Nodes)
        {
            if (node.Level > depth)
                depth = node.Level;

            UpdateDepth(node);
        }
    }
    //fügt Unterordner und Schalen zur Baumstruktur hinzu
    public void AddSubfolder(AxisVMCustomPartFolder Folder, int HowMany, TreeNode ParentNode)
    {
        // Subfolders are added before parts, so folder nodes come first among ParentNode's
        // children. For example, two subfolders and three parts give sub1, sub2, part1, part2,
        // part3.
        if (Folder.get_SublevelCount() > 0)
        {
            // AxisVM folder indices are 1-based and run up to HowMany, which every caller passes
            // as the folder's sublevel count.
            for (int i = 1, loopTo = HowMany; i <= loopTo; i++)
            {
                // The recursive call reaches this new node as ParentNode.Nodes[i - 1] only because
                // ParentNode had no children before the loop: the root is new in FillTreeView, and
                // each subfolder node is new when recursion enters it. A subfolder with neither
                // subfolders nor parts stays a leaf folder node.
                ParentNode.Nodes.Add(key: "1", text: Folder.get_SubFolder(i).get_Name(), imageIndex: 1);
                // Untergruppenordner vorhanden
                if (Folder.get_SubFolder(i).get_SublevelCount() > 0 | Folder.get_SubFolder(i).get_PartItemsCount() > 0)
                    AddSubfolder(Folder.get_SubFolder(i), Folder.get_SubFolder(i).get_SublevelCount(), ParentNode.Nodes[i - 1]);
            }
        }

        // Teile in Folder vorhanden
        if (Folder.get_PartItemsCount() > 0)
            AddPart(Folder, Folder.get_PartItemsCount(), ParentNode);

    }

    //fügt Schalen zur Baumstruktur hinzu
    public object AddPart(AxisVMCustomPartFolder Folder, int HowMany, TreeNode ParentNode)
    {
        // The folder stores only part ids, so names are looked up in AxisModel.CustomParts.
        AxisVMCustomParts Parts = AxisModel.CustomParts;

        // HowMany is the folder's part-item count, and part ids are read by 1-based index.
        for (int i = 1, loopTo = HowMany; i <= loopTo; i++)
        {
            // Keys are not unique here and only mark the node kind. Several part nodes share key
            // "0".
            ParentNode.Nodes.Add(key: "0", text: Parts.get_Name(Folder.get_PartId(i)), imageIndex: 0);
            // The part just added is the last child. Its tooltip keeps the numeric part id as
            // text, since the node text holds only the name.
            ParentNode.Nodes[ParentNode.Nodes.Count - 1].ToolTipText = Folder.get_PartId(i).ToString();
        }

        // The result is null in every case and carries no information.
        return null;
    }

    //berechnet Wandlänge
    public double GetWallLength(AxisVMDomain Domain)
    {
        // The default of 0 is returned when no branch below computes a length, including when the
        // loop handles just one contour line.
        double WallLength = default;
        LengthId = 500;
        LengthIdS = new[] {500};
        // ContourLines holds line ids. They are read by 1-based index through late binding and
        // used as indices into AxisLines.
        Array contourLines = Domain.ContourLines;
        // Each array gets one extra slot so it can be indexed from 1 like contourLines, and slot 0
        // stays unused. These are form fields, so each call replaces the previous domain's data.
        StartNodeID = new int[contourLines.Length + 1]; EndNodeID = new int[contourLines.Length + 1];
        CoordNodesST = new RPoint3d[contourLines.Length + 1]; CoordNodesEN = new RPoint3d[contourLines.Length + 1];

        for (int i = 1; i != Information.UBound(contourLines, 1); i++)
        {
            // The late-bound element is converted to int to select the line. GetNodeCoord then
            // writes the node's coordinates into the array element passed by ref.
            StartNodeID[i] = AxisLines[System.Convert.ToInt32(NewLateBinding.LateIndexGet(contourLines, new object[] {i}, null))].StartNode;
            AxisNodes.GetNodeCoord(StartNodeID[i], ref CoordNodesST[i]);
            EndNodeID[i] = AxisLines[System.Convert.ToInt32(NewLateBinding.LateIndexGet(contourLines, new object[] {i}, null))].EndNode;
            AxisNodes.GetNodeCoord(EndNodeID[i], ref CoordNodesEN[i]);

            // The first line seeds the running y range: CoordY1 gets the smaller and CoordY2 the
            // larger of its two end y values, held as decimal.
            if (i == 1)
            {
                if (CoordNodesST[i].y >= CoordNodesEN[i].y)
                {
                    CoordY2 = System.Convert.ToDecimal(CoordNodesST[i].y);
                    CoordY1 = System.Convert.ToDecimal(CoordNodesEN[i].y);
                }
                else
                {
                    CoordY1 = System.Convert.ToDecimal(CoordNodesST[i].y);
                    CoordY2 = System.Convert.ToDecimal(CoordNodesEN[i].y);
                }
            }
            else if (CoordNodesST[i].y >= CoordNodesEN[i].y)
            {
                // For later lines, the higher end is tested against the maximum and the lower end
                // against the minimum. This widens the range correctly whichever direction the
                // line was drawn in.
                if (CoordNodesST[i].y >= System.Convert.ToDouble(CoordY2))
                {
                    CoordY2 = System.Convert.ToDecimal(CoordNodesST[i].y);
                }
                else
                {
                    CoordY2 = CoordY2;
                }

                if (CoordNodesEN[i].y <= System.Convert.ToDouble(CoordY1))
                {
                    CoordY1 = System.Convert.ToDecimal(CoordNodesEN[i].y);
                }
                else
                {
                    CoordY1 = CoordY1;
                }
            }
            else
            {
                // This is the mirror case, where the end node lies above the start node in y.
                if (CoordNodesEN[i].y >= System.Convert.ToDouble(CoordY2))
                {
                    CoordY2 = System.Convert.ToDecimal(CoordNodesEN[i].y);
                }
                else
                {
                    CoordY2 = CoordY2;
                }

                if (CoordNodesST[i].y <= System.Convert.ToDouble(CoordY1))
                {
                    CoordY1 = System.Convert.ToDecimal(CoordNodesST[i].y);
                }
                else
                {
                    CoordY1 = CoordY1;
                }
            }

            // The x range is seeded from the first line in the same way as the y range.
            if (i == 1)
            {
                if (CoordNodesST[i].x >= CoordNodesEN[i].x)
                {
                    CoordX2 = System.Convert.ToDecimal(CoordNodesST[i].x);
                    CoordX1 = System.Convert.ToDecimal(CoordNodesEN[i].x);
                }
                else
                {
                    CoordX1 = System.Convert.ToDecimal(CoordNodesST[i].x);
                    CoordX2 = System.Convert.ToDecimal(CoordNodesEN[i].x);
                }
            }
            // ich suche den jeweils "äußeren" wert für X1/X2 bzw. Y1/Y2
            else
            {
                // Start x is at or right of end x, so the start node can only raise CoordX2 and
                // the end node can only lower CoordX1.
                if (CoordNodesST[i].x >= CoordNodesEN[i].x)
                {
                    if (CoordNodesST[i].x >= System.Convert.ToDouble(CoordX2))
                    {
                        CoordX2 = System.Convert.ToDecimal(CoordNodesST[i].x);
                    }
                    else
                    {
                        CoordX2 = CoordX2;
                    }

                    if (CoordNodesEN[i].x <= System.Convert.ToDouble(CoordX1))
                    {
                        CoordX1 = System.Convert.ToDecimal(CoordNodesEN[i].x);
                    }
                    else
                    {
                        CoordX1 = CoordX1;
                    }
                }
                // andere Liniendefinition x1<x2
                else
                {
                    if (CoordNodesEN[i].x >= System.Convert.ToDouble(CoordX2))
                    {
                        CoordX2 = System.Convert.ToDecimal(CoordNodesEN[i].x);
                    }
                    else
                    {
                        CoordX2 = CoordX2;
                    }

                    if (CoordNodesST[i].x <= System.Convert.ToDouble(CoordX1))
                    {
                        CoordX1 = System.Convert.ToDecimal(CoordNodesST[i].x);
                    }
                    else
                    {
                        CoordX1 = CoordX1;
                    }
                }
                // Überprüfung ob Linie horizontal verläuft (y-Werde identisch)... wird so ein valider Wert zurückgegeben, falls die
                // nach diesem Muster aufgebaute Form mehrere horizontale Linien beinhalten würde
                if (CoordY2 - CoordY1 == 0m & CoordX2 - CoordX1 != 0m)
                {
                    // The length is computed only in this else branch, so from the second line on,
                    // and it is rebuilt after every line from the whole box so far. Z coordinates
                    // are never read. With a zero y extent, the x extent is used: for example, x
                    // from 1 to 6 gives 5.
                    WallLength = System.Convert.ToDouble(CoordX2 - CoordX1);
                }
                else if (CoordX2 - CoordX1 == 0m & CoordY2 - CoordY1 != 0m)
                {
                    // With a zero x extent, the y extent is used: for example, y from 2 to 7 gives
                    // 5.
                    WallLength = System.Convert.ToDouble(CoordY2 - CoordY1);
                }
                else if (CoordX2 - CoordX1 != 0m & CoordY2 - CoordY1 != 0m)
                {
                    // When both extents are nonzero, the diagonal of the box is returned. For x 0
                    // to 3 and y 0 to 4 this gives sqrt(9 + 16) = 5. If both extents are zero, no
                    // branch runs and WallLength keeps its previous value.
                    WallLength = System.Math.Sqrt(System.Math.Pow(System.Convert.ToDouble(CoordY2 - CoordY1), 2.0) + System.Math.Pow(System.Convert.ToDouble(CoordX2 - CoordX1), 2.0));
                }
            }
        }

        // After return, the box limits remain in CoordX1, CoordX2, CoordY1 and CoordY2.
        // WriteItemsinExcel writes this value into column 4 for walls.
        return WallLength;
    }

}
}
