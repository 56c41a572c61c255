<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdit_III_Handling_Batch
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
        Me.Vehicle = New System.Windows.Forms.TextBox
        Me.gbDesign = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Mass = New System.Windows.Forms.TextBox
        Me.PercentSubmerged = New System.Windows.Forms.TextBox
        Me.SeatOffsetDistance = New System.Windows.Forms.TextBox
        Me.DimX = New System.Windows.Forms.TextBox
        Me.DimY = New System.Windows.Forms.TextBox
        Me.DimZ = New System.Windows.Forms.TextBox
        Me.MassX = New System.Windows.Forms.TextBox
        Me.MassY = New System.Windows.Forms.TextBox
        Me.MassZ = New System.Windows.Forms.TextBox
        Me.gbTransmission = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Gears = New System.Windows.Forms.TextBox
        Me.MaximumVelocity = New System.Windows.Forms.TextBox
        Me.EngineAcceleration = New System.Windows.Forms.TextBox
        Me.gbTractionAndSteering = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TractionMultiplier = New System.Windows.Forms.TextBox
        Me.TractionLoss = New System.Windows.Forms.TextBox
        Me.TractionBias = New System.Windows.Forms.TextBox
        Me.SteeringLock = New System.Windows.Forms.TextBox
        Me.gbSuspension = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.SuspensionForceLevel = New System.Windows.Forms.TextBox
        Me.SuspensionDampingLevel = New System.Windows.Forms.TextBox
        Me.SuspensionUpperLimit = New System.Windows.Forms.TextBox
        Me.SuspensionLowerLimit = New System.Windows.Forms.TextBox
        Me.SuspensionBias = New System.Windows.Forms.TextBox
        Me.gbBrakes = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.BrakeDeceleration = New System.Windows.Forms.TextBox
        Me.BrakeBias = New System.Windows.Forms.TextBox
        Me.gbMisc = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.CollisionDamageMultiplier = New System.Windows.Forms.TextBox
        Me.MonetaryValue = New System.Windows.Forms.TextBox
        Me.gbVehicle = New System.Windows.Forms.GroupBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbSave = New System.Windows.Forms.ToolStripButton
        Me.tsbCancel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.cmbMode = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.tsbClearForm = New System.Windows.Forms.ToolStripButton
        Me.tsbFillForm = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_DeactivateToolTip = New System.Windows.Forms.Timer(Me.components)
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
        Me.gbTransmission.SuspendLayout()
        Me.gbTractionAndSteering.SuspendLayout()
        Me.gbSuspension.SuspendLayout()
        Me.gbBrakes.SuspendLayout()
        Me.gbMisc.SuspendLayout()
        Me.gbVehicle.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.gbOtherData.SuspendLayout()
        Me.SB1.SuspendLayout()
        Me.Panel_AllSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'Vehicle
        '
        Me.Vehicle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Vehicle.Location = New System.Drawing.Point(9, 15)
        Me.Vehicle.Name = "Vehicle"
        Me.Vehicle.ReadOnly = True
        Me.Vehicle.Size = New System.Drawing.Size(180, 13)
        Me.Vehicle.TabIndex = 0
        Me.Vehicle.TabStop = False
        '
        'gbDesign
        '
        Me.gbDesign.Controls.Add(Me.Label2)
        Me.gbDesign.Controls.Add(Me.Label3)
        Me.gbDesign.Controls.Add(Me.Label4)
        Me.gbDesign.Controls.Add(Me.Label5)
        Me.gbDesign.Controls.Add(Me.Label6)
        Me.gbDesign.Controls.Add(Me.Label7)
        Me.gbDesign.Controls.Add(Me.Label8)
        Me.gbDesign.Controls.Add(Me.Label9)
        Me.gbDesign.Controls.Add(Me.Label12)
        Me.gbDesign.Controls.Add(Me.Label11)
        Me.gbDesign.Controls.Add(Me.Label10)
        Me.gbDesign.Controls.Add(Me.Mass)
        Me.gbDesign.Controls.Add(Me.PercentSubmerged)
        Me.gbDesign.Controls.Add(Me.SeatOffsetDistance)
        Me.gbDesign.Controls.Add(Me.DimX)
        Me.gbDesign.Controls.Add(Me.DimY)
        Me.gbDesign.Controls.Add(Me.DimZ)
        Me.gbDesign.Controls.Add(Me.MassX)
        Me.gbDesign.Controls.Add(Me.MassY)
        Me.gbDesign.Controls.Add(Me.MassZ)
        Me.gbDesign.Location = New System.Drawing.Point(3, 42)
        Me.gbDesign.Name = "gbDesign"
        Me.gbDesign.Size = New System.Drawing.Size(206, 141)
        Me.gbDesign.TabIndex = 2
        Me.gbDesign.TabStop = False
        Me.gbDesign.Text = "Design"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(79, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Mass:"
        Me.ToolTipInfo.SetToolTip(Me.Label2, "Mass of the vehicle in kilograms.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "% Submerged:"
        Me.ToolTipInfo.SetToolTip(Me.Label3, "Percentage of the vehicle height required to be submerged for the car to float.")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(51, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Seat Offset:"
        Me.ToolTipInfo.SetToolTip(Me.Label4, "Distance from door position to seat postion.")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(25, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Dimensions"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(110, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Center of Mass"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.Label7, "Width of the vehicle in metres, used for aerodynamic and motion effects.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Y"
        Me.ToolTipInfo.SetToolTip(Me.Label8, "Length of the vehicle in metres, used for aerodynamic and motion effects.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Z"
        Me.ToolTipInfo.SetToolTip(Me.Label9, "Height of the vehicle in metres, used for aerodynamic and motion effects.")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(110, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.Label12, "Distance from the centre of the car in metres to the right for the centre of mass.")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(110, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Y"
        Me.ToolTipInfo.SetToolTip(Me.Label11, "Distance from the centre of the car in metres forward for the centre of mass.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(110, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Z"
        Me.ToolTipInfo.SetToolTip(Me.Label10, "Distance from the centre of the car in metres upward for the centre of mass.")
        '
        'Mass
        '
        Me.Mass.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Mass.Location = New System.Drawing.Point(120, 17)
        Me.Mass.Name = "Mass"
        Me.Mass.Size = New System.Drawing.Size(80, 13)
        Me.Mass.TabIndex = 0
        '
        'PercentSubmerged
        '
        Me.PercentSubmerged.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PercentSubmerged.Location = New System.Drawing.Point(120, 32)
        Me.PercentSubmerged.Name = "PercentSubmerged"
        Me.PercentSubmerged.Size = New System.Drawing.Size(80, 13)
        Me.PercentSubmerged.TabIndex = 1
        '
        'SeatOffsetDistance
        '
        Me.SeatOffsetDistance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SeatOffsetDistance.Location = New System.Drawing.Point(120, 47)
        Me.SeatOffsetDistance.Name = "SeatOffsetDistance"
        Me.SeatOffsetDistance.Size = New System.Drawing.Size(80, 13)
        Me.SeatOffsetDistance.TabIndex = 2
        '
        'DimX
        '
        Me.DimX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DimX.Location = New System.Drawing.Point(28, 86)
        Me.DimX.Name = "DimX"
        Me.DimX.Size = New System.Drawing.Size(60, 13)
        Me.DimX.TabIndex = 3
        '
        'DimY
        '
        Me.DimY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DimY.Location = New System.Drawing.Point(28, 101)
        Me.DimY.Name = "DimY"
        Me.DimY.Size = New System.Drawing.Size(60, 13)
        Me.DimY.TabIndex = 4
        '
        'DimZ
        '
        Me.DimZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DimZ.Location = New System.Drawing.Point(28, 116)
        Me.DimZ.Name = "DimZ"
        Me.DimZ.Size = New System.Drawing.Size(60, 13)
        Me.DimZ.TabIndex = 5
        '
        'MassX
        '
        Me.MassX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MassX.Location = New System.Drawing.Point(127, 86)
        Me.MassX.Name = "MassX"
        Me.MassX.Size = New System.Drawing.Size(60, 13)
        Me.MassX.TabIndex = 6
        '
        'MassY
        '
        Me.MassY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MassY.Location = New System.Drawing.Point(127, 101)
        Me.MassY.Name = "MassY"
        Me.MassY.Size = New System.Drawing.Size(60, 13)
        Me.MassY.TabIndex = 7
        '
        'MassZ
        '
        Me.MassZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MassZ.Location = New System.Drawing.Point(127, 116)
        Me.MassZ.Name = "MassZ"
        Me.MassZ.Size = New System.Drawing.Size(60, 13)
        Me.MassZ.TabIndex = 8
        '
        'gbTransmission
        '
        Me.gbTransmission.Controls.Add(Me.Label19)
        Me.gbTransmission.Controls.Add(Me.Label18)
        Me.gbTransmission.Controls.Add(Me.Label17)
        Me.gbTransmission.Controls.Add(Me.Gears)
        Me.gbTransmission.Controls.Add(Me.MaximumVelocity)
        Me.gbTransmission.Controls.Add(Me.EngineAcceleration)
        Me.gbTransmission.Location = New System.Drawing.Point(3, 189)
        Me.gbTransmission.Name = "gbTransmission"
        Me.gbTransmission.Size = New System.Drawing.Size(206, 66)
        Me.gbTransmission.TabIndex = 3
        Me.gbTransmission.TabStop = False
        Me.gbTransmission.Text = "Engine and Transmission"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(83, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Gears:"
        Me.ToolTipInfo.SetToolTip(Me.Label19, "Number of gearchange animations and sound effects to use.")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(27, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 13)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Maximum Velocity:"
        Me.ToolTipInfo.SetToolTip(Me.Label18, "Limits the top speed.")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Engine Acceleration:"
        Me.ToolTipInfo.SetToolTip(Me.Label17, "Basic rate of acceleration.")
        '
        'Gears
        '
        Me.Gears.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Gears.Location = New System.Drawing.Point(127, 17)
        Me.Gears.Name = "Gears"
        Me.Gears.Size = New System.Drawing.Size(73, 13)
        Me.Gears.TabIndex = 9
        '
        'MaximumVelocity
        '
        Me.MaximumVelocity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MaximumVelocity.Location = New System.Drawing.Point(127, 32)
        Me.MaximumVelocity.Name = "MaximumVelocity"
        Me.MaximumVelocity.Size = New System.Drawing.Size(73, 13)
        Me.MaximumVelocity.TabIndex = 10
        '
        'EngineAcceleration
        '
        Me.EngineAcceleration.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EngineAcceleration.Location = New System.Drawing.Point(127, 47)
        Me.EngineAcceleration.Name = "EngineAcceleration"
        Me.EngineAcceleration.Size = New System.Drawing.Size(73, 13)
        Me.EngineAcceleration.TabIndex = 11
        '
        'gbTractionAndSteering
        '
        Me.gbTractionAndSteering.Controls.Add(Me.Label13)
        Me.gbTractionAndSteering.Controls.Add(Me.Label14)
        Me.gbTractionAndSteering.Controls.Add(Me.Label15)
        Me.gbTractionAndSteering.Controls.Add(Me.Label16)
        Me.gbTractionAndSteering.Controls.Add(Me.TractionMultiplier)
        Me.gbTractionAndSteering.Controls.Add(Me.TractionLoss)
        Me.gbTractionAndSteering.Controls.Add(Me.TractionBias)
        Me.gbTractionAndSteering.Controls.Add(Me.SteeringLock)
        Me.gbTractionAndSteering.Location = New System.Drawing.Point(3, 261)
        Me.gbTractionAndSteering.Name = "gbTractionAndSteering"
        Me.gbTractionAndSteering.Size = New System.Drawing.Size(206, 81)
        Me.gbTractionAndSteering.TabIndex = 4
        Me.gbTractionAndSteering.TabStop = False
        Me.gbTractionAndSteering.Text = "Traction and Steering"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(28, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Traction Multiplier:"
        Me.ToolTipInfo.SetToolTip(Me.Label13, "Cornering grip of the vehicle as a multiplier of the tyre surface friction.")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(47, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Traction Loss:"
        Me.ToolTipInfo.SetToolTip(Me.Label14, "Accelerating/braking grip of the vehicle as a multiplier of the tyre surface friction.")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(49, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Traction Bias:"
        Me.ToolTipInfo.SetToolTip(Me.Label15, "Ratio of front axle grip to rear axle grip; higher value shifts grip forwards.")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(45, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Steering Lock:"
        Me.ToolTipInfo.SetToolTip(Me.Label16, "Maximum rotation of steering arc in degrees; use negatives for rear wheel steered vehicles.")
        '
        'TractionMultiplier
        '
        Me.TractionMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TractionMultiplier.Location = New System.Drawing.Point(127, 17)
        Me.TractionMultiplier.Name = "TractionMultiplier"
        Me.TractionMultiplier.Size = New System.Drawing.Size(73, 13)
        Me.TractionMultiplier.TabIndex = 12
        '
        'TractionLoss
        '
        Me.TractionLoss.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TractionLoss.Location = New System.Drawing.Point(127, 32)
        Me.TractionLoss.Name = "TractionLoss"
        Me.TractionLoss.Size = New System.Drawing.Size(73, 13)
        Me.TractionLoss.TabIndex = 13
        '
        'TractionBias
        '
        Me.TractionBias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TractionBias.Location = New System.Drawing.Point(127, 47)
        Me.TractionBias.Name = "TractionBias"
        Me.TractionBias.Size = New System.Drawing.Size(73, 13)
        Me.TractionBias.TabIndex = 14
        '
        'SteeringLock
        '
        Me.SteeringLock.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SteeringLock.Location = New System.Drawing.Point(127, 62)
        Me.SteeringLock.Name = "SteeringLock"
        Me.SteeringLock.Size = New System.Drawing.Size(73, 13)
        Me.SteeringLock.TabIndex = 15
        '
        'gbSuspension
        '
        Me.gbSuspension.Controls.Add(Me.Label26)
        Me.gbSuspension.Controls.Add(Me.Label25)
        Me.gbSuspension.Controls.Add(Me.Label24)
        Me.gbSuspension.Controls.Add(Me.Label27)
        Me.gbSuspension.Controls.Add(Me.Label23)
        Me.gbSuspension.Controls.Add(Me.SuspensionForceLevel)
        Me.gbSuspension.Controls.Add(Me.SuspensionDampingLevel)
        Me.gbSuspension.Controls.Add(Me.SuspensionUpperLimit)
        Me.gbSuspension.Controls.Add(Me.SuspensionLowerLimit)
        Me.gbSuspension.Controls.Add(Me.SuspensionBias)
        Me.gbSuspension.Location = New System.Drawing.Point(215, 3)
        Me.gbSuspension.Name = "gbSuspension"
        Me.gbSuspension.Size = New System.Drawing.Size(239, 126)
        Me.gbSuspension.TabIndex = 5
        Me.gbSuspension.TabStop = False
        Me.gbSuspension.Text = "Suspension"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(33, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(124, 13)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "Suspension Force Level:"
        Me.ToolTipInfo.SetToolTip(Me.Label26, "Effect of springs")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(18, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(139, 13)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Suspension Damping Level:"
        Me.ToolTipInfo.SetToolTip(Me.Label25, "Effect of dampers")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(36, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(121, 13)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Suspension Upper Limit:"
        Me.ToolTipInfo.SetToolTip(Me.Label24, "Uppermost movement of wheels in metres.")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(36, 62)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 13)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = "Suspension Lower Limit:"
        Me.ToolTipInfo.SetToolTip(Me.Label27, "Ride height of vehicle in metres.")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(143, 13)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Suspension Front/Rear Bias:"
        Me.ToolTipInfo.SetToolTip(Me.Label23, "Ratio of suspension force to apply at the rear compared to the front.")
        '
        'SuspensionForceLevel
        '
        Me.SuspensionForceLevel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuspensionForceLevel.Location = New System.Drawing.Point(163, 17)
        Me.SuspensionForceLevel.Name = "SuspensionForceLevel"
        Me.SuspensionForceLevel.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionForceLevel.TabIndex = 16
        '
        'SuspensionDampingLevel
        '
        Me.SuspensionDampingLevel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuspensionDampingLevel.Location = New System.Drawing.Point(163, 32)
        Me.SuspensionDampingLevel.Name = "SuspensionDampingLevel"
        Me.SuspensionDampingLevel.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionDampingLevel.TabIndex = 17
        '
        'SuspensionUpperLimit
        '
        Me.SuspensionUpperLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuspensionUpperLimit.Location = New System.Drawing.Point(163, 47)
        Me.SuspensionUpperLimit.Name = "SuspensionUpperLimit"
        Me.SuspensionUpperLimit.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionUpperLimit.TabIndex = 18
        '
        'SuspensionLowerLimit
        '
        Me.SuspensionLowerLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuspensionLowerLimit.Location = New System.Drawing.Point(163, 62)
        Me.SuspensionLowerLimit.Name = "SuspensionLowerLimit"
        Me.SuspensionLowerLimit.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionLowerLimit.TabIndex = 19
        '
        'SuspensionBias
        '
        Me.SuspensionBias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuspensionBias.Location = New System.Drawing.Point(163, 77)
        Me.SuspensionBias.Name = "SuspensionBias"
        Me.SuspensionBias.Size = New System.Drawing.Size(70, 13)
        Me.SuspensionBias.TabIndex = 20
        '
        'gbBrakes
        '
        Me.gbBrakes.Controls.Add(Me.Label29)
        Me.gbBrakes.Controls.Add(Me.Label28)
        Me.gbBrakes.Controls.Add(Me.BrakeDeceleration)
        Me.gbBrakes.Controls.Add(Me.BrakeBias)
        Me.gbBrakes.Location = New System.Drawing.Point(215, 135)
        Me.gbBrakes.Name = "gbBrakes"
        Me.gbBrakes.Size = New System.Drawing.Size(239, 51)
        Me.gbBrakes.TabIndex = 6
        Me.gbBrakes.TabStop = False
        Me.gbBrakes.Text = "Brakes"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(56, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 13)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Brake Deceleration:"
        Me.ToolTipInfo.SetToolTip(Me.Label29, "Overall decelerative force, set so keyboard controls do not quite lock up the wheels.")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(96, 32)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 13)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "Brake Bias:"
        Me.ToolTipInfo.SetToolTip(Me.Label28, "Ratio of braking force of front compared to rear; higher values move bias forward.")
        '
        'BrakeDeceleration
        '
        Me.BrakeDeceleration.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BrakeDeceleration.Location = New System.Drawing.Point(163, 17)
        Me.BrakeDeceleration.Name = "BrakeDeceleration"
        Me.BrakeDeceleration.Size = New System.Drawing.Size(70, 13)
        Me.BrakeDeceleration.TabIndex = 21
        '
        'BrakeBias
        '
        Me.BrakeBias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BrakeBias.Location = New System.Drawing.Point(163, 32)
        Me.BrakeBias.Name = "BrakeBias"
        Me.BrakeBias.Size = New System.Drawing.Size(70, 13)
        Me.BrakeBias.TabIndex = 22
        '
        'gbMisc
        '
        Me.gbMisc.Controls.Add(Me.Label35)
        Me.gbMisc.Controls.Add(Me.Label34)
        Me.gbMisc.Controls.Add(Me.CollisionDamageMultiplier)
        Me.gbMisc.Controls.Add(Me.MonetaryValue)
        Me.gbMisc.Location = New System.Drawing.Point(218, 192)
        Me.gbMisc.Name = "gbMisc"
        Me.gbMisc.Size = New System.Drawing.Size(236, 51)
        Me.gbMisc.TabIndex = 7
        Me.gbMisc.TabStop = False
        Me.gbMisc.Text = "Misc"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(9, 17)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(135, 13)
        Me.Label35.TabIndex = 20
        Me.Label35.Text = "Collision Damage Multiplier:"
        Me.ToolTipInfo.SetToolTip(Me.Label35, "How much damage vehicle engine gets from collisions. Higher value means more damage.")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(60, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 13)
        Me.Label34.TabIndex = 21
        Me.Label34.Text = "Monetary Value:"
        Me.ToolTipInfo.SetToolTip(Me.Label34, "Used to calculate the 'Value of Property Damaged' statistic.")
        '
        'CollisionDamageMultiplier
        '
        Me.CollisionDamageMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CollisionDamageMultiplier.Location = New System.Drawing.Point(150, 17)
        Me.CollisionDamageMultiplier.Name = "CollisionDamageMultiplier"
        Me.CollisionDamageMultiplier.Size = New System.Drawing.Size(80, 13)
        Me.CollisionDamageMultiplier.TabIndex = 23
        '
        'MonetaryValue
        '
        Me.MonetaryValue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MonetaryValue.Location = New System.Drawing.Point(150, 32)
        Me.MonetaryValue.Name = "MonetaryValue"
        Me.MonetaryValue.Size = New System.Drawing.Size(80, 13)
        Me.MonetaryValue.TabIndex = 24
        '
        'gbVehicle
        '
        Me.gbVehicle.Controls.Add(Me.Vehicle)
        Me.gbVehicle.Location = New System.Drawing.Point(3, 3)
        Me.gbVehicle.Name = "gbVehicle"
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
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave, Me.mnuCancel})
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
        Me.txtNotes.Location = New System.Drawing.Point(3, 16)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(233, 88)
        Me.txtNotes.TabIndex = 33
        '
        'gbOtherData
        '
        Me.gbOtherData.Controls.Add(Me.txtNotes)
        Me.gbOtherData.Location = New System.Drawing.Point(215, 250)
        Me.gbOtherData.Name = "gbOtherData"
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
        'frmEdit_III_Handling_Batch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 443)
        Me.Controls.Add(Me.Panel_AllSettings)
        Me.Controls.Add(Me.SB1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cmdHide)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEdit_III_Handling_Batch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Multiple GTA III Vehicles"
        Me.gbDesign.ResumeLayout(False)
        Me.gbDesign.PerformLayout()
        Me.gbTransmission.ResumeLayout(False)
        Me.gbTransmission.PerformLayout()
        Me.gbTractionAndSteering.ResumeLayout(False)
        Me.gbTractionAndSteering.PerformLayout()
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
        Me.gbOtherData.ResumeLayout(False)
        Me.gbOtherData.PerformLayout()
        Me.SB1.ResumeLayout(False)
        Me.SB1.PerformLayout()
        Me.Panel_AllSettings.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Vehicle As System.Windows.Forms.TextBox
    Friend WithEvents gbDesign As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Mass As System.Windows.Forms.TextBox
    Friend WithEvents PercentSubmerged As System.Windows.Forms.TextBox
    Friend WithEvents SeatOffsetDistance As System.Windows.Forms.TextBox
    Friend WithEvents DimX As System.Windows.Forms.TextBox
    Friend WithEvents DimY As System.Windows.Forms.TextBox
    Friend WithEvents DimZ As System.Windows.Forms.TextBox
    Friend WithEvents MassX As System.Windows.Forms.TextBox
    Friend WithEvents MassY As System.Windows.Forms.TextBox
    Friend WithEvents MassZ As System.Windows.Forms.TextBox
    Friend WithEvents gbTransmission As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Gears As System.Windows.Forms.TextBox
    Friend WithEvents MaximumVelocity As System.Windows.Forms.TextBox
    Friend WithEvents EngineAcceleration As System.Windows.Forms.TextBox
    Friend WithEvents gbTractionAndSteering As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TractionMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents TractionLoss As System.Windows.Forms.TextBox
    Friend WithEvents TractionBias As System.Windows.Forms.TextBox
    Friend WithEvents SteeringLock As System.Windows.Forms.TextBox
    Friend WithEvents gbSuspension As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents SuspensionForceLevel As System.Windows.Forms.TextBox
    Friend WithEvents SuspensionDampingLevel As System.Windows.Forms.TextBox
    Friend WithEvents SuspensionUpperLimit As System.Windows.Forms.TextBox
    Friend WithEvents SuspensionLowerLimit As System.Windows.Forms.TextBox
    Friend WithEvents SuspensionBias As System.Windows.Forms.TextBox
    Friend WithEvents gbBrakes As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents BrakeDeceleration As System.Windows.Forms.TextBox
    Friend WithEvents BrakeBias As System.Windows.Forms.TextBox
    Friend WithEvents gbMisc As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CollisionDamageMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents MonetaryValue As System.Windows.Forms.TextBox
    Friend WithEvents gbVehicle As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbMode As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbClearForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFillForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer_DeactivateToolTip As System.Windows.Forms.Timer
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents gbOtherData As System.Windows.Forms.GroupBox
    Friend WithEvents SB1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PB1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Panel_AllSettings As System.Windows.Forms.Panel
    Friend WithEvents cmdHide As System.Windows.Forms.Button
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
End Class
