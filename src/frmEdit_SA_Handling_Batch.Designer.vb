<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdit_SA_Handling_Batch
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Default Settings", "Default Vice City Settings"}, 0)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdit_SA_Handling_Batch))
        Me.Vehicle = New System.Windows.Forms.TextBox
        Me.gbDesign = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.MassZ = New System.Windows.Forms.TextBox
        Me.MassY = New System.Windows.Forms.TextBox
        Me.MassX = New System.Windows.Forms.TextBox
        Me.DragMultiplier = New System.Windows.Forms.TextBox
        Me.TurnMass = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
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
        Me.Label10 = New System.Windows.Forms.Label
        Me.EngineInertia = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.EngineAcceleration = New System.Windows.Forms.TextBox
        Me.MaximumVelocity = New System.Windows.Forms.TextBox
        Me.Gears = New System.Windows.Forms.TextBox
        Me.gbSuspension = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.SuspensionHighSpdComDamp = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.SuspensionAntidiveMultiplier = New System.Windows.Forms.TextBox
        Me.SuspensionBias = New System.Windows.Forms.TextBox
        Me.SuspensionLowerLimit = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.SuspensionUpperLimit = New System.Windows.Forms.TextBox
        Me.SuspensionDampingLevel = New System.Windows.Forms.TextBox
        Me.SuspensionForceLevel = New System.Windows.Forms.TextBox
        Me.gbBrakes = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.BrakeBias = New System.Windows.Forms.TextBox
        Me.BrakeDeceleration = New System.Windows.Forms.TextBox
        Me.gbMisc = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.CollisionDamageMultiplier = New System.Windows.Forms.TextBox
        Me.MonetaryValue = New System.Windows.Forms.TextBox
        Me.gbVehicle = New System.Windows.Forms.GroupBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSaveSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSave = New System.Windows.Forms.ToolStripButton
        Me.tsbCancel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.cmbMode = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.tsbClearForm = New System.Windows.Forms.ToolStripButton
        Me.tsbFillForm = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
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
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ImageList_Settings = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.mnuSettings_Save = New System.Windows.Forms.ToolStripButton
        Me.mnuSettings_Replace = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSettings_Delete = New System.Windows.Forms.ToolStripButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_DeactivateToolTip = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.gbOtherData = New System.Windows.Forms.GroupBox
        Me.SB1 = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.PB1 = New System.Windows.Forms.ToolStripProgressBar
        Me.Panel_AllSettings = New System.Windows.Forms.Panel
        Me.cmdHide = New System.Windows.Forms.Button
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbDesign.SuspendLayout()
        Me.gbTractionAndSteering.SuspendLayout()
        Me.gbTransmission.SuspendLayout()
        Me.gbSuspension.SuspendLayout()
        Me.gbBrakes.SuspendLayout()
        Me.gbMisc.SuspendLayout()
        Me.gbVehicle.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel_Settings.SuspendLayout()
        Me.Panel_Settings_Save.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.gbOtherData.SuspendLayout()
        Me.SB1.SuspendLayout()
        Me.Panel_AllSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'Vehicle
        '
        Me.Vehicle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.Vehicle, "Relates this data with vehicles.ide and other files.")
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
        Me.gbDesign.Controls.Add(Me.Label9)
        Me.gbDesign.Controls.Add(Me.Label5)
        Me.gbDesign.Controls.Add(Me.Label8)
        Me.gbDesign.Controls.Add(Me.Label7)
        Me.gbDesign.Controls.Add(Me.MassZ)
        Me.gbDesign.Controls.Add(Me.MassY)
        Me.gbDesign.Controls.Add(Me.MassX)
        Me.gbDesign.Controls.Add(Me.DragMultiplier)
        Me.gbDesign.Controls.Add(Me.TurnMass)
        Me.gbDesign.Controls.Add(Me.Label6)
        Me.gbDesign.Controls.Add(Me.Label4)
        Me.gbDesign.Controls.Add(Me.Label3)
        Me.gbDesign.Controls.Add(Me.Label2)
        Me.gbDesign.Controls.Add(Me.SeatOffsetDistance)
        Me.gbDesign.Controls.Add(Me.PercentSubmerged)
        Me.gbDesign.Controls.Add(Me.Mass)
        Me.gbDesign.Location = New System.Drawing.Point(3, 42)
        Me.gbDesign.Name = "gbDesign"
        Me.gbDesign.Size = New System.Drawing.Size(206, 141)
        Me.gbDesign.TabIndex = 2
        Me.gbDesign.TabStop = False
        Me.gbDesign.Text = "Design"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpString(Me.Label9, "Distance from the centre of the car in metres upwards for the centre of mass.")
        Me.Label9.Location = New System.Drawing.Point(23, 122)
        Me.Label9.Name = "Label9"
        Me.HelpProvider1.SetShowHelp(Me.Label9, True)
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Center of Mass Z:"
        Me.ToolTipInfo.SetToolTip(Me.Label9, "Distance from the centre of the car in metres upwards for the centre of mass.")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpString(Me.Label5, "Distance from the centre of the car in metres forwards for the centre of mass.")
        Me.Label5.Location = New System.Drawing.Point(23, 107)
        Me.Label5.Name = "Label5"
        Me.HelpProvider1.SetShowHelp(Me.Label5, True)
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Center of Mass Y:"
        Me.ToolTipInfo.SetToolTip(Me.Label5, "Distance from the centre of the car in metres forwards for the centre of mass.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label8, "Changes resistance to movement.")
        Me.Label8.Location = New System.Drawing.Point(37, 47)
        Me.Label8.Name = "Label8"
        Me.HelpProvider1.SetShowHelp(Me.Label8, True)
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Drag Multiplier:"
        Me.ToolTipInfo.SetToolTip(Me.Label8, "Changes resistance to movement.")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label7, "Used to calculate motion effects. Needs experiments.")
        Me.Label7.Location = New System.Drawing.Point(54, 32)
        Me.Label7.Name = "Label7"
        Me.HelpProvider1.SetShowHelp(Me.Label7, True)
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Turn Mass:"
        Me.ToolTipInfo.SetToolTip(Me.Label7, "Used to calculate motion effects. Needs experiments.")
        '
        'MassZ
        '
        Me.MassZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MassZ, "Distance from the centre of the car in metres upwards for the centre of mass.")
        Me.MassZ.Location = New System.Drawing.Point(120, 122)
        Me.MassZ.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MassZ.Name = "MassZ"
        Me.HelpProvider1.SetShowHelp(Me.MassZ, True)
        Me.MassZ.Size = New System.Drawing.Size(80, 13)
        Me.MassZ.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.MassZ, "Please enter a numeric value")
        '
        'MassY
        '
        Me.MassY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MassY, "Distance from the centre of the car in metres forwards for the centre of mass.")
        Me.MassY.Location = New System.Drawing.Point(120, 107)
        Me.MassY.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MassY.Name = "MassY"
        Me.HelpProvider1.SetShowHelp(Me.MassY, True)
        Me.MassY.Size = New System.Drawing.Size(80, 13)
        Me.MassY.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.MassY, "Please enter a numeric value")
        '
        'MassX
        '
        Me.MassX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MassX, "Distance from the centre of the car in metres to the right for the centre of mass." & _
        "")
        Me.MassX.Location = New System.Drawing.Point(120, 92)
        Me.MassX.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MassX.Name = "MassX"
        Me.HelpProvider1.SetShowHelp(Me.MassX, True)
        Me.MassX.Size = New System.Drawing.Size(80, 13)
        Me.MassX.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.MassX, "Please enter a numeric value")
        '
        'DragMultiplier
        '
        Me.DragMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.DragMultiplier, "Changes resistance to movement.")
        Me.DragMultiplier.Location = New System.Drawing.Point(120, 47)
        Me.DragMultiplier.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.DragMultiplier.Name = "DragMultiplier"
        Me.HelpProvider1.SetShowHelp(Me.DragMultiplier, True)
        Me.DragMultiplier.Size = New System.Drawing.Size(80, 13)
        Me.DragMultiplier.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.DragMultiplier, "Please enter a numeric value")
        '
        'TurnMass
        '
        Me.TurnMass.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.TurnMass, "Used to calculate motion effects. Needs experiments.")
        Me.TurnMass.Location = New System.Drawing.Point(120, 32)
        Me.TurnMass.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TurnMass.Name = "TurnMass"
        Me.HelpProvider1.SetShowHelp(Me.TurnMass, True)
        Me.TurnMass.Size = New System.Drawing.Size(80, 13)
        Me.TurnMass.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TurnMass, "Please enter a numeric value")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpString(Me.Label6, "Distance from the centre of the car in metres to the right for the centre of mass." & _
        "")
        Me.Label6.Location = New System.Drawing.Point(23, 92)
        Me.Label6.Name = "Label6"
        Me.HelpProvider1.SetShowHelp(Me.Label6, True)
        Me.Label6.Size = New System.Drawing.Size(91, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Center of Mass X:"
        Me.ToolTipInfo.SetToolTip(Me.Label6, "Distance from the centre of the car in metres to the right for the centre of mass." & _
                "")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label4, "Distance from door position to seat postion.")
        Me.Label4.Location = New System.Drawing.Point(51, 77)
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
        Me.Label3.Location = New System.Drawing.Point(39, 62)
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
        Me.SeatOffsetDistance.Location = New System.Drawing.Point(120, 77)
        Me.SeatOffsetDistance.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SeatOffsetDistance.Name = "SeatOffsetDistance"
        Me.HelpProvider1.SetShowHelp(Me.SeatOffsetDistance, True)
        Me.SeatOffsetDistance.Size = New System.Drawing.Size(80, 13)
        Me.SeatOffsetDistance.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.SeatOffsetDistance, "Please enter a numeric value")
        '
        'PercentSubmerged
        '
        Me.PercentSubmerged.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.PercentSubmerged, "Percentage of the vehicle height required to be submerged for the car to float.")
        Me.PercentSubmerged.Location = New System.Drawing.Point(120, 62)
        Me.PercentSubmerged.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PercentSubmerged.Name = "PercentSubmerged"
        Me.HelpProvider1.SetShowHelp(Me.PercentSubmerged, True)
        Me.PercentSubmerged.Size = New System.Drawing.Size(80, 13)
        Me.PercentSubmerged.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.PercentSubmerged, "Please enter a numeric value")
        '
        'Mass
        '
        Me.Mass.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpKeyword(Me.Mass, "")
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
        Me.gbTractionAndSteering.Location = New System.Drawing.Point(3, 276)
        Me.gbTractionAndSteering.Name = "gbTractionAndSteering"
        Me.gbTractionAndSteering.Size = New System.Drawing.Size(206, 81)
        Me.gbTractionAndSteering.TabIndex = 4
        Me.gbTractionAndSteering.TabStop = False
        Me.gbTractionAndSteering.Text = "Traction and Steering"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label16, "Maximum angle of steering in degrees.")
        Me.Label16.Location = New System.Drawing.Point(45, 62)
        Me.Label16.Name = "Label16"
        Me.HelpProvider1.SetShowHelp(Me.Label16, True)
        Me.Label16.Size = New System.Drawing.Size(76, 13)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Steering Lock:"
        Me.ToolTipInfo.SetToolTip(Me.Label16, "Maximum angle of steering in degrees.")
        '
        'SteeringLock
        '
        Me.SteeringLock.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SteeringLock, "Maximum angle of steering in degrees.")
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
        Me.gbTransmission.Controls.Add(Me.Label10)
        Me.gbTransmission.Controls.Add(Me.EngineInertia)
        Me.gbTransmission.Controls.Add(Me.Label17)
        Me.gbTransmission.Controls.Add(Me.Label18)
        Me.gbTransmission.Controls.Add(Me.Label19)
        Me.gbTransmission.Controls.Add(Me.EngineAcceleration)
        Me.gbTransmission.Controls.Add(Me.MaximumVelocity)
        Me.gbTransmission.Controls.Add(Me.Gears)
        Me.gbTransmission.Location = New System.Drawing.Point(3, 189)
        Me.gbTransmission.Name = "gbTransmission"
        Me.gbTransmission.Size = New System.Drawing.Size(206, 81)
        Me.gbTransmission.TabIndex = 3
        Me.gbTransmission.TabStop = False
        Me.gbTransmission.Text = "Engine and Transmission"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label10, "Smooths or sharpens the acceleration curve.")
        Me.Label10.Location = New System.Drawing.Point(46, 62)
        Me.Label10.Name = "Label10"
        Me.HelpProvider1.SetShowHelp(Me.Label10, True)
        Me.Label10.Size = New System.Drawing.Size(75, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Engine Inertia:"
        Me.ToolTipInfo.SetToolTip(Me.Label10, "Smooths or sharpens the acceleration curve.")
        '
        'EngineInertia
        '
        Me.EngineInertia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.EngineInertia, "Smooths or sharpens the acceleration curve.")
        Me.EngineInertia.Location = New System.Drawing.Point(127, 62)
        Me.EngineInertia.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.EngineInertia.Name = "EngineInertia"
        Me.HelpProvider1.SetShowHelp(Me.EngineInertia, True)
        Me.EngineInertia.Size = New System.Drawing.Size(73, 13)
        Me.EngineInertia.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.EngineInertia, "Please enter a numeric value")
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
        Me.EngineAcceleration.TabIndex = 10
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
        Me.MaximumVelocity.TabIndex = 9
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
        Me.Gears.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Gears, "Please enter a numeric value")
        '
        'gbSuspension
        '
        Me.gbSuspension.Controls.Add(Me.Label11)
        Me.gbSuspension.Controls.Add(Me.SuspensionHighSpdComDamp)
        Me.gbSuspension.Controls.Add(Me.Label22)
        Me.gbSuspension.Controls.Add(Me.Label23)
        Me.gbSuspension.Controls.Add(Me.Label27)
        Me.gbSuspension.Controls.Add(Me.SuspensionAntidiveMultiplier)
        Me.gbSuspension.Controls.Add(Me.SuspensionBias)
        Me.gbSuspension.Controls.Add(Me.SuspensionLowerLimit)
        Me.gbSuspension.Controls.Add(Me.Label24)
        Me.gbSuspension.Controls.Add(Me.Label25)
        Me.gbSuspension.Controls.Add(Me.Label26)
        Me.gbSuspension.Controls.Add(Me.SuspensionUpperLimit)
        Me.gbSuspension.Controls.Add(Me.SuspensionDampingLevel)
        Me.gbSuspension.Controls.Add(Me.SuspensionForceLevel)
        Me.gbSuspension.Location = New System.Drawing.Point(215, 3)
        Me.gbSuspension.Name = "gbSuspension"
        Me.gbSuspension.Size = New System.Drawing.Size(239, 126)
        Me.gbSuspension.TabIndex = 5
        Me.gbSuspension.TabStop = False
        Me.gbSuspension.Text = "Suspension"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label11, "Stiffens the dampening strength as speed increases.")
        Me.Label11.Location = New System.Drawing.Point(2, 47)
        Me.Label11.Name = "Label11"
        Me.HelpProvider1.SetShowHelp(Me.Label11, True)
        Me.Label11.Size = New System.Drawing.Size(155, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Suspension High Speed Damp:"
        Me.ToolTipInfo.SetToolTip(Me.Label11, "Stiffens the dampening strength as speed increases.")
        '
        'SuspensionHighSpdComDamp
        '
        Me.SuspensionHighSpdComDamp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionHighSpdComDamp, "Effects the dampening strength as speed increases.  [Often zero - 200.0 or more f" & _
        "or bouncy vehicles]")
        Me.SuspensionHighSpdComDamp.Location = New System.Drawing.Point(163, 47)
        Me.SuspensionHighSpdComDamp.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionHighSpdComDamp.Name = "SuspensionHighSpdComDamp"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionHighSpdComDamp, True)
        Me.SuspensionHighSpdComDamp.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionHighSpdComDamp.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.SuspensionHighSpdComDamp, "Please enter a numeric value")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label22, "Changes the amount of body pitching under braking and acceleration.")
        Me.Label22.Location = New System.Drawing.Point(4, 107)
        Me.Label22.Name = "Label22"
        Me.HelpProvider1.SetShowHelp(Me.Label22, True)
        Me.Label22.Size = New System.Drawing.Size(153, 13)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Suspension Anti-dive Multiplier:"
        Me.ToolTipInfo.SetToolTip(Me.Label22, "Changes the amount of body pitching under braking and acceleration.")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label23, "Ratio of suspension force to apply at the front compared to the rear.")
        Me.Label23.Location = New System.Drawing.Point(14, 92)
        Me.Label23.Name = "Label23"
        Me.HelpProvider1.SetShowHelp(Me.Label23, True)
        Me.Label23.Size = New System.Drawing.Size(143, 13)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "Suspension Front/Rear Bias:"
        Me.ToolTipInfo.SetToolTip(Me.Label23, "Ratio of suspension force to apply at the front compared to the rear.")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label27, "Ride height of vehicle in metres.")
        Me.Label27.Location = New System.Drawing.Point(36, 77)
        Me.Label27.Name = "Label27"
        Me.HelpProvider1.SetShowHelp(Me.Label27, True)
        Me.Label27.Size = New System.Drawing.Size(121, 13)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Suspension Lower Limit:"
        Me.ToolTipInfo.SetToolTip(Me.Label27, "Ride height of vehicle in metres.")
        '
        'SuspensionAntidiveMultiplier
        '
        Me.SuspensionAntidiveMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionAntidiveMultiplier, "Changes the amount of body pitching under braking and acceleration.")
        Me.SuspensionAntidiveMultiplier.Location = New System.Drawing.Point(163, 107)
        Me.SuspensionAntidiveMultiplier.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionAntidiveMultiplier.Name = "SuspensionAntidiveMultiplier"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionAntidiveMultiplier, True)
        Me.SuspensionAntidiveMultiplier.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionAntidiveMultiplier.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.SuspensionAntidiveMultiplier, "Please enter a numeric value")
        '
        'SuspensionBias
        '
        Me.SuspensionBias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionBias, "Ratio of suspension force to apply at the front compared to the rear.")
        Me.SuspensionBias.Location = New System.Drawing.Point(163, 92)
        Me.SuspensionBias.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionBias.Name = "SuspensionBias"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionBias, True)
        Me.SuspensionBias.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionBias.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.SuspensionBias, "Please enter a numeric value")
        '
        'SuspensionLowerLimit
        '
        Me.SuspensionLowerLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionLowerLimit, "Ride height of vehicle in metres.")
        Me.SuspensionLowerLimit.Location = New System.Drawing.Point(163, 77)
        Me.SuspensionLowerLimit.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionLowerLimit.Name = "SuspensionLowerLimit"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionLowerLimit, True)
        Me.SuspensionLowerLimit.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionLowerLimit.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.SuspensionLowerLimit, "Please enter a numeric value")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label24, "Uppermost movement of wheels in metres.")
        Me.Label24.Location = New System.Drawing.Point(36, 62)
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
        Me.HelpProvider1.SetHelpString(Me.Label25, "Needs testing but might be the same as previous editions.")
        Me.Label25.Location = New System.Drawing.Point(18, 32)
        Me.Label25.Name = "Label25"
        Me.HelpProvider1.SetShowHelp(Me.Label25, True)
        Me.Label25.Size = New System.Drawing.Size(139, 13)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Suspension Damping Level:"
        Me.ToolTipInfo.SetToolTip(Me.Label25, "Needs testing but might be the same as previous editions.")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label26, "Needs testing but might be the same as previous editions.")
        Me.Label26.Location = New System.Drawing.Point(33, 17)
        Me.Label26.Name = "Label26"
        Me.HelpProvider1.SetShowHelp(Me.Label26, True)
        Me.Label26.Size = New System.Drawing.Size(124, 13)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "Suspension Force Level:"
        Me.ToolTipInfo.SetToolTip(Me.Label26, "Needs testing but might be the same as previous editions.")
        '
        'SuspensionUpperLimit
        '
        Me.SuspensionUpperLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionUpperLimit, "Uppermost movement of wheels in metres.")
        Me.SuspensionUpperLimit.Location = New System.Drawing.Point(163, 62)
        Me.SuspensionUpperLimit.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.SuspensionUpperLimit.Name = "SuspensionUpperLimit"
        Me.HelpProvider1.SetShowHelp(Me.SuspensionUpperLimit, True)
        Me.SuspensionUpperLimit.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionUpperLimit.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.SuspensionUpperLimit, "Please enter a numeric value")
        '
        'SuspensionDampingLevel
        '
        Me.SuspensionDampingLevel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.SuspensionDampingLevel, "Needs testing but might be the same as previous editions.")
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
        Me.HelpProvider1.SetHelpString(Me.SuspensionForceLevel, "Needs testing but might be the same as previous editions.")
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
        Me.gbBrakes.Controls.Add(Me.Label28)
        Me.gbBrakes.Controls.Add(Me.Label29)
        Me.gbBrakes.Controls.Add(Me.BrakeBias)
        Me.gbBrakes.Controls.Add(Me.BrakeDeceleration)
        Me.gbBrakes.Location = New System.Drawing.Point(215, 135)
        Me.gbBrakes.Name = "gbBrakes"
        Me.gbBrakes.Size = New System.Drawing.Size(239, 51)
        Me.gbBrakes.TabIndex = 6
        Me.gbBrakes.TabStop = False
        Me.gbBrakes.Text = "Brakes"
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
        Me.HelpProvider1.SetHelpString(Me.Label29, "Overall decelerative force.")
        Me.Label29.Location = New System.Drawing.Point(56, 17)
        Me.Label29.Name = "Label29"
        Me.HelpProvider1.SetShowHelp(Me.Label29, True)
        Me.Label29.Size = New System.Drawing.Size(101, 13)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Brake Deceleration:"
        Me.ToolTipInfo.SetToolTip(Me.Label29, "Overall decelerative force.")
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
        Me.BrakeBias.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.BrakeBias, "Please enter a numeric value")
        '
        'BrakeDeceleration
        '
        Me.BrakeDeceleration.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.BrakeDeceleration, "Overall decelerative force.")
        Me.BrakeDeceleration.Location = New System.Drawing.Point(163, 17)
        Me.BrakeDeceleration.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.BrakeDeceleration.Name = "BrakeDeceleration"
        Me.HelpProvider1.SetShowHelp(Me.BrakeDeceleration, True)
        Me.BrakeDeceleration.Size = New System.Drawing.Size(70, 13)
        Me.BrakeDeceleration.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.BrakeDeceleration, "Please enter a numeric value")
        '
        'gbMisc
        '
        Me.gbMisc.Controls.Add(Me.Label34)
        Me.gbMisc.Controls.Add(Me.Label35)
        Me.gbMisc.Controls.Add(Me.CollisionDamageMultiplier)
        Me.gbMisc.Controls.Add(Me.MonetaryValue)
        Me.gbMisc.Location = New System.Drawing.Point(218, 192)
        Me.gbMisc.Name = "gbMisc"
        Me.gbMisc.Size = New System.Drawing.Size(236, 51)
        Me.gbMisc.TabIndex = 7
        Me.gbMisc.TabStop = False
        Me.gbMisc.Text = "Misc"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label34, "Used to calculate the 'Value of Property Damaged' statistic.")
        Me.Label34.Location = New System.Drawing.Point(60, 32)
        Me.Label34.Name = "Label34"
        Me.HelpProvider1.SetShowHelp(Me.Label34, True)
        Me.Label34.Size = New System.Drawing.Size(84, 13)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "Monetary Value:"
        Me.ToolTipInfo.SetToolTip(Me.Label34, "Used to calculate the 'Value of Property Damaged' statistic.")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.Label35, "Amount of engine damage vehicle gets from collisions. Higher value means more dama" & _
        "ge.")
        Me.Label35.Location = New System.Drawing.Point(9, 17)
        Me.Label35.Name = "Label35"
        Me.HelpProvider1.SetShowHelp(Me.Label35, True)
        Me.Label35.Size = New System.Drawing.Size(135, 13)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "Collision Damage Multiplier:"
        Me.ToolTipInfo.SetToolTip(Me.Label35, "Amount of engine damage vehicle gets from collisions. Higher value means more dama" & _
                "ge.")
        '
        'CollisionDamageMultiplier
        '
        Me.CollisionDamageMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.CollisionDamageMultiplier, "Amount of engine damage vehicle gets from collisions. Higher value means more dama" & _
        "ge.")
        Me.CollisionDamageMultiplier.Location = New System.Drawing.Point(150, 17)
        Me.CollisionDamageMultiplier.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CollisionDamageMultiplier.Name = "CollisionDamageMultiplier"
        Me.HelpProvider1.SetShowHelp(Me.CollisionDamageMultiplier, True)
        Me.CollisionDamageMultiplier.Size = New System.Drawing.Size(80, 13)
        Me.CollisionDamageMultiplier.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.CollisionDamageMultiplier, "Please enter a numeric value")
        '
        'MonetaryValue
        '
        Me.MonetaryValue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpProvider1.SetHelpString(Me.MonetaryValue, "Used to calculate the 'Value of Property Damaged' statistic.")
        Me.MonetaryValue.Location = New System.Drawing.Point(150, 32)
        Me.MonetaryValue.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MonetaryValue.Name = "MonetaryValue"
        Me.HelpProvider1.SetShowHelp(Me.MonetaryValue, True)
        Me.MonetaryValue.Size = New System.Drawing.Size(80, 13)
        Me.MonetaryValue.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.MonetaryValue, "Please enter a numeric value")
        '
        'gbVehicle
        '
        Me.gbVehicle.Controls.Add(Me.Vehicle)
        Me.HelpProvider1.SetHelpString(Me.gbVehicle, "Relates this data with vehicles.ide and other files.")
        Me.gbVehicle.Location = New System.Drawing.Point(3, 3)
        Me.gbVehicle.Name = "gbVehicle"
        Me.HelpProvider1.SetShowHelp(Me.gbVehicle, True)
        Me.gbVehicle.Size = New System.Drawing.Size(206, 33)
        Me.gbVehicle.TabIndex = 1
        Me.gbVehicle.TabStop = False
        Me.gbVehicle.Text = "Vehicle"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(481, 24)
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
        Me.mnuSave.Image = My.Resources.Resources.Vehicle_16_Edit
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(163, 22)
        Me.mnuSave.Text = "Apply"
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
        Me.ToolStripSeparator3.Visible = False
        '
        'mnuSaveSettings
        '
        Me.mnuSaveSettings.Image = My.Resources.Resources.Floppy_16
        Me.mnuSaveSettings.Name = "mnuSaveSettings"
        Me.mnuSaveSettings.Size = New System.Drawing.Size(163, 22)
        Me.mnuSaveSettings.Text = "Save Settings..."
        Me.mnuSaveSettings.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.tsbCancel, Me.ToolStripSeparator9, Me.cmbMode, Me.ToolStripLabel1, Me.tsbClearForm, Me.tsbFillForm, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(481, 25)
        Me.ToolStrip1.TabIndex = 35
        Me.ToolStrip1.TabStop = True
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbSave
        '
        Me.tsbSave.AutoToolTip = False
        Me.tsbSave.Image = My.Resources.Resources.Vehicle_16_Edit
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(54, 22)
        Me.tsbSave.Text = "Apply"
        '
        'tsbCancel
        '
        Me.tsbCancel.AutoToolTip = False
        Me.tsbCancel.Image = My.Resources.Resources.Button_Cancel_16x16
        Me.tsbCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancel.Name = "tsbCancel"
        Me.tsbCancel.Size = New System.Drawing.Size(53, 22)
        Me.tsbCancel.Text = "Close"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'cmbMode
        '
        Me.cmbMode.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmbMode.AutoSize = False
        Me.cmbMode.DropDownHeight = 392
        Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMode.IntegralHeight = False
        Me.cmbMode.Items.AddRange(New Object() {"Set Values", "Increase Values", "Decrease Values", "Multiply Values", "Divide Values"})
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(200, 21)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(37, 22)
        Me.ToolStripLabel1.Text = "Mode:"
        '
        'tsbClearForm
        '
        Me.tsbClearForm.AutoToolTip = False
        Me.tsbClearForm.Image = My.Resources.Resources.Edit_Blank_16
        Me.tsbClearForm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClearForm.Name = "tsbClearForm"
        Me.tsbClearForm.Size = New System.Drawing.Size(52, 22)
        Me.tsbClearForm.Text = "Clear"
        '
        'tsbFillForm
        '
        Me.tsbFillForm.AutoToolTip = False
        Me.tsbFillForm.Image = My.Resources.Resources.File_Text_16
        Me.tsbFillForm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFillForm.Name = "tsbFillForm"
        Me.tsbFillForm.Size = New System.Drawing.Size(39, 22)
        Me.tsbFillForm.Text = "Fill"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Panel_Settings
        '
        Me.Panel_Settings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Settings.Controls.Add(Me.Panel_Settings_Save)
        Me.Panel_Settings.Controls.Add(Me.lstSettings)
        Me.Panel_Settings.Controls.Add(Me.ToolStrip2)
        Me.Panel_Settings.Location = New System.Drawing.Point(32, 516)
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
        Me.ToolTip1.SetToolTip(Me.lstSettings, "Validation Failed")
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
        Me.mnuSettings_Save.Size = New System.Drawing.Size(51, 22)
        Me.mnuSettings_Save.Text = "Save"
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
        'txtNotes
        '
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider1.SetHelpString(Me.txtNotes, "Notes for saved settings.")
        Me.txtNotes.Location = New System.Drawing.Point(3, 16)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider1.SetShowHelp(Me.txtNotes, True)
        Me.txtNotes.Size = New System.Drawing.Size(233, 88)
        Me.txtNotes.TabIndex = 33
        '
        'gbOtherData
        '
        Me.gbOtherData.Controls.Add(Me.txtNotes)
        Me.HelpProvider1.SetHelpString(Me.gbOtherData, "Notes for saved settings.")
        Me.gbOtherData.Location = New System.Drawing.Point(215, 250)
        Me.gbOtherData.Name = "gbOtherData"
        Me.HelpProvider1.SetShowHelp(Me.gbOtherData, True)
        Me.gbOtherData.Size = New System.Drawing.Size(239, 107)
        Me.gbOtherData.TabIndex = 8
        Me.gbOtherData.TabStop = False
        Me.gbOtherData.Text = "Mode Description"
        '
        'SB1
        '
        Me.SB1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.ToolStripStatusLabel1, Me.PB1})
        Me.SB1.Location = New System.Drawing.Point(0, 421)
        Me.SB1.Name = "SB1"
        Me.SB1.Size = New System.Drawing.Size(481, 22)
        Me.SB1.SizingGrip = False
        Me.SB1.TabIndex = 54
        Me.SB1.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblStatus.AutoSize = False
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(222, 17)
        Me.lblStatus.Text = "Ready"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel1.Text = "Progress:"
        '
        'PB1
        '
        Me.PB1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.PB1.AutoSize = False
        Me.PB1.MarqueeAnimationSpeed = 50
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(189, 16)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'Panel_AllSettings
        '
        Me.Panel_AllSettings.Controls.Add(Me.gbVehicle)
        Me.Panel_AllSettings.Controls.Add(Me.gbBrakes)
        Me.Panel_AllSettings.Controls.Add(Me.gbDesign)
        Me.Panel_AllSettings.Controls.Add(Me.gbTractionAndSteering)
        Me.Panel_AllSettings.Controls.Add(Me.gbTransmission)
        Me.Panel_AllSettings.Controls.Add(Me.gbOtherData)
        Me.Panel_AllSettings.Controls.Add(Me.gbSuspension)
        Me.Panel_AllSettings.Controls.Add(Me.gbMisc)
        Me.Panel_AllSettings.Location = New System.Drawing.Point(12, 52)
        Me.Panel_AllSettings.Name = "Panel_AllSettings"
        Me.Panel_AllSettings.Size = New System.Drawing.Size(458, 360)
        Me.Panel_AllSettings.TabIndex = 55
        '
        'cmdHide
        '
        Me.cmdHide.Location = New System.Drawing.Point(0, 0)
        Me.cmdHide.Name = "cmdHide"
        Me.cmdHide.Size = New System.Drawing.Size(75, 23)
        Me.cmdHide.TabIndex = 56
        Me.cmdHide.Text = "Hide"
        Me.cmdHide.UseVisualStyleBackColor = True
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
        'frmEdit_SA_Handling_Batch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 443)
        Me.Controls.Add(Me.Panel_AllSettings)
        Me.Controls.Add(Me.SB1)
        Me.Controls.Add(Me.Panel_Settings)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cmdHide)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEdit_SA_Handling_Batch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Multiple San Andreas Vehicles"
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
        Me.gbVehicle.ResumeLayout(False)
        Me.gbVehicle.PerformLayout()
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
        Me.gbOtherData.ResumeLayout(False)
        Me.gbOtherData.PerformLayout()
        Me.SB1.ResumeLayout(False)
        Me.SB1.PerformLayout()
        Me.Panel_AllSettings.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbDesign As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SeatOffsetDistance As System.Windows.Forms.TextBox
    Friend WithEvents PercentSubmerged As System.Windows.Forms.TextBox
    Friend WithEvents Mass As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MassZ As System.Windows.Forms.TextBox
    Friend WithEvents MassY As System.Windows.Forms.TextBox
    Friend WithEvents MassX As System.Windows.Forms.TextBox
    Friend WithEvents DragMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents TurnMass As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbTractionAndSteering As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents SteeringLock As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TractionBias As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TractionLoss As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TractionMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents gbTransmission As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents EngineAcceleration As System.Windows.Forms.TextBox
    Friend WithEvents MaximumVelocity As System.Windows.Forms.TextBox
    Friend WithEvents Gears As System.Windows.Forms.TextBox
    Friend WithEvents gbSuspension As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents SuspensionAntidiveMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents SuspensionBias As System.Windows.Forms.TextBox
    Friend WithEvents SuspensionLowerLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents SuspensionUpperLimit As System.Windows.Forms.TextBox
    Friend WithEvents SuspensionDampingLevel As System.Windows.Forms.TextBox
    Friend WithEvents SuspensionForceLevel As System.Windows.Forms.TextBox
    Friend WithEvents gbBrakes As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents BrakeBias As System.Windows.Forms.TextBox
    Friend WithEvents BrakeDeceleration As System.Windows.Forms.TextBox
    Friend WithEvents gbMisc As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents MonetaryValue As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents CollisionDamageMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents Vehicle As System.Windows.Forms.TextBox
    Friend WithEvents gbVehicle As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbMode As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSaveSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel_Settings As System.Windows.Forms.Panel
    Friend WithEvents lstSettings As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuSettings_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuSettings_Replace As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSettings_Delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList_Settings As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel_Settings_Save As System.Windows.Forms.Panel
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button
    Friend WithEvents SettingNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents SettingDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents SettingName As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer_DeactivateToolTip As System.Windows.Forms.Timer
    Friend WithEvents btnCancelSaveSettings As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EngineInertia As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SuspensionHighSpdComDamp As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents gbOtherData As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbClearForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents SB1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PB1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Panel_AllSettings As System.Windows.Forms.Panel
    Friend WithEvents cmdHide As System.Windows.Forms.Button
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
    Friend WithEvents tsbFillForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
