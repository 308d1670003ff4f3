Partial Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTime As Windows.Forms.Label
    Friend WithEvents btnSAVE As Windows.Forms.Button
    Friend WithEvents BtnSet As Windows.Forms.Button
    Friend WithEvents TabPageVirtualBeams As Windows.Forms.TabPage
    Friend WithEvents CbxDeleteAllVB As Windows.Forms.CheckBox
    Friend WithEvents GroupBoxSetVB As Windows.Forms.GroupBox
    Friend WithEvents RDB_VB_setVBseparately As Windows.Forms.RadioButton
    Friend WithEvents RDB_VB_setVBgroupes As Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents RDB_overwriteVB As Windows.Forms.RadioButton
    Friend WithEvents RDB_duplicateVB As Windows.Forms.RadioButton
    Friend WithEvents lbl_VB_progress_info As Windows.Forms.Label
    Friend WithEvents GroupBoxVBSelection As Windows.Forms.GroupBox
    Friend WithEvents RDB_VB_selection2 As Windows.Forms.RadioButton
    Friend WithEvents RDB_VB_selection1 As Windows.Forms.RadioButton
    Friend WithEvents TabControlVBorSEG As Windows.Forms.TabControl
    Friend WithEvents ComboBoxVB As Windows.Forms.ComboBox
    Friend WithEvents CheckBoxInnerDomains As Windows.Forms.CheckBox
    Friend WithEvents TabPageSectionSegments As Windows.Forms.TabPage
    Friend WithEvents GroupBoxSEGWallsSelection As Windows.Forms.GroupBox
    Friend WithEvents BtnSelectionWalls As Windows.Forms.Button
    Friend WithEvents RDB_SEGWalls_selection2 As Windows.Forms.RadioButton
    Friend WithEvents RDB_SEGWalls_selection1 As Windows.Forms.RadioButton
    Friend WithEvents lblAbstand As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAnzahl As System.Windows.Forms.Label
    Friend WithEvents tbRasterAbstand As System.Windows.Forms.TextBox
    Friend WithEvents rbCM As System.Windows.Forms.RadioButton
    Friend WithEvents rbAnzahl As System.Windows.Forms.RadioButton
    Friend WithEvents cbRaster As System.Windows.Forms.CheckBox
    Friend WithEvents rbnCMeters As Windows.Forms.RadioButton
    Friend WithEvents rbnPercentage As Windows.Forms.RadioButton
    Friend WithEvents tbxPosition As Windows.Forms.TextBox
    Friend WithEvents gpbSectionType As Windows.Forms.GroupBox
    Friend WithEvents rbnTypeParallel As Windows.Forms.RadioButton
    Friend WithEvents rbnTypeHorizontal As Windows.Forms.RadioButton
    Friend WithEvents gpbPrefix As Windows.Forms.GroupBox
    Friend WithEvents rbtID As Windows.Forms.RadioButton
    Friend WithEvents rbtName As Windows.Forms.RadioButton
    Friend WithEvents tbxPrefix As Windows.Forms.TextBox
    Friend WithEvents gpbSectionLocation As Windows.Forms.GroupBox
    Friend WithEvents rbnLocationWidth As Windows.Forms.RadioButton
    Friend WithEvents rbnLocationLowest As Windows.Forms.RadioButton
    Friend WithEvents BtnSTOP As Windows.Forms.Button

    Friend WithEvents TabControlWallSlab As System.Windows.Forms.TabControl
    Friend WithEvents TabPageWalls As System.Windows.Forms.TabPage
    Friend WithEvents TabPageSlabs As System.Windows.Forms.TabPage
    Friend WithEvents GbxPrefix As System.Windows.Forms.GroupBox
    Friend WithEvents TbxSlabs As System.Windows.Forms.TextBox
    Friend WithEvents GbxProperties As System.Windows.Forms.GroupBox
End Class
