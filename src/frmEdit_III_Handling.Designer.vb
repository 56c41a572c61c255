Partial Class frmEdit_III_Handling
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("1st Gear Boost")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("2nd Gear Boost")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Double Exhaust")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Halogen Lights")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Hanging Boot")
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Has No Roof")
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Is Big"}, -1, System.Drawing.SystemColors.ControlText, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Is Bus"}, -1, System.Drawing.SystemColors.ControlText, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Is Low"}, -1, System.Drawing.SystemColors.ControlText, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Is Van"}, -1, System.Drawing.SystemColors.ControlText, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Neutral Handling")
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No Doors")
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No Swing Boot")
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Nonplayer Stabilizer")
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Reverse Bonnet")
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Tailgate Boot")
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Default Settings", "Default Vice City Settings"}, 0)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdit_III_Handling))
        Me.Vehicle = New System.Windows.Forms.TextBox
        Me.gbDesign = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.MassZ = New System.Windows.Forms.TextBox
        Me.MassY = New System.Windows.Forms.TextBox
        Me.MassX = New System.Windows.Forms.TextBox
        Me.DimZ = New System.Windows.Forms.TextBox
        Me.DimY = New System.Windows.Forms.TextBox
        Me.DimX = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SeatOffsetDistance = New System.Windows.Forms.TextBox
        Me.PercentSubmerged = New System.Windows.Forms.TextBox
        Me.Mass = New System.Windows.Forms.TextBox
        Me.gbTractionAndSteering = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.SteeringLock = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TractionBias = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TractionLoss = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TractionMultiplier = New System.Windows.Forms.TextBox
        Me.gbTransmission = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.EngineType = New System.Windows.Forms.ComboBox
        Me.DriveType = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.EngineAcceleration = New System.Windows.Forms.TextBox
        Me.MaximumVelocity = New System.Windows.Forms.TextBox
        Me.Gears = New System.Windows.Forms.TextBox
        Me.gbSuspension = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.SuspensionBias = New System.Windows.Forms.TextBox
        Me.SuspensionLowerLimit = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.SuspensionUpperLimit = New System.Windows.Forms.TextBox
        Me.SuspensionDampingLevel = New System.Windows.Forms.TextBox
        Me.SuspensionForceLevel = New System.Windows.Forms.TextBox
        Me.gbBrakes = New System.Windows.Forms.GroupBox
        Me.ABS = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.BrakeBias = New System.Windows.Forms.TextBox
        Me.BrakeDeceleration = New System.Windows.Forms.TextBox
        Me.gbMisc = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.CollisionDamageMultiplier = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.RearLights = New System.Windows.Forms.ComboBox
        Me.MonetaryValue = New System.Windows.Forms.TextBox
        Me.FrontLights = New System.Windows.Forms.ComboBox
        Me.gbFlags = New System.Windows.Forms.GroupBox
        Me.lstFlags = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Flags = New System.Windows.Forms.TextBox
        Me.gbVehicle = New System.Windows.Forms.GroupBox
        Me.gbOtherData = New System.Windows.Forms.GroupBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSaveSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompareToOriginalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSave = New System.Windows.Forms.ToolStripButton
        Me.tsbCancel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbReload = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCopy = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsbCopy_Select = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbCopy_AllSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCopy_Design = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbCopy_Engine = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbCopy_TractionAndSteering = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbCopy_Suspension = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbCopy_Brakes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbCopy_Misc = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCopy_Flags = New System.Windows.Forms.ToolStripMenuItem
        Me.ViceCityDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbPaste = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsbPaste_Select = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbPaste_AllSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbPaste_Design = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbPaste_Engine = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbPaste_TractionAndSteering = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbPaste_Suspension = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbPaste_Brakes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbPaste_Misc = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbPaste_Flags = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultValuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmbSettings = New System.Windows.Forms.ToolStripComboBox
        Me.mnuSettings = New System.Windows.Forms.ToolStripButton
        Me.Panel_Settings = New System.Windows.Forms.Panel
        Me.Panel_Settings_Save = New System.Windows.Forms.Panel
        Me.btnCancelSaveSettings = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.btnSaveSettings = New System.Windows.Forms.Button
        Me.SettingNotes = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.SettingDescription = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.SettingName = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.lstSettings = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ImageList_Settings = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.mnuSettings_Save = New System.Windows.Forms.ToolStripButton
        Me.mnuSettings_Replace = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSettings_Delete = New System.Windows.Forms.ToolStripButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_DeactivateToolTip = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbDesign.SuspendLayout()
        Me.gbTractionAndSteering.SuspendLayout()
        Me.gbTransmission.SuspendLayout()
        Me.gbSuspension.SuspendLayout()
        Me.gbBrakes.SuspendLayout()
        Me.gbMisc.SuspendLayout()
        Me.gbFlags.SuspendLayout()
        Me.gbVehicle.SuspendLayout()
        Me.gbOtherData.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel_Settings.SuspendLayout()
        Me.Panel_Settings_Save.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Vehicle
        '
        Me.Vehicle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.Vehicle, "Relates this data with default.ide and other files.")
        Me.Vehicle.Location = New System.Drawing.Point(9, 15)
        Me.Vehicle.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Vehicle.Name = "Vehicle"
        Me.Vehicle.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.Vehicle, True)
        Me.Vehicle.Size = New System.Drawing.Size(180, 13)
        Me.Vehicle.TabIndex = 0
        Me.Vehicle.TabStop = False
        Me.Vehicle.Text = "Test"
        '
        'gbDesign
        '
        Me.gbDesign.Controls.Add(Me.Label10)
        Me.gbDesign.Controls.Add(Me.Label11)
        Me.gbDesign.Controls.Add(Me.Label12)
        Me.gbDesign.Controls.Add(Me.Label9)
        Me.gbDesign.Controls.Add(Me.Label8)
        Me.gbDesign.Controls.Add(Me.Label7)
        Me.gbDesign.Controls.Add(Me.MassZ)
        Me.gbDesign.Controls.Add(Me.MassY)
        Me.gbDesign.Controls.Add(Me.MassX)
        Me.gbDesign.Controls.Add(Me.DimZ)
        Me.gbDesign.Controls.Add(Me.DimY)
        Me.gbDesign.Controls.Add(Me.DimX)
        Me.gbDesign.Controls.Add(Me.Label6)
        Me.gbDesign.Controls.Add(Me.Label5)
        Me.gbDesign.Controls.Add(Me.Label4)
        Me.gbDesign.Controls.Add(Me.Label3)
        Me.gbDesign.Controls.Add(Me.Label2)
        Me.gbDesign.Controls.Add(Me.SeatOffsetDistance)
        Me.gbDesign.Controls.Add(Me.PercentSubmerged)
        Me.gbDesign.Controls.Add(Me.Mass)
        Me.gbDesign.Location = New System.Drawing.Point(12, 91)
        Me.gbDesign.Name = "gbDesign"
        Me.gbDesign.Size = New System.Drawing.Size(206, 137)
        Me.gbDesign.TabIndex = 2
        Me.gbDesign.TabStop = False
        Me.gbDesign.Text = "Design"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label10, "Distance from the centre of the car in metres upward for the centre of mass.")
        Me.Label10.Location = New System.Drawing.Point(110, 116)
        Me.Label10.Name = "Label10"
        Me.HelpProvider1.SetShowHelp(Me.Label10, True)
        Me.Label10.Size = New System.Drawing.Size(14, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Z"
        Me.ToolTipInfo.SetToolTip(Me.Label10, "Distance from the centre of the car in metres upward for the centre of mass.")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label11, "Distance from the centre of the car in metres forward for the centre of mass.")
        Me.Label11.Location = New System.Drawing.Point(110, 101)
        Me.Label11.Name = "Label11"
        Me.HelpProvider1.SetShowHelp(Me.Label11, True)
        Me.Label11.Size = New System.Drawing.Size(14, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Y"
        Me.ToolTipInfo.SetToolTip(Me.Label11, "Distance from the centre of the car in metres forward for the centre of mass.")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label12, "Distance from the centre of the car in metres to the right for the centre of mas" & _
                "s.")
        Me.Label12.Location = New System.Drawing.Point(110, 86)
        Me.Label12.Name = "Label12"
        Me.HelpProvider1.SetShowHelp(Me.Label12, True)
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.Label12, "Distance from the centre of the car in metres to the right for the centre of mass" & _
                ".")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label9, "Height of the vehicle in metres, used for aerodynamic and motion effects.")
        Me.Label9.Location = New System.Drawing.Point(10, 116)
        Me.Label9.Name = "Label9"
        Me.HelpProvider1.SetShowHelp(Me.Label9, True)
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Z"
        Me.ToolTipInfo.SetToolTip(Me.Label9, "Height of the vehicle in metres, used for aerodynamic and motion effects.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label8, "Length of the vehicle in metres, used for aerodynamic and motion effects.")
        Me.Label8.Location = New System.Drawing.Point(10, 101)
        Me.Label8.Name = "Label8"
        Me.HelpProvider1.SetShowHelp(Me.Label8, True)
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Y"
        Me.ToolTipInfo.SetToolTip(Me.Label8, "Length of the vehicle in metres, used for aerodynamic and motion effects.")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label7, "Width of the vehicle in metres, used for aerodynamic and motion effects.")
        Me.Label7.Location = New System.Drawing.Point(10, 86)
        Me.Label7.Name = "Label7"
        Me.HelpProvider1.SetShowHelp(Me.Label7, True)
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.Label7, "Width of the vehicle in metres, used for aerodynamic and motion effects.")
        '
        'MassZ
        '
        Me.MassZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MassZ, "Distance from the centre of the car in metres upward for the centre of mass.")
        Me.MassZ.Location = New System.Drawing.Point(127, 116)
        Me.MassZ.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MassZ.Name = "MassZ"
        Me.HelpProvider1.SetShowHelp(Me.MassZ, True)
        Me.MassZ.Size = New System.Drawing.Size(60, 13)
        Me.MassZ.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.MassZ, "Please enter a numeric value")
        '
        'MassY
        '
        Me.MassY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MassY, "Distance from the centre of the car in metres forward for the centre of mass.")
        Me.MassY.Location = New System.Drawing.Point(127, 101)
        Me.MassY.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MassY.Name = "MassY"
        Me.HelpProvider1.SetShowHelp(Me.MassY, True)
        Me.MassY.Size = New System.Drawing.Size(60, 13)
        Me.MassY.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.MassY, "Please enter a numeric value")
        '
        'MassX
        '
        Me.MassX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MassX, "Distance from the centre of the car in metres to the right for the centre of mass" & _
                ".")
        Me.MassX.Location = New System.Drawing.Point(127, 86)
        Me.MassX.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MassX.Name = "MassX"
        Me.HelpProvider1.SetShowHelp(Me.MassX, True)
        Me.MassX.Size = New System.Drawing.Size(60, 13)
        Me.MassX.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.MassX, "Please enter a numeric value")
        '
        'DimZ
        '
        Me.DimZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.DimZ, "Height of the vehicle in metres, used for aerodynamic and motion effects.")
        Me.DimZ.Location = New System.Drawing.Point(28, 116)
        Me.DimZ.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.DimZ.Name = "DimZ"
        Me.HelpProvider1.SetShowHelp(Me.DimZ, True)
        Me.DimZ.Size = New System.Drawing.Size(60, 13)
        Me.DimZ.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.DimZ, "Please enter a numeric value")
        '
        'DimY
        '
        Me.DimY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.DimY, "Length of the vehicle in metres, used for aerodynamic and motion effects.")
        Me.DimY.Location = New System.Drawing.Point(28, 101)
        Me.DimY.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.DimY.Name = "DimY"
        Me.HelpProvider1.SetShowHelp(Me.DimY, True)
        Me.DimY.Size = New System.Drawing.Size(60, 13)
        Me.DimY.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.DimY, "Please enter a numeric value")
        '
        'DimX
        '
        Me.DimX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.DimX, "Width of the vehicle in metres, used for aerodynamic and motion effects.")
        Me.DimX.Location = New System.Drawing.Point(28, 86)
        Me.DimX.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.DimX.Name = "DimX"
        Me.HelpProvider1.SetShowHelp(Me.DimX, True)
        Me.DimX.Size = New System.Drawing.Size(60, 13)
        Me.DimX.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.DimX, "Please enter a numeric value")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(110, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Center of Mass"
        Me.ToolTipInfo.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(25, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Dimensions"
        Me.ToolTipInfo.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label4, "Distance from door position to seat postion.")
        Me.Label4.Location = New System.Drawing.Point(51, 46)
        Me.Label4.Name = "Label4"
        Me.HelpProvider1.SetShowHelp(Me.Label4, True)
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Seat Offset:"
        Me.ToolTipInfo.SetToolTip(Me.Label4, "Distance from door position to seat postion.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label3, "Percentage of the vehicle height required to be submerged for the car to float.")
        Me.Label3.Location = New System.Drawing.Point(39, 31)
        Me.Label3.Name = "Label3"
        Me.HelpProvider1.SetShowHelp(Me.Label3, True)
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "% Submerged:"
        Me.ToolTipInfo.SetToolTip(Me.Label3, "Percentage of the vehicle height required to be submerged for the car to float.")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label2, "Mass of the vehicle in kilograms.")
        Me.Label2.Location = New System.Drawing.Point(79, 16)
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Mass:"
        Me.ToolTipInfo.SetToolTip(Me.Label2, "Mass of the vehicle in kilograms.")
        '
        'SeatOffsetDistance
        '
        Me.SeatOffsetDistance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SeatOffsetDistance, "Distance from door position to seat postion.")
        Me.SeatOffsetDistance.Location = New System.Drawing.Point(120, 47)
        Me.SeatOffsetDistance.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SeatOffsetDistance.Name = "SeatOffsetDistance"
        Me.HelpProvider1.SetShowHelp(Me.SeatOffsetDistance, True)
        Me.SeatOffsetDistance.Size = New System.Drawing.Size(80, 13)
        Me.SeatOffsetDistance.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.SeatOffsetDistance, "Please enter a numeric value")
        '
        'PercentSubmerged
        '
        Me.PercentSubmerged.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.PercentSubmerged, "Percentage of the vehicle height required to be submerged for the car to float.")
        Me.PercentSubmerged.Location = New System.Drawing.Point(120, 32)
        Me.PercentSubmerged.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PercentSubmerged.Name = "PercentSubmerged"
        Me.HelpProvider1.SetShowHelp(Me.PercentSubmerged, True)
        Me.PercentSubmerged.Size = New System.Drawing.Size(80, 13)
        Me.PercentSubmerged.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.PercentSubmerged, "Please enter a numeric value")
        '
        'Mass
        '
        Me.Mass.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.Mass, "Mass of the vehicle in kilograms.")
        Me.Mass.Location = New System.Drawing.Point(120, 17)
        Me.Mass.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Mass.Name = "Mass"
        Me.HelpProvider1.SetShowHelp(Me.Mass, True)
        Me.Mass.Size = New System.Drawing.Size(80, 13)
        Me.Mass.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Mass, "Please enter a numeric value")
        '
        'gbTractionAndSteering
        '
        Me.gbTractionAndSteering.Controls.Add(Me.Label16)
        Me.gbTractionAndSteering.Controls.Add(Me.SteeringLock)
        Me.gbTractionAndSteering.Controls.Add(Me.Label15)
        Me.gbTractionAndSteering.Controls.Add(Me.TractionBias)
        Me.gbTractionAndSteering.Controls.Add(Me.Label14)
        Me.gbTractionAndSteering.Controls.Add(Me.TractionLoss)
        Me.gbTractionAndSteering.Controls.Add(Me.Label13)
        Me.gbTractionAndSteering.Controls.Add(Me.TractionMultiplier)
        Me.gbTractionAndSteering.Location = New System.Drawing.Point(12, 350)
        Me.gbTractionAndSteering.Name = "gbTractionAndSteering"
        Me.gbTractionAndSteering.Size = New System.Drawing.Size(206, 81)
        Me.gbTractionAndSteering.TabIndex = 4
        Me.gbTractionAndSteering.TabStop = False
        Me.gbTractionAndSteering.Text = "Traction and Steering"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label16, "Maximum rotation of steering arc in degrees; use negatives for rear wheel steered" & _
                " vehicles.")
        Me.Label16.Location = New System.Drawing.Point(45, 62)
        Me.Label16.Name = "Label16"
        Me.HelpProvider1.SetShowHelp(Me.Label16, True)
        Me.Label16.Size = New System.Drawing.Size(76, 13)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Steering Lock:"
        Me.ToolTipInfo.SetToolTip(Me.Label16, "Maximum rotation of steering arc in degrees; use negatives for rear wheel steered" & _
                " vehicles.")
        '
        'SteeringLock
        '
        Me.SteeringLock.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SteeringLock, "Maximum rotation of steering arc in degrees; use negatives for rear wheel steered" & _
                " vehicles.")
        Me.SteeringLock.Location = New System.Drawing.Point(127, 62)
        Me.SteeringLock.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SteeringLock.Name = "SteeringLock"
        Me.HelpProvider1.SetShowHelp(Me.SteeringLock, True)
        Me.SteeringLock.Size = New System.Drawing.Size(73, 13)
        Me.SteeringLock.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.SteeringLock, "Please enter a numeric value")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label15, "Ratio of front axle grip to rear axle grip; higher value shifts grip forwards.")
        Me.Label15.Location = New System.Drawing.Point(49, 47)
        Me.Label15.Name = "Label15"
        Me.HelpProvider1.SetShowHelp(Me.Label15, True)
        Me.Label15.Size = New System.Drawing.Size(72, 13)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Traction Bias:"
        Me.ToolTipInfo.SetToolTip(Me.Label15, "Ratio of front axle grip to rear axle grip; higher value shifts grip forwards.")
        '
        'TractionBias
        '
        Me.TractionBias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.TractionBias, "Ratio of front axle grip to rear axle grip; higher value shifts grip forwards.")
        Me.TractionBias.Location = New System.Drawing.Point(127, 47)
        Me.TractionBias.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TractionBias.Name = "TractionBias"
        Me.HelpProvider1.SetShowHelp(Me.TractionBias, True)
        Me.TractionBias.Size = New System.Drawing.Size(73, 13)
        Me.TractionBias.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.TractionBias, "Please enter a numeric value")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label14, "Accelerating/braking grip of the vehicle as a multiplier of the tyre surface fric" & _
                "tion.")
        Me.Label14.Location = New System.Drawing.Point(47, 32)
        Me.Label14.Name = "Label14"
        Me.HelpProvider1.SetShowHelp(Me.Label14, True)
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Traction Loss:"
        Me.ToolTipInfo.SetToolTip(Me.Label14, "Accelerating/braking grip of the vehicle as a multiplier of the tyre surface fric" & _
                "tion.")
        '
        'TractionLoss
        '
        Me.TractionLoss.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.TractionLoss, "Accelerating/braking grip of the vehicle as a multiplier of the tyre surface fric" & _
                "tion.")
        Me.TractionLoss.Location = New System.Drawing.Point(127, 32)
        Me.TractionLoss.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TractionLoss.Name = "TractionLoss"
        Me.HelpProvider1.SetShowHelp(Me.TractionLoss, True)
        Me.TractionLoss.Size = New System.Drawing.Size(73, 13)
        Me.TractionLoss.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.TractionLoss, "Please enter a numeric value")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label13, "Cornering grip of the vehicle as a multiplier of the tyre surface friction.")
        Me.Label13.Location = New System.Drawing.Point(28, 17)
        Me.Label13.Name = "Label13"
        Me.HelpProvider1.SetShowHelp(Me.Label13, True)
        Me.Label13.Size = New System.Drawing.Size(93, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Traction Multiplier:"
        Me.ToolTipInfo.SetToolTip(Me.Label13, "Cornering grip of the vehicle as a multiplier of the tyre surface friction.")
        '
        'TractionMultiplier
        '
        Me.TractionMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.TractionMultiplier, "Cornering grip of the vehicle as a multiplier of the tyre surface friction.")
        Me.TractionMultiplier.Location = New System.Drawing.Point(127, 17)
        Me.TractionMultiplier.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TractionMultiplier.Name = "TractionMultiplier"
        Me.HelpProvider1.SetShowHelp(Me.TractionMultiplier, True)
        Me.TractionMultiplier.Size = New System.Drawing.Size(73, 13)
        Me.TractionMultiplier.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.TractionMultiplier, "Please enter a numeric value")
        '
        'gbTransmission
        '
        Me.gbTransmission.Controls.Add(Me.Label21)
        Me.gbTransmission.Controls.Add(Me.Label20)
        Me.gbTransmission.Controls.Add(Me.EngineType)
        Me.gbTransmission.Controls.Add(Me.DriveType)
        Me.gbTransmission.Controls.Add(Me.Label17)
        Me.gbTransmission.Controls.Add(Me.Label18)
        Me.gbTransmission.Controls.Add(Me.Label19)
        Me.gbTransmission.Controls.Add(Me.EngineAcceleration)
        Me.gbTransmission.Controls.Add(Me.MaximumVelocity)
        Me.gbTransmission.Controls.Add(Me.Gears)
        Me.gbTransmission.Location = New System.Drawing.Point(12, 234)
        Me.gbTransmission.Name = "gbTransmission"
        Me.gbTransmission.Size = New System.Drawing.Size(206, 110)
        Me.gbTransmission.TabIndex = 3
        Me.gbTransmission.TabStop = False
        Me.gbTransmission.Text = "Engine and Transmission"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label21, "Assigns Petrol, Diesel or Electric engine characteristics.")
        Me.Label21.Location = New System.Drawing.Point(51, 87)
        Me.Label21.Name = "Label21"
        Me.HelpProvider1.SetShowHelp(Me.Label21, True)
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Engine Type:"
        Me.ToolTipInfo.SetToolTip(Me.Label21, "Assigns Petrol, Diesel or Electric engine characteristics.")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label20, "Assigns Front, Rear or 4 wheel drive.")
        Me.Label20.Location = New System.Drawing.Point(59, 65)
        Me.Label20.Name = "Label20"
        Me.HelpProvider1.SetShowHelp(Me.Label20, True)
        Me.Label20.Size = New System.Drawing.Size(62, 13)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Drive Type:"
        Me.ToolTipInfo.SetToolTip(Me.Label20, "Assigns Front, Rear or 4 wheel drive.")
        '
        'EngineType
        '
        Me.EngineType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EngineType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.EngineType.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EngineType.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.EngineType, "Assigns Petrol, Diesel or Electric engine characteristics.")
        Me.EngineType.Items.AddRange(New Object() {"Petrol", "Diesel", "Electric"})
        Me.EngineType.Location = New System.Drawing.Point(127, 84)
        Me.EngineType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.EngineType.Name = "EngineType"
        Me.HelpProvider1.SetShowHelp(Me.EngineType, True)
        Me.EngineType.Size = New System.Drawing.Size(73, 20)
        Me.EngineType.TabIndex = 13
        '
        'DriveType
        '
        Me.DriveType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DriveType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DriveType.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriveType.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.DriveType, "Assigns Front, Rear or 4 wheel drive.")
        Me.DriveType.Items.AddRange(New Object() {"FWD", "RWD", "4WD"})
        Me.DriveType.Location = New System.Drawing.Point(127, 62)
        Me.DriveType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.DriveType.Name = "DriveType"
        Me.HelpProvider1.SetShowHelp(Me.DriveType, True)
        Me.DriveType.Size = New System.Drawing.Size(73, 20)
        Me.DriveType.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label17, "Basic rate of acceleration.")
        Me.Label17.Location = New System.Drawing.Point(16, 47)
        Me.Label17.Name = "Label17"
        Me.HelpProvider1.SetShowHelp(Me.Label17, True)
        Me.Label17.Size = New System.Drawing.Size(105, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Engine Acceleration:"
        Me.ToolTipInfo.SetToolTip(Me.Label17, "Basic rate of acceleration.")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label18, "Limits the top speed.")
        Me.Label18.Location = New System.Drawing.Point(27, 32)
        Me.Label18.Name = "Label18"
        Me.HelpProvider1.SetShowHelp(Me.Label18, True)
        Me.Label18.Size = New System.Drawing.Size(94, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Maximum Velocity:"
        Me.ToolTipInfo.SetToolTip(Me.Label18, "Limits the top speed.")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label19, "Number of gearchange animations and sound effects to use.")
        Me.Label19.Location = New System.Drawing.Point(83, 17)
        Me.Label19.Name = "Label19"
        Me.HelpProvider1.SetShowHelp(Me.Label19, True)
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Gears:"
        Me.ToolTipInfo.SetToolTip(Me.Label19, "Number of gearchange animations and sound effects to use.")
        '
        'EngineAcceleration
        '
        Me.EngineAcceleration.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.EngineAcceleration, "Basic rate of acceleration.")
        Me.EngineAcceleration.Location = New System.Drawing.Point(127, 47)
        Me.EngineAcceleration.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.EngineAcceleration.Name = "EngineAcceleration"
        Me.HelpProvider1.SetShowHelp(Me.EngineAcceleration, True)
        Me.EngineAcceleration.Size = New System.Drawing.Size(73, 13)
        Me.EngineAcceleration.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.EngineAcceleration, "Please enter a numeric value")
        '
        'MaximumVelocity
        '
        Me.MaximumVelocity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MaximumVelocity, "Limits the top speed.")
        Me.MaximumVelocity.Location = New System.Drawing.Point(127, 32)
        Me.MaximumVelocity.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MaximumVelocity.Name = "MaximumVelocity"
        Me.HelpProvider1.SetShowHelp(Me.MaximumVelocity, True)
        Me.MaximumVelocity.Size = New System.Drawing.Size(73, 13)
        Me.MaximumVelocity.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.MaximumVelocity, "Please enter a numeric value")
        '
        'Gears
        '
        Me.Gears.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.Gears, "Number of gearchange animations and sound effects to use.")
        Me.Gears.Location = New System.Drawing.Point(127, 17)
        Me.Gears.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Gears.Name = "Gears"
        Me.HelpProvider1.SetShowHelp(Me.Gears, True)
        Me.Gears.Size = New System.Drawing.Size(73, 13)
        Me.Gears.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.Gears, "Please enter a numeric value")
        '
        'gbSuspension
        '
        Me.gbSuspension.Controls.Add(Me.Label23)
        Me.gbSuspension.Controls.Add(Me.Label27)
        Me.gbSuspension.Controls.Add(Me.SuspensionBias)
        Me.gbSuspension.Controls.Add(Me.SuspensionLowerLimit)
        Me.gbSuspension.Controls.Add(Me.Label24)
        Me.gbSuspension.Controls.Add(Me.Label25)
        Me.gbSuspension.Controls.Add(Me.Label26)
        Me.gbSuspension.Controls.Add(Me.SuspensionUpperLimit)
        Me.gbSuspension.Controls.Add(Me.SuspensionDampingLevel)
        Me.gbSuspension.Controls.Add(Me.SuspensionForceLevel)
        Me.gbSuspension.Location = New System.Drawing.Point(224, 52)
        Me.gbSuspension.Name = "gbSuspension"
        Me.gbSuspension.Size = New System.Drawing.Size(239, 96)
        Me.gbSuspension.TabIndex = 5
        Me.gbSuspension.TabStop = False
        Me.gbSuspension.Text = "Suspension"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label23, "Ratio of suspension force to apply at the rear compared to the front.")
        Me.Label23.Location = New System.Drawing.Point(14, 77)
        Me.Label23.Name = "Label23"
        Me.HelpProvider1.SetShowHelp(Me.Label23, True)
        Me.Label23.Size = New System.Drawing.Size(143, 13)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "Suspension Front/Rear Bias:"
        Me.ToolTipInfo.SetToolTip(Me.Label23, "Ratio of suspension force to apply at the rear compared to the front.")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label27, "Ride height of vehicle in metres.")
        Me.Label27.Location = New System.Drawing.Point(36, 62)
        Me.Label27.Name = "Label27"
        Me.HelpProvider1.SetShowHelp(Me.Label27, True)
        Me.Label27.Size = New System.Drawing.Size(121, 13)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Suspension Lower Limit:"
        Me.ToolTipInfo.SetToolTip(Me.Label27, "Ride height of vehicle in metres.")
        '
        'SuspensionBias
        '
        Me.SuspensionBias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionBias, "Ratio of suspension force to apply at the rear compared to the front.")
        Me.SuspensionBias.Location = New System.Drawing.Point(163, 77)
        Me.SuspensionBias.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionBias.Name = "SuspensionBias"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionBias, True)
        Me.SuspensionBias.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionBias.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.SuspensionBias, "Please enter a numeric value")
        '
        'SuspensionLowerLimit
        '
        Me.SuspensionLowerLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionLowerLimit, "Ride height of vehicle in metres.")
        Me.SuspensionLowerLimit.Location = New System.Drawing.Point(163, 62)
        Me.SuspensionLowerLimit.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionLowerLimit.Name = "SuspensionLowerLimit"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionLowerLimit, True)
        Me.SuspensionLowerLimit.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionLowerLimit.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.SuspensionLowerLimit, "Please enter a numeric value")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label24, "Uppermost movement of wheels in metres.")
        Me.Label24.Location = New System.Drawing.Point(36, 47)
        Me.Label24.Name = "Label24"
        Me.HelpProvider1.SetShowHelp(Me.Label24, True)
        Me.Label24.Size = New System.Drawing.Size(121, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Suspension Upper Limit:"
        Me.ToolTipInfo.SetToolTip(Me.Label24, "Uppermost movement of wheels in metres.")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label25, "Effect of dampers")
        Me.Label25.Location = New System.Drawing.Point(18, 32)
        Me.Label25.Name = "Label25"
        Me.HelpProvider1.SetShowHelp(Me.Label25, True)
        Me.Label25.Size = New System.Drawing.Size(139, 13)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Suspension Damping Level:"
        Me.ToolTipInfo.SetToolTip(Me.Label25, "Effect of dampers")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label26, "Effect of springs")
        Me.Label26.Location = New System.Drawing.Point(33, 17)
        Me.Label26.Name = "Label26"
        Me.HelpProvider1.SetShowHelp(Me.Label26, True)
        Me.Label26.Size = New System.Drawing.Size(124, 13)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "Suspension Force Level:"
        Me.ToolTipInfo.SetToolTip(Me.Label26, "Effect of springs")
        '
        'SuspensionUpperLimit
        '
        Me.SuspensionUpperLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionUpperLimit, "Uppermost movement of wheels in metres.")
        Me.SuspensionUpperLimit.Location = New System.Drawing.Point(163, 47)
        Me.SuspensionUpperLimit.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionUpperLimit.Name = "SuspensionUpperLimit"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionUpperLimit, True)
        Me.SuspensionUpperLimit.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionUpperLimit.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.SuspensionUpperLimit, "Please enter a numeric value")
        '
        'SuspensionDampingLevel
        '
        Me.SuspensionDampingLevel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionDampingLevel, "Effect of dampers")
        Me.SuspensionDampingLevel.Location = New System.Drawing.Point(163, 32)
        Me.SuspensionDampingLevel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionDampingLevel.Name = "SuspensionDampingLevel"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionDampingLevel, True)
        Me.SuspensionDampingLevel.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionDampingLevel.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.SuspensionDampingLevel, "Please enter a numeric value")
        '
        'SuspensionForceLevel
        '
        Me.SuspensionForceLevel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionForceLevel, "Effect of springs")
        Me.SuspensionForceLevel.Location = New System.Drawing.Point(163, 17)
        Me.SuspensionForceLevel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionForceLevel.Name = "SuspensionForceLevel"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionForceLevel, True)
        Me.SuspensionForceLevel.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionForceLevel.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.SuspensionForceLevel, "Please enter a numeric value")
        '
        'gbBrakes
        '
        Me.gbBrakes.Controls.Add(Me.ABS)
        Me.gbBrakes.Controls.Add(Me.Label28)
        Me.gbBrakes.Controls.Add(Me.Label29)
        Me.gbBrakes.Controls.Add(Me.BrakeBias)
        Me.gbBrakes.Controls.Add(Me.BrakeDeceleration)
        Me.gbBrakes.Location = New System.Drawing.Point(224, 154)
        Me.gbBrakes.Name = "gbBrakes"
        Me.gbBrakes.Size = New System.Drawing.Size(239, 79)
        Me.gbBrakes.TabIndex = 6
        Me.gbBrakes.TabStop = False
        Me.gbBrakes.Text = "Brakes"
        '
        'ABS
        '
        Me.HelpProvider1.SetHelpString(Me.ABS, "Should be Anti-lock brake, but seems to have no effect.")
        Me.ABS.Location = New System.Drawing.Point(123, 54)
        Me.ABS.Name = "ABS"
        Me.HelpProvider1.SetShowHelp(Me.ABS, True)
        Me.ABS.Size = New System.Drawing.Size(110, 17)
        Me.ABS.TabIndex = 26
        Me.ABS.Text = "Anti-lock Brakes"
        Me.ABS.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label28, "Ratio of braking force of front compared to rear; higher values move bias forward" & _
                ".")
        Me.Label28.Location = New System.Drawing.Point(96, 32)
        Me.Label28.Name = "Label28"
        Me.HelpProvider1.SetShowHelp(Me.Label28, True)
        Me.Label28.Size = New System.Drawing.Size(61, 13)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "Brake Bias:"
        Me.ToolTipInfo.SetToolTip(Me.Label28, "Ratio of braking force of front compared to rear; higher values move bias forward" & _
                ".")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label29, "Overall decelerative force, set so keyboard controls do not quite lock up the whe" & _
                "els.")
        Me.Label29.Location = New System.Drawing.Point(56, 17)
        Me.Label29.Name = "Label29"
        Me.HelpProvider1.SetShowHelp(Me.Label29, True)
        Me.Label29.Size = New System.Drawing.Size(101, 13)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Brake Deceleration:"
        Me.ToolTipInfo.SetToolTip(Me.Label29, "Overall decelerative force, set so keyboard controls do not quite lock up the whe" & _
                "els.")
        '
        'BrakeBias
        '
        Me.BrakeBias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.BrakeBias, "Ratio of braking force of front compared to rear; higher values move bias forward" & _
                ".")
        Me.BrakeBias.Location = New System.Drawing.Point(163, 32)
        Me.BrakeBias.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.BrakeBias.Name = "BrakeBias"
        Me.HelpProvider1.SetShowHelp(Me.BrakeBias, True)
        Me.BrakeBias.Size = New System.Drawing.Size(70, 13)
        Me.BrakeBias.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.BrakeBias, "Please enter a numeric value")
        '
        'BrakeDeceleration
        '
        Me.BrakeDeceleration.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.BrakeDeceleration, "Overall decelerative force, set so keyboard controls do not quite lock up the whe" & _
                "els.")
        Me.BrakeDeceleration.Location = New System.Drawing.Point(163, 17)
        Me.BrakeDeceleration.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.BrakeDeceleration.Name = "BrakeDeceleration"
        Me.HelpProvider1.SetShowHelp(Me.BrakeDeceleration, True)
        Me.BrakeDeceleration.Size = New System.Drawing.Size(70, 13)
        Me.BrakeDeceleration.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.BrakeDeceleration, "Please enter a numeric value")
        '
        'gbMisc
        '
        Me.gbMisc.Controls.Add(Me.Label34)
        Me.gbMisc.Controls.Add(Me.Label31)
        Me.gbMisc.Controls.Add(Me.Label35)
        Me.gbMisc.Controls.Add(Me.CollisionDamageMultiplier)
        Me.gbMisc.Controls.Add(Me.Label30)
        Me.gbMisc.Controls.Add(Me.RearLights)
        Me.gbMisc.Controls.Add(Me.MonetaryValue)
        Me.gbMisc.Controls.Add(Me.FrontLights)
        Me.gbMisc.Location = New System.Drawing.Point(224, 239)
        Me.gbMisc.Name = "gbMisc"
        Me.gbMisc.Size = New System.Drawing.Size(239, 95)
        Me.gbMisc.TabIndex = 7
        Me.gbMisc.TabStop = False
        Me.gbMisc.Text = "Misc"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label34, "Used to calculate the 'Value of Property Damaged' statistic.")
        Me.Label34.Location = New System.Drawing.Point(63, 32)
        Me.Label34.Name = "Label34"
        Me.HelpProvider1.SetShowHelp(Me.Label34, True)
        Me.Label34.Size = New System.Drawing.Size(84, 13)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "Monetary Value:"
        Me.ToolTipInfo.SetToolTip(Me.Label34, "Used to calculate the 'Value of Property Damaged' statistic.")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label31, "Defines the size of the tail lights of the vehicle. Using numbers out of range ha" & _
                "s unusual effects.")
        Me.Label31.Location = New System.Drawing.Point(87, 72)
        Me.Label31.Name = "Label31"
        Me.HelpProvider1.SetShowHelp(Me.Label31, True)
        Me.Label31.Size = New System.Drawing.Size(64, 13)
        Me.Label31.TabIndex = 17
        Me.Label31.Text = "Rear Lights:"
        Me.ToolTipInfo.SetToolTip(Me.Label31, "Defines the size of the tail lights of the vehicle. Using numbers out of range ha" & _
                "s unusual effects.")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label35, "How much damage vehicle engine gets from collisions. Higher value means more dama" & _
                "ge.")
        Me.Label35.Location = New System.Drawing.Point(12, 17)
        Me.Label35.Name = "Label35"
        Me.HelpProvider1.SetShowHelp(Me.Label35, True)
        Me.Label35.Size = New System.Drawing.Size(135, 13)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "Collision Damage Multiplier:"
        Me.ToolTipInfo.SetToolTip(Me.Label35, "How much damage vehicle engine gets from collisions. Higher value means more dama" & _
                "ge.")
        '
        'CollisionDamageMultiplier
        '
        Me.CollisionDamageMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.CollisionDamageMultiplier, "How much damage vehicle engine gets from collisions. Higher value means more dama" & _
                "ge.")
        Me.CollisionDamageMultiplier.Location = New System.Drawing.Point(163, 17)
        Me.CollisionDamageMultiplier.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CollisionDamageMultiplier.Name = "CollisionDamageMultiplier"
        Me.HelpProvider1.SetShowHelp(Me.CollisionDamageMultiplier, True)
        Me.CollisionDamageMultiplier.Size = New System.Drawing.Size(70, 13)
        Me.CollisionDamageMultiplier.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.CollisionDamageMultiplier, "Please enter a numeric value")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label30, "Defines the size of the head lights of the vehicle. Using numbers out of range ha" & _
                "s unusual effects.")
        Me.Label30.Location = New System.Drawing.Point(86, 51)
        Me.Label30.Name = "Label30"
        Me.HelpProvider1.SetShowHelp(Me.Label30, True)
        Me.Label30.Size = New System.Drawing.Size(65, 13)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "Front Lights:"
        Me.ToolTipInfo.SetToolTip(Me.Label30, "Defines the size of the head lights of the vehicle. Using numbers out of range ha" & _
                "s unusual effects.")
        '
        'RearLights
        '
        Me.RearLights.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RearLights.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RearLights.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RearLights.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.RearLights, "Defines the size of the tail lights of the vehicle. Using numbers out of range ha" & _
                "s unusual effects.")
        Me.RearLights.Items.AddRange(New Object() {"Long", "Small", "Big", "Tall"})
        Me.RearLights.Location = New System.Drawing.Point(163, 69)
        Me.RearLights.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.RearLights.Name = "RearLights"
        Me.HelpProvider1.SetShowHelp(Me.RearLights, True)
        Me.RearLights.Size = New System.Drawing.Size(70, 20)
        Me.RearLights.TabIndex = 30
        '
        'MonetaryValue
        '
        Me.MonetaryValue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MonetaryValue, "Used to calculate the 'Value of Property Damaged' statistic.")
        Me.MonetaryValue.Location = New System.Drawing.Point(163, 32)
        Me.MonetaryValue.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MonetaryValue.Name = "MonetaryValue"
        Me.HelpProvider1.SetShowHelp(Me.MonetaryValue, True)
        Me.MonetaryValue.Size = New System.Drawing.Size(70, 13)
        Me.MonetaryValue.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.MonetaryValue, "Please enter a numeric value")
        '
        'FrontLights
        '
        Me.FrontLights.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FrontLights.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.FrontLights.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrontLights.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.FrontLights, "Defines the size of the head lights of the vehicle. Using numbers out of range ha" & _
                "s unusual effects.")
        Me.FrontLights.Items.AddRange(New Object() {"Long", "Small", "Big", "Tall"})
        Me.FrontLights.Location = New System.Drawing.Point(163, 47)
        Me.FrontLights.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.FrontLights.Name = "FrontLights"
        Me.HelpProvider1.SetShowHelp(Me.FrontLights, True)
        Me.FrontLights.Size = New System.Drawing.Size(70, 20)
        Me.FrontLights.TabIndex = 29
        '
        'gbFlags
        '
        Me.gbFlags.Controls.Add(Me.lstFlags)
        Me.gbFlags.Controls.Add(Me.Label1)
        Me.gbFlags.Controls.Add(Me.Flags)
        Me.gbFlags.Location = New System.Drawing.Point(469, 52)
        Me.gbFlags.Name = "gbFlags"
        Me.gbFlags.Size = New System.Drawing.Size(171, 379)
        Me.gbFlags.TabIndex = 9
        Me.gbFlags.TabStop = False
        Me.gbFlags.Text = "Flags"
        '
        'lstFlags
        '
        Me.lstFlags.CausesValidation = False
        Me.lstFlags.CheckBoxes = True
        Me.lstFlags.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lstFlags.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFlags.FullRowSelect = True
        Me.lstFlags.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ListViewItem12.StateImageIndex = 0
        ListViewItem12.Tag = "1G_BOOST"
        ListViewItem12.ToolTipText = "Makes tyres spin more readily from standing starts."
        ListViewItem13.StateImageIndex = 0
        ListViewItem13.Tag = "2G_BOOST"
        ListViewItem13.ToolTipText = "Makes tyres spin more readily at low speeds."
        ListViewItem14.StateImageIndex = 0
        ListViewItem14.Tag = "DBL_EXHAUST"
        ListViewItem14.ToolTipText = "Allows second exhaust particle animation."
        ListViewItem15.StateImageIndex = 0
        ListViewItem15.Tag = "HALOGEN_LIGHTS"
        ListViewItem15.ToolTipText = "Slightly manipulates appearence of vehicle lights."
        ListViewItem16.StateImageIndex = 0
        ListViewItem16.Tag = "HANGING_BOOT"
        ListViewItem16.ToolTipText = "Manipulates operation of boot object."
        ListViewItem17.StateImageIndex = 0
        ListViewItem17.Tag = "HAS_NO_ROOF"
        ListViewItem17.ToolTipText = "Various slight effects."
        ListViewItem18.StateImageIndex = 0
        ListViewItem18.Tag = "IS_BIG"
        ListViewItem18.ToolTipText = "Changes the way that the AI drives around corners."
        ListViewItem19.StateImageIndex = 0
        ListViewItem19.Tag = "IS_BUS"
        ListViewItem19.ToolTipText = "Unsure of precise application."
        ListViewItem20.StateImageIndex = 0
        ListViewItem20.Tag = "IS_LOW"
        ListViewItem20.ToolTipText = "Makes driver recline into seat."
        ListViewItem11.StateImageIndex = 0
        ListViewItem11.Tag = "IS_VAN"
        ListViewItem11.ToolTipText = "Allows double boot object."
        ListViewItem21.StateImageIndex = 0
        ListViewItem21.Tag = "NEUTRALHANDLING"
        ListViewItem21.ToolTipText = "Effects handling while coasting"
        ListViewItem22.StateImageIndex = 0
        ListViewItem22.Tag = "NO_DOORS"
        ListViewItem22.ToolTipText = "Removes all testing for doors; used with BF Injection."
        ListViewItem23.StateImageIndex = 0
        ListViewItem23.Tag = "NOSWING_BOOT"
        ListViewItem23.ToolTipText = "Manipulates operation of boot object."
        ListViewItem24.StateImageIndex = 0
        ListViewItem24.Tag = "NONPLAYER_STABILISER"
        ListViewItem24.ToolTipText = "Stabilizes handling."
        ListViewItem25.StateImageIndex = 0
        ListViewItem25.Tag = "REV_BONNET"
        ListViewItem25.ToolTipText = "Reverses how the direction boot and bonnet axis operate."
        ListViewItem26.StateImageIndex = 0
        ListViewItem26.Tag = "TAILGATE_BOOT"
        ListViewItem26.ToolTipText = "Manipulates operation of boot object."
        Me.lstFlags.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem11, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26})
        Me.lstFlags.LabelWrap = False
        Me.lstFlags.Location = New System.Drawing.Point(6, 41)
        Me.lstFlags.Name = "lstFlags"
        Me.lstFlags.ShowGroups = False
        Me.lstFlags.ShowItemToolTips = True
        Me.lstFlags.Size = New System.Drawing.Size(159, 332)
        Me.lstFlags.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstFlags.TabIndex = 32
        Me.lstFlags.UseCompatibleStateImageBehavior = False
        Me.lstFlags.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Flag"
        Me.ColumnHeader1.Width = 138
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Hex value:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Flags
        '
        Me.Flags.BackColor = System.Drawing.SystemColors.Control
        Me.Flags.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Flags.Location = New System.Drawing.Point(70, 19)
        Me.Flags.Name = "Flags"
        Me.Flags.ReadOnly = True
        Me.Flags.Size = New System.Drawing.Size(90, 13)
        Me.Flags.TabIndex = 0
        Me.Flags.TabStop = False
        Me.Flags.Text = "A20F"
        '
        'gbVehicle
        '
        Me.gbVehicle.Controls.Add(Me.Vehicle)
        Me.HelpProvider1.SetHelpString(Me.gbVehicle, "Relates this data with default.ide and other files.")
        Me.gbVehicle.Location = New System.Drawing.Point(12, 52)
        Me.gbVehicle.Name = "gbVehicle"
        Me.HelpProvider1.SetShowHelp(Me.gbVehicle, True)
        Me.gbVehicle.Size = New System.Drawing.Size(206, 33)
        Me.gbVehicle.TabIndex = 1
        Me.gbVehicle.TabStop = False
        Me.gbVehicle.Text = "Vehicle"
        '
        'gbOtherData
        '
        Me.gbOtherData.Controls.Add(Me.txtNotes)
        Me.HelpProvider1.SetHelpString(Me.gbOtherData, "Notes related to saved settings")
        Me.gbOtherData.Location = New System.Drawing.Point(224, 340)
        Me.gbOtherData.Name = "gbOtherData"
        Me.HelpProvider1.SetShowHelp(Me.gbOtherData, True)
        Me.gbOtherData.Size = New System.Drawing.Size(239, 91)
        Me.gbOtherData.TabIndex = 8
        Me.gbOtherData.TabStop = False
        Me.gbOtherData.Text = "Setting Notes"
        '
        'txtNotes
        '
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.txtNotes, "Notes related to saved settings")
        Me.txtNotes.Location = New System.Drawing.Point(6, 16)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider1.SetShowHelp(Me.txtNotes, True)
        Me.txtNotes.Size = New System.Drawing.Size(227, 69)
        Me.txtNotes.TabIndex = 31
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.ToolsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(652, 24)
        Me.MenuStrip1.TabIndex = 23
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave, Me.mnuCancel, Me.ToolStripSeparator3, Me.mnuSaveSettings})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuSave
        '
        Me.mnuSave.Image = My.Resources.Resources.saveHS
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(163, 22)
        Me.mnuSave.Text = "Save"
        '
        'mnuCancel
        '
        Me.mnuCancel.Image = My.Resources.Resources.Button_Cancel_16x16
        Me.mnuCancel.Name = "mnuCancel"
        Me.mnuCancel.Size = New System.Drawing.Size(163, 22)
        Me.mnuCancel.Text = "Cancel"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(160, 6)
        '
        'mnuSaveSettings
        '
        Me.mnuSaveSettings.Image = My.Resources.Resources.Floppy_16
        Me.mnuSaveSettings.Name = "mnuSaveSettings"
        Me.mnuSaveSettings.Size = New System.Drawing.Size(163, 22)
        Me.mnuSaveSettings.Text = "Save Settings..."
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.mnuEdit.Text = "Edit"
        Me.mnuEdit.Visible = False
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.Edit_Copy_16
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.CopyToolStripMenuItem.Text = "Copy All"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.Edit_Paste_16
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.PasteToolStripMenuItem.Text = "Paste All"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompareToOriginalToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        Me.ToolsToolStripMenuItem.Visible = False
        '
        'CompareToOriginalToolStripMenuItem
        '
        Me.CompareToOriginalToolStripMenuItem.Name = "CompareToOriginalToolStripMenuItem"
        Me.CompareToOriginalToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CompareToOriginalToolStripMenuItem.Text = "Compare to Original..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.tsbCancel, Me.ToolStripSeparator9, Me.tsbReload, Me.ToolStripSeparator1, Me.tsbCopy, Me.tsbPaste, Me.ToolStripSeparator5, Me.cmbSettings, Me.mnuSettings})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(652, 25)
        Me.ToolStrip1.TabIndex = 33
        Me.ToolStrip1.TabStop = True
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbSave
        '
        Me.tsbSave.AutoToolTip = False
        Me.tsbSave.Image = My.Resources.Resources.saveHS
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(51, 22)
        Me.tsbSave.Text = "Save"
        '
        'tsbCancel
        '
        Me.tsbCancel.AutoToolTip = False
        Me.tsbCancel.Image = My.Resources.Resources.Button_Cancel_16x16
        Me.tsbCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancel.Name = "tsbCancel"
        Me.tsbCancel.Size = New System.Drawing.Size(59, 22)
        Me.tsbCancel.Text = "Cancel"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tsbReload
        '
        Me.tsbReload.Image = My.Resources.Resources.Reload_Blue_16
        Me.tsbReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReload.Name = "tsbReload"
        Me.tsbReload.Size = New System.Drawing.Size(60, 22)
        Me.tsbReload.Text = "Reload"
        Me.tsbReload.ToolTipText = "Reload Vehicle"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCopy
        '
        Me.tsbCopy.AutoToolTip = False
        Me.tsbCopy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCopy_Select, Me.tsbCopy_AllSettings, Me.ToolStripSeparator4, Me.tsbCopy_Design, Me.tsbCopy_Engine, Me.tsbCopy_TractionAndSteering, Me.tsbCopy_Suspension, Me.tsbCopy_Brakes, Me.tsbCopy_Misc, Me.ToolStripSeparator11, Me.tsbCopy_Flags, Me.ViceCityDefaultsToolStripMenuItem})
        Me.tsbCopy.Image = My.Resources.Resources.Edit_Copy_16
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(61, 22)
        Me.tsbCopy.Text = "Copy"
        '
        'tsbCopy_Select
        '
        Me.tsbCopy_Select.Name = "tsbCopy_Select"
        Me.tsbCopy_Select.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_Select.Text = "Select..."
        Me.tsbCopy_Select.Visible = False
        '
        'tsbCopy_AllSettings
        '
        Me.tsbCopy_AllSettings.Name = "tsbCopy_AllSettings"
        Me.tsbCopy_AllSettings.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_AllSettings.Text = "All Settings"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(178, 6)
        '
        'tsbCopy_Design
        '
        Me.tsbCopy_Design.Name = "tsbCopy_Design"
        Me.tsbCopy_Design.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_Design.Text = "Design"
        '
        'tsbCopy_Engine
        '
        Me.tsbCopy_Engine.Name = "tsbCopy_Engine"
        Me.tsbCopy_Engine.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_Engine.Text = "Engine"
        '
        'tsbCopy_TractionAndSteering
        '
        Me.tsbCopy_TractionAndSteering.Name = "tsbCopy_TractionAndSteering"
        Me.tsbCopy_TractionAndSteering.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_TractionAndSteering.Text = "Traction"
        '
        'tsbCopy_Suspension
        '
        Me.tsbCopy_Suspension.Name = "tsbCopy_Suspension"
        Me.tsbCopy_Suspension.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_Suspension.Text = "Suspension"
        '
        'tsbCopy_Brakes
        '
        Me.tsbCopy_Brakes.Name = "tsbCopy_Brakes"
        Me.tsbCopy_Brakes.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_Brakes.Text = "Brakes"
        '
        'tsbCopy_Misc
        '
        Me.tsbCopy_Misc.Name = "tsbCopy_Misc"
        Me.tsbCopy_Misc.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_Misc.Text = "Misc"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(178, 6)
        '
        'tsbCopy_Flags
        '
        Me.tsbCopy_Flags.Name = "tsbCopy_Flags"
        Me.tsbCopy_Flags.Size = New System.Drawing.Size(181, 22)
        Me.tsbCopy_Flags.Text = "Flags"
        '
        'ViceCityDefaultsToolStripMenuItem
        '
        Me.ViceCityDefaultsToolStripMenuItem.Name = "ViceCityDefaultsToolStripMenuItem"
        Me.ViceCityDefaultsToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ViceCityDefaultsToolStripMenuItem.Text = "Vice City Defaults..."
        Me.ViceCityDefaultsToolStripMenuItem.Visible = False
        '
        'tsbPaste
        '
        Me.tsbPaste.AutoToolTip = False
        Me.tsbPaste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPaste_Select, Me.tsbPaste_AllSettings, Me.ToolStripSeparator2, Me.tsbPaste_Design, Me.tsbPaste_Engine, Me.tsbPaste_TractionAndSteering, Me.tsbPaste_Suspension, Me.tsbPaste_Brakes, Me.tsbPaste_Misc, Me.ToolStripSeparator10, Me.tsbPaste_Flags, Me.DefaultValuesToolStripMenuItem})
        Me.tsbPaste.Image = My.Resources.Resources.Edit_Paste_16
        Me.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Size = New System.Drawing.Size(63, 22)
        Me.tsbPaste.Text = "Paste"
        '
        'tsbPaste_Select
        '
        Me.tsbPaste_Select.Name = "tsbPaste_Select"
        Me.tsbPaste_Select.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_Select.Text = "Select..."
        Me.tsbPaste_Select.Visible = False
        '
        'tsbPaste_AllSettings
        '
        Me.tsbPaste_AllSettings.Name = "tsbPaste_AllSettings"
        Me.tsbPaste_AllSettings.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_AllSettings.Text = "All Settings"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(178, 6)
        '
        'tsbPaste_Design
        '
        Me.tsbPaste_Design.Name = "tsbPaste_Design"
        Me.tsbPaste_Design.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_Design.Text = "Design"
        '
        'tsbPaste_Engine
        '
        Me.tsbPaste_Engine.Name = "tsbPaste_Engine"
        Me.tsbPaste_Engine.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_Engine.Text = "Engine"
        '
        'tsbPaste_TractionAndSteering
        '
        Me.tsbPaste_TractionAndSteering.Name = "tsbPaste_TractionAndSteering"
        Me.tsbPaste_TractionAndSteering.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_TractionAndSteering.Text = "Traction"
        '
        'tsbPaste_Suspension
        '
        Me.tsbPaste_Suspension.Name = "tsbPaste_Suspension"
        Me.tsbPaste_Suspension.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_Suspension.Text = "Suspension"
        '
        'tsbPaste_Brakes
        '
        Me.tsbPaste_Brakes.Name = "tsbPaste_Brakes"
        Me.tsbPaste_Brakes.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_Brakes.Text = "Brakes"
        '
        'tsbPaste_Misc
        '
        Me.tsbPaste_Misc.Name = "tsbPaste_Misc"
        Me.tsbPaste_Misc.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_Misc.Text = "Misc"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(178, 6)
        '
        'tsbPaste_Flags
        '
        Me.tsbPaste_Flags.Name = "tsbPaste_Flags"
        Me.tsbPaste_Flags.Size = New System.Drawing.Size(181, 22)
        Me.tsbPaste_Flags.Text = "Flags"
        '
        'DefaultValuesToolStripMenuItem
        '
        Me.DefaultValuesToolStripMenuItem.Name = "DefaultValuesToolStripMenuItem"
        Me.DefaultValuesToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.DefaultValuesToolStripMenuItem.Text = "Vice City Defaults..."
        Me.DefaultValuesToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'cmbSettings
        '
        Me.cmbSettings.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmbSettings.AutoSize = False
        Me.cmbSettings.DropDownHeight = 392
        Me.cmbSettings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSettings.IntegralHeight = False
        Me.cmbSettings.Name = "cmbSettings"
        Me.cmbSettings.Size = New System.Drawing.Size(200, 21)
        Me.cmbSettings.Sorted = True
        '
        'mnuSettings
        '
        Me.mnuSettings.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuSettings.AutoToolTip = False
        Me.mnuSettings.CheckOnClick = True
        Me.mnuSettings.Image = My.Resources.Resources.Configure_16
        Me.mnuSettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(66, 22)
        Me.mnuSettings.Text = "Settings"
        '
        'Panel_Settings
        '
        Me.Panel_Settings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Settings.Controls.Add(Me.Panel_Settings_Save)
        Me.Panel_Settings.Controls.Add(Me.lstSettings)
        Me.Panel_Settings.Controls.Add(Me.ToolStrip2)
        Me.Panel_Settings.Location = New System.Drawing.Point(12, 464)
        Me.Panel_Settings.Name = "Panel_Settings"
        Me.Panel_Settings.Size = New System.Drawing.Size(415, 200)
        Me.Panel_Settings.TabIndex = 53
        Me.Panel_Settings.Visible = False
        '
        'Panel_Settings_Save
        '
        Me.Panel_Settings_Save.Controls.Add(Me.btnCancelSaveSettings)
        Me.Panel_Settings_Save.Controls.Add(Me.Label37)
        Me.Panel_Settings_Save.Controls.Add(Me.btnSaveSettings)
        Me.Panel_Settings_Save.Controls.Add(Me.SettingNotes)
        Me.Panel_Settings_Save.Controls.Add(Me.Label36)
        Me.Panel_Settings_Save.Controls.Add(Me.SettingDescription)
        Me.Panel_Settings_Save.Controls.Add(Me.Label33)
        Me.Panel_Settings_Save.Controls.Add(Me.SettingName)
        Me.Panel_Settings_Save.Controls.Add(Me.Label32)
        Me.Panel_Settings_Save.Location = New System.Drawing.Point(0, 26)
        Me.Panel_Settings_Save.Name = "Panel_Settings_Save"
        Me.Panel_Settings_Save.Size = New System.Drawing.Size(412, 172)
        Me.Panel_Settings_Save.TabIndex = 2
        Me.Panel_Settings_Save.Visible = False
        '
        'btnCancelSaveSettings
        '
        Me.btnCancelSaveSettings.Image = My.Resources.Resources.Button_Cancel_16x16
        Me.btnCancelSaveSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelSaveSettings.Location = New System.Drawing.Point(322, 130)
        Me.btnCancelSaveSettings.Name = "btnCancelSaveSettings"
        Me.btnCancelSaveSettings.Size = New System.Drawing.Size(80, 32)
        Me.btnCancelSaveSettings.TabIndex = 57
        Me.btnCancelSaveSettings.Text = " Cancel"
        Me.btnCancelSaveSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancelSaveSettings.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(228, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(138, 13)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "(Required.  Must be unique)"
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Image = My.Resources.Resources.Floppy_16
        Me.btnSaveSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveSettings.Location = New System.Drawing.Point(322, 95)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(80, 32)
        Me.btnSaveSettings.TabIndex = 54
        Me.btnSaveSettings.Text = "  Save"
        Me.btnSaveSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSaveSettings.UseVisualStyleBackColor = True
        '
        'SettingNotes
        '
        Me.SettingNotes.Location = New System.Drawing.Point(9, 92)
        Me.SettingNotes.Multiline = True
        Me.SettingNotes.Name = "SettingNotes"
        Me.SettingNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SettingNotes.Size = New System.Drawing.Size(303, 72)
        Me.SettingNotes.TabIndex = 5
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 78)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 13)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "Setting Notes"
        '
        'SettingDescription
        '
        Me.SettingDescription.Location = New System.Drawing.Point(9, 54)
        Me.SettingDescription.Name = "SettingDescription"
        Me.SettingDescription.Size = New System.Drawing.Size(394, 20)
        Me.SettingDescription.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Setting Description"
        '
        'SettingName
        '
        Me.SettingName.Location = New System.Drawing.Point(9, 16)
        Me.SettingName.Name = "SettingName"
        Me.SettingName.Size = New System.Drawing.Size(189, 20)
        Me.SettingName.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(71, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Setting Name"
        '
        'lstSettings
        '
        Me.lstSettings.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstSettings.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSettings.FullRowSelect = True
        Me.lstSettings.GridLines = True
        Me.lstSettings.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstSettings.HideSelection = False
        Me.lstSettings.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lstSettings.Location = New System.Drawing.Point(0, 25)
        Me.lstSettings.Name = "lstSettings"
        Me.lstSettings.ShowItemToolTips = True
        Me.lstSettings.Size = New System.Drawing.Size(413, 173)
        Me.lstSettings.SmallImageList = Me.ImageList_Settings
        Me.lstSettings.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstSettings.TabIndex = 1
        Me.lstSettings.UseCompatibleStateImageBehavior = False
        Me.lstSettings.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Setting Name"
        Me.ColumnHeader3.Width = 135
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Description"
        Me.ColumnHeader4.Width = 256
        '
        'ImageList_Settings
        '
        Me.ImageList_Settings.ImageStream = CType(resources.GetObject("ImageList_Settings.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Settings.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Settings.Images.SetKeyName(0, "Settings_16.png")
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.White
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSettings_Save, Me.mnuSettings_Replace, Me.ToolStripSeparator8, Me.mnuSettings_Delete})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(413, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'mnuSettings_Save
        '
        Me.mnuSettings_Save.AutoToolTip = False
        Me.mnuSettings_Save.CheckOnClick = True
        Me.mnuSettings_Save.Image = My.Resources.Resources.Floppy_16
        Me.mnuSettings_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSettings_Save.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.mnuSettings_Save.Name = "mnuSettings_Save"
        Me.mnuSettings_Save.Size = New System.Drawing.Size(60, 22)
        Me.mnuSettings_Save.Text = "Create"
        '
        'mnuSettings_Replace
        '
        Me.mnuSettings_Replace.AutoToolTip = False
        Me.mnuSettings_Replace.CheckOnClick = True
        Me.mnuSettings_Replace.Image = My.Resources.Resources.Settings_Replace_16
        Me.mnuSettings_Replace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSettings_Replace.Name = "mnuSettings_Replace"
        Me.mnuSettings_Replace.Size = New System.Drawing.Size(65, 22)
        Me.mnuSettings_Replace.Text = "Replace"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'mnuSettings_Delete
        '
        Me.mnuSettings_Delete.Image = My.Resources.Resources.Edit_Delete_16
        Me.mnuSettings_Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSettings_Delete.Name = "mnuSettings_Delete"
        Me.mnuSettings_Delete.Size = New System.Drawing.Size(58, 22)
        Me.mnuSettings_Delete.Text = "Delete"
        Me.mnuSettings_Delete.ToolTipText = "Delete Selected Items"
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = False
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Validation Failed"
        '
        'Timer_DeactivateToolTip
        '
        Me.Timer_DeactivateToolTip.Interval = 4000
        '
        'ToolTipInfo
        '
        Me.ToolTipInfo.AutoPopDelay = 30000
        Me.ToolTipInfo.InitialDelay = 1000
        Me.ToolTipInfo.IsBalloon = True
        Me.ToolTipInfo.ReshowDelay = 100
        Me.ToolTipInfo.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipInfo.ToolTipTitle = "Description"
        '
        'frmEdit_III_Handling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 442)
        Me.Controls.Add(Me.Panel_Settings)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.gbOtherData)
        Me.Controls.Add(Me.gbFlags)
        Me.Controls.Add(Me.gbMisc)
        Me.Controls.Add(Me.gbSuspension)
        Me.Controls.Add(Me.gbTransmission)
        Me.Controls.Add(Me.gbTractionAndSteering)
        Me.Controls.Add(Me.gbDesign)
        Me.Controls.Add(Me.gbVehicle)
        Me.Controls.Add(Me.gbBrakes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEdit_III_Handling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit GTA III Vehicle"
        Me.gbDesign.ResumeLayout(False)
        Me.gbDesign.PerformLayout()
        Me.gbTractionAndSteering.ResumeLayout(False)
        Me.gbTractionAndSteering.PerformLayout()
        Me.gbTransmission.ResumeLayout(False)
        Me.gbTransmission.PerformLayout()
        Me.gbSuspension.ResumeLayout(False)
        Me.gbSuspension.PerformLayout()
        Me.gbBrakes.ResumeLayout(False)
        Me.gbBrakes.PerformLayout()
        Me.gbMisc.ResumeLayout(False)
        Me.gbMisc.PerformLayout()
        Me.gbFlags.ResumeLayout(False)
        Me.gbFlags.PerformLayout()
        Me.gbVehicle.ResumeLayout(False)
        Me.gbVehicle.PerformLayout()
        Me.gbOtherData.ResumeLayout(False)
        Me.gbOtherData.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel_Settings.ResumeLayout(False)
        Me.Panel_Settings.PerformLayout()
        Me.Panel_Settings_Save.ResumeLayout(False)
        Me.Panel_Settings_Save.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
