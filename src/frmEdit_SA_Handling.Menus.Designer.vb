Partial Class frmEdit_SA_Handling
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbCopy_AllSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCopy_Design As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCopy_Engine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCopy_TractionAndSteering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCopy_Suspension As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCopy_Brakes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCopy_Misc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCopy_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbPaste_Select As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPaste_AllSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPaste_Design As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPaste_Engine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPaste_TractionAndSteering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPaste_Suspension As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPaste_Brakes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPaste_Misc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPaste_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbSettings As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSaveSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCopy_Select As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Settings As System.Windows.Forms.Panel
    Friend WithEvents lstSettings As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuSettings_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuSettings_Replace As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSettings_Delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList_Settings As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_Settings_Save As System.Windows.Forms.Panel
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button

End Class
