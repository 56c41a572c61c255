<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpenDatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCloseDatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSaveChanges = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewOriginalData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCenterScreen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ResizeListToColumnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResizeListToContentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestFlagsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip_ActionMenu = New System.Windows.Forms.ToolStrip
        Me.tsbSaveChanges = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton
        Me.tsbDefault = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.txtFind = New System.Windows.Forms.ToolStripTextBox
        Me.tsbSearch = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.lblResults = New System.Windows.Forms.ToolStripLabel
        Me.tsbMode = New System.Windows.Forms.ToolStripButton
        Me.SB1 = New System.Windows.Forms.StatusStrip
        Me.lblDatabase = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblMemory = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.PB1 = New System.Windows.Forms.ToolStripProgressBar
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.Timer_Memory = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lstVehicleData = New System.Windows.Forms.ListView
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip_ActionMenu.SuspendLayout()
        Me.SB1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.TestToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(739, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpenDatabase, Me.mnuCloseDatabase, Me.ToolStripSeparator3, Me.mnuSaveChanges, Me.ToolStripSeparator4, Me.mnuViewOriginalData, Me.ToolStripSeparator6, Me.mnuExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'mnuOpenDatabase
        '
        Me.mnuOpenDatabase.Image = My.Resources.Resources.openHS
        Me.mnuOpenDatabase.Name = "mnuOpenDatabase"
        Me.mnuOpenDatabase.Size = New System.Drawing.Size(184, 22)
        Me.mnuOpenDatabase.Text = "Open GTA..."
        '
        'mnuCloseDatabase
        '
        Me.mnuCloseDatabase.Name = "mnuCloseDatabase"
        Me.mnuCloseDatabase.Size = New System.Drawing.Size(184, 22)
        Me.mnuCloseDatabase.Text = "Close GTA"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        'mnuSaveChanges
        '
        Me.mnuSaveChanges.Image = My.Resources.Resources.Floppy_16
        Me.mnuSaveChanges.Name = "mnuSaveChanges"
        Me.mnuSaveChanges.Size = New System.Drawing.Size(184, 22)
        Me.mnuSaveChanges.Text = "Save Changes"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(181, 6)
        '
        'mnuViewOriginalData
        '
        Me.mnuViewOriginalData.Name = "mnuViewOriginalData"
        Me.mnuViewOriginalData.Size = New System.Drawing.Size(184, 22)
        Me.mnuViewOriginalData.Text = "View Original Data..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(181, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(184, 22)
        Me.mnuExit.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCenterScreen, Me.ToolStripSeparator5, Me.ResizeListToColumnsToolStripMenuItem, Me.ResizeListToContentToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'mnuCenterScreen
        '
        Me.mnuCenterScreen.Image = My.Resources.Resources.View_CenterScreen_16
        Me.mnuCenterScreen.Name = "mnuCenterScreen"
        Me.mnuCenterScreen.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuCenterScreen.Size = New System.Drawing.Size(191, 22)
        Me.mnuCenterScreen.Text = "Center Screen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(188, 6)
        '
        'ResizeListToColumnsToolStripMenuItem
        '
        Me.ResizeListToColumnsToolStripMenuItem.Name = "ResizeListToColumnsToolStripMenuItem"
        Me.ResizeListToColumnsToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ResizeListToColumnsToolStripMenuItem.Text = "Resize List to Columns"
        '
        'ResizeListToContentToolStripMenuItem
        '
        Me.ResizeListToContentToolStripMenuItem.Name = "ResizeListToContentToolStripMenuItem"
        Me.ResizeListToContentToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ResizeListToContentToolStripMenuItem.Text = "Resize List to Content"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.OptionsToolStripMenuItem.Text = "GTA Startup Manager..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(126, 22)
        Me.mnuAbout.Text = "About..."
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestFlagsToolStripMenuItem})
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.TestToolStripMenuItem.Text = "Test"
        Me.TestToolStripMenuItem.Visible = False
        '
        'TestFlagsToolStripMenuItem
        '
        Me.TestFlagsToolStripMenuItem.Name = "TestFlagsToolStripMenuItem"
        Me.TestFlagsToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.TestFlagsToolStripMenuItem.Text = "Test Flags"
        '
        'ToolStrip_ActionMenu
        '
        Me.ToolStrip_ActionMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_ActionMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSaveChanges, Me.ToolStripSeparator9, Me.tsbEdit, Me.tsbDefault, Me.ToolStripSeparator1, Me.txtFind, Me.tsbSearch, Me.ToolStripSeparator2, Me.lblResults, Me.tsbMode})
        Me.ToolStrip_ActionMenu.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip_ActionMenu.Name = "ToolStrip_ActionMenu"
        Me.ToolStrip_ActionMenu.Padding = New System.Windows.Forms.Padding(1, 0, 2, 0)
        Me.ToolStrip_ActionMenu.Size = New System.Drawing.Size(739, 33)
        Me.ToolStrip_ActionMenu.TabIndex = 5
        Me.ToolStrip_ActionMenu.Text = "ToolStrip1"
        '
        'tsbSaveChanges
        '
        Me.tsbSaveChanges.AutoSize = False
        Me.tsbSaveChanges.AutoToolTip = False
        Me.tsbSaveChanges.Image = My.Resources.Resources.Floppy_24
        Me.tsbSaveChanges.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSaveChanges.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveChanges.Name = "tsbSaveChanges"
        Me.tsbSaveChanges.Size = New System.Drawing.Size(64, 30)
        Me.tsbSaveChanges.Text = " Save"
        Me.tsbSaveChanges.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 33)
        '
        'tsbEdit
        '
        Me.tsbEdit.AutoSize = False
        Me.tsbEdit.AutoToolTip = False
        Me.tsbEdit.Image = My.Resources.Resources.Vehicle_24_Edit
        Me.tsbEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Size = New System.Drawing.Size(64, 30)
        Me.tsbEdit.Text = " Edit"
        '
        'tsbDefault
        '
        Me.tsbDefault.AutoSize = False
        Me.tsbDefault.AutoToolTip = False
        Me.tsbDefault.Image = My.Resources.Resources.Vehicle_Reload_24
        Me.tsbDefault.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDefault.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDefault.Name = "tsbDefault"
        Me.tsbDefault.Size = New System.Drawing.Size(73, 30)
        Me.tsbDefault.Text = " Default"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 33)
        '
        'txtFind
        '
        Me.txtFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(150, 33)
        Me.txtFind.TextBox.MinimumSize = New System.Drawing.Size(150, 0)
        '
        'tsbSearch
        '
        Me.tsbSearch.AutoSize = False
        Me.tsbSearch.AutoToolTip = False
        Me.tsbSearch.Image = My.Resources.Resources.Vehicle_24_Find
        Me.tsbSearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearch.Name = "tsbSearch"
        Me.tsbSearch.Size = New System.Drawing.Size(64, 30)
        Me.tsbSearch.Text = " Find"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 33)
        '
        'lblResults
        '
        Me.lblResults.Name = "lblResults"
        Me.lblResults.Size = New System.Drawing.Size(0, 30)
        '
        'tsbMode
        '
        Me.tsbMode.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbMode.AutoToolTip = False
        Me.tsbMode.Image = My.Resources.Resources.GTA_Vice_City_24
        Me.tsbMode.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMode.Name = "tsbMode"
        Me.tsbMode.Size = New System.Drawing.Size(99, 30)
        Me.tsbMode.Text = "GTA Vice City"
        '
        'SB1
        '
        Me.SB1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblDatabase, Me.lblMemory, Me.lblStatus, Me.PB1})
        Me.SB1.Location = New System.Drawing.Point(0, 424)
        Me.SB1.Name = "SB1"
        Me.SB1.Size = New System.Drawing.Size(739, 22)
        Me.SB1.SizingGrip = False
        Me.SB1.TabIndex = 7
        Me.SB1.Text = "StatusStrip1"
        '
        'lblDatabase
        '
        Me.lblDatabase.ActiveLinkColor = System.Drawing.SystemColors.ControlText
        Me.lblDatabase.IsLink = True
        Me.lblDatabase.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblDatabase.LinkColor = System.Drawing.SystemColors.ControlText
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(85, 17)
        Me.lblDatabase.Text = "GTA Not Loaded"
        Me.lblDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDatabase.VisitedLinkColor = System.Drawing.SystemColors.ControlText
        '
        'lblMemory
        '
        Me.lblMemory.Name = "lblMemory"
        Me.lblMemory.Size = New System.Drawing.Size(639, 17)
        Me.lblMemory.Spring = True
        Me.lblMemory.Text = "Memory:"
        Me.lblMemory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(42, 17)
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.Visible = False
        '
        'PB1
        '
        Me.PB1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(100, 16)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.Visible = False
        '
        'dlgOpen
        '
        Me.dlgOpen.Filter = "Vice City Handling Configuration |Handling.cfg|All Files (*.*)|*.*"
        '
        'dlgSave
        '
        Me.dlgSave.Filter = "Assignments Database (*.adb)|*.adb"
        '
        'Timer_Memory
        '
        Me.Timer_Memory.Enabled = True
        Me.Timer_Memory.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lstVehicleData)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 57)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.Size = New System.Drawing.Size(739, 367)
        Me.Panel1.TabIndex = 10
        '
        'lstVehicleData
        '
        Me.lstVehicleData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstVehicleData.FullRowSelect = True
        Me.lstVehicleData.HideSelection = False
        Me.lstVehicleData.Location = New System.Drawing.Point(2, 2)
        Me.lstVehicleData.Name = "lstVehicleData"
        Me.lstVehicleData.ShowItemToolTips = True
        Me.lstVehicleData.Size = New System.Drawing.Size(735, 363)
        Me.lstVehicleData.TabIndex = 0
        Me.lstVehicleData.UseCompatibleStateImageBehavior = False
        Me.lstVehicleData.View = System.Windows.Forms.View.Details
        '
        'FolderBrowser
        '
        Me.FolderBrowser.Description = "Please choose your GTA III, GTA Vice City, or GTA San Andreas installation folde" & _
            "r.  Ensure you choose the game's root folder."
        Me.FolderBrowser.ShowNewFolderButton = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 446)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SB1)
        Me.Controls.Add(Me.ToolStrip_ActionMenu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(600, 350)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GTA Setting Manager"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip_ActionMenu.ResumeLayout(False)
        Me.ToolStrip_ActionMenu.PerformLayout()
        Me.SB1.ResumeLayout(False)
        Me.SB1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCloseDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCenterScreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ActionMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents SB1 As System.Windows.Forms.StatusStrip
    Public WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblDatabase As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PB1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents mnuSaveChanges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbSaveChanges As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer_Memory As System.Windows.Forms.Timer
    Friend WithEvents lblMemory As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuViewOriginalData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lstVehicleData As System.Windows.Forms.ListView
    Friend WithEvents txtFind As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblResults As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbMode As System.Windows.Forms.ToolStripButton
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestFlagsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDefault As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResizeListToColumnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResizeListToContentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
