' Checks and moves the vehicle handling values shown in the form's group boxes. Each verify
' function returns True to let its caller go on; on failure it shows ToolTip1 beside the offending
' control, moves focus there and returns False. The two setting checks filter
' xD.dbSavedSettingsSA.dtVehicles by Vehicle and by the trimmed SettingName. Copy reads the chosen
' groups of fields into xD.ClipBoardSA.CarData, and Paste writes the same groups back into the
' controls, so a copy on one vehicle followed by a paste on another moves values between them.
' ClearForm blanks the text boxes found inside group boxes.
Partial Public Class frmEdit_SA_Handling
    Inherits System.Windows.Forms.Form

#Region "Verify Data"

    ''' <summary>
    ''' Returns True only when every text box inside a group box holds text that IsNumeric accepts
    ''' after trimming. Only direct children of the form's group boxes are checked, and both group
    ''' boxes and text boxes are matched by exact type name. The Setting Notes group is skipped
    ''' entirely, and so are the Vehicle, ModelFlags and HandlingFlags controls. An empty box fails,
    ''' since IsNumeric rejects an empty string.
    ''' </summary>
    Private Function Verify_VehicleData() As Boolean
        Dim i As Integer
        Dim ii As Integer

        Dim Ctr As Control

        For i = 0 To (Me.Controls.Count - 1)                      'Verify Text boxes contain numbers not chars
            If Me.Controls.Item(i).GetType.Name = "GroupBox" Then
                Select Case Me.Controls.Item(i).Text
                    Case "Setting Notes"
                    Case Else
                        For ii = 0 To (Me.Controls.Item(i).Controls.Count - 1)
                            Ctr = Me.Controls.Item(i).Controls.Item(ii)
                            Select Case Ctr.Name
                                ' Continue For moves on to the next control of the inner loop, so
                                ' these names bypass the numeric test.
                                Case "Vehicle" : Continue For
                                Case "ModelFlags" : Continue For
                                Case "HandlingFlags" : Continue For
                            End Select
                            If Ctr.GetType.Name = "TextBox" Then
                                If Not IsNumeric(Trim(Ctr.Text)) Then
                                    ' On the first bad box both settings menus are unticked, the
                                    ' tooltip is reset and shown on that box, and the scan stops.
                                    If mnuSettings.Checked = True Then mnuSettings.Checked = False
                                    If mnuSettings_Save.Checked = True Then mnuSettings_Save.Checked = False
                                    ' Switching Active off and back on drops any balloon already
                                    ' shown before the new one appears, and
                                    ' Timer_DeactivateToolTip is disabled in between. The same
                                    ' sequence is repeated in each check below.
                                    ToolTip1.Active = False
                                    Timer_DeactivateToolTip.Enabled = False
                                    ToolTip1.Active = True
                                    ToolTip1.ToolTipIcon = ToolTipIcon.Info
                                    ToolTip1.ToolTipTitle = "Validation Failed"
                                    ToolTip1.Show("Please enter a numeric value.", Ctr)
                                    Ctr.Focus()
                                    ' Exit Function leaves the Boolean result at its default, so
                                    ' the function returns False without a Return statement.
                                    Exit Function
                                End If
                            End If
                        Next
                End Select
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Checks a name for a new saved setting: it must be non-blank after trimming and must not
    ''' already exist for the current vehicle. The vehicle text is matched as typed while the name
    ''' is trimmed, so 'Fast ' and 'Fast' count as the same name.
    ''' </summary>
    Private Function Verify_SettingData_New() As Boolean
        If Trim(SettingName.Text) = "" Then
            ToolTip1.Active = False
            Timer_DeactivateToolTip.Enabled = False
            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Error
            ToolTip1.ToolTipTitle = "Setting Name Required"
            ToolTip1.Show("Please enter a setting name.", SettingName)
            SettingName.Focus()
            SettingName.SelectAll()
            Return False
        End If

        'Avoid duplicate Vehicle/SettingName. Watch for User error
        Dim dRows() As DataRow
        ' Single quotes are doubled so the values stay inside the quoted literals of the Select
        ' filter; a name typed as it's fast becomes 'it''s fast' in the expression.
        Dim f As String = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND " & _
                          "SettingName = '" & Replace(Trim(SettingName.Text), "'", "''") & "'"

        dRows = xD.dbSavedSettingsSA.dtVehicles.Select(f)
        ' Any match at all, one row or more, rejects the name.
        If dRows.Length > 0 Then
            ToolTip1.Active = False
            Timer_DeactivateToolTip.Enabled = False
            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Error
            ToolTip1.ToolTipTitle = "Setting Already Exists"
            ToolTip1.Show("Please enter another setting name.", SettingName)
            SettingName.Focus()
            SettingName.SelectAll()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Used before overwriting a saved setting. The filter is built the same way as for a new
    ''' setting, but here it must match exactly one row. No match, or two or more, fails, unticks
    ''' mnuSettings_Save and points the user at lstSettings rather than the name box. A blank name
    ''' is not tested separately; it fails only because no saved row matches it.
    ''' </summary>
    Private Function Verify_SettingData_Replace() As Boolean
        'Require exactly one saved row for this Vehicle/SettingName
        Dim dRows() As DataRow
        Dim f As String = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND " & _
                          "SettingName = '" & Replace(Trim(SettingName.Text), "'", "''") & "'"

        dRows = xD.dbSavedSettingsSA.dtVehicles.Select(f)
        If dRows.Length <> 1 Then
            mnuSettings_Save.Checked = False
            ToolTip1.Active = False
            Timer_DeactivateToolTip.Enabled = False
            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Error
            ToolTip1.ToolTipTitle = "Setting Not Found"
            ToolTip1.Show("Please choose a setting to replace.", lstSettings)
            lstSettings.Focus()
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Utilities"

    ''' <summary>
    ''' Blanks every text box that sits directly in a group box, including any in the Setting Notes
    ''' group. Controls of other types, and text boxes placed on the form itself, keep their values.
    ''' </summary>
    Private Sub ClearForm()
        Dim i As Integer
        Dim ii As Integer
        For i = 0 To (Me.Controls.Count - 1)
            If Me.Controls.Item(i).GetType.Name = "GroupBox" Then
                For ii = 0 To (Me.Controls.Item(i).Controls.Count - 1)
                    If Me.Controls.Item(i).Controls.Item(ii).GetType.Name = "TextBox" Then
                        Me.Controls.Item(i).Controls.Item(ii).Text = ""
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stores the current field values into the clipboard record in xD, one group for each True
    ''' argument. Groups passed False keep whatever an earlier Copy left there. Each group is
    ''' stamped with Vehicle.Text as Owner, and the values are copied as raw text without the
    ''' numeric check.
    ''' </summary>
    Public Sub Copy(ByVal Design As Boolean, _
                    ByVal Engine As Boolean, ByVal Traction As Boolean, ByVal Suspension As Boolean, _
                    ByVal Brakes As Boolean, ByVal Misc As Boolean, ByVal Flags As Boolean)
        If Design Then
            With xD.ClipBoardSA.CarData.Design                           'Design data
                .Owner = Vehicle.Text
                .Mass = Mass.Text
                .TurnMass = TurnMass.Text
                .DragMultiplier = DragMultiplier.Text
                .PercentSubmerged = PercentSubmerged.Text
                .SeatOffsetDistance = SeatOffsetDistance.Text
                .MassX = MassX.Text
                .MassY = MassY.Text
                .MassZ = MassZ.Text
            End With
        End If

        If Engine Then
            With xD.ClipBoardSA.CarData.Engine                           'Engine data
                .Owner = Vehicle.Text
                .DriveType = DriveType.Text
                .EngineAcceleration = EngineAcceleration.Text
                .EngineInertia = EngineInertia.Text
                .EngineType = EngineType.Text
                .Gears = Gears.Text
                .MaximumVelocity = MaximumVelocity.Text
            End With
        End If

        If Traction Then
            With xD.ClipBoardSA.CarData.Traction                           'Traction data
                .Owner = Vehicle.Text
                .SteeringLock = SteeringLock.Text
                .TractionBias = TractionBias.Text
                .TractionLoss = TractionLoss.Text
                .TractionMultiplier = TractionMultiplier.Text
            End With
        End If

        If Suspension Then
            With xD.ClipBoardSA.CarData.Suspension                           'Suspension data
                .Owner = Vehicle.Text
                .SuspensionForceLevel = SuspensionForceLevel.Text
                .SuspensionDampingLevel = SuspensionDampingLevel.Text
                .SuspensionHighSpdComDamp = SuspensionHighSpdComDamp.Text
                .SuspensionLowerLimit = SuspensionLowerLimit.Text
                .SuspensionUpperLimit = SuspensionUpperLimit.Text
                .SuspensionBias = SuspensionBias.Text
                .SuspensionAntidiveMultiplier = SuspensionAntidiveMultiplier.Text
            End With
        End If

        If Brakes Then
            With xD.ClipBoardSA.CarData.Brakes                           'Brake data
                .Owner = Vehicle.Text
                ' ABS is the one value taken from a checked state instead of text.
                .BrakeABS = ABS.Checked
                .BrakeBias = BrakeBias.Text
                .BrakeDeceleration = BrakeDeceleration.Text
            End With
        End If

        If Misc Then
            With xD.ClipBoardSA.CarData.Misc
                .Owner = Vehicle.Text
                .CollisionDamageMultiplier = CollisionDamageMultiplier.Text
                .MonetaryValue = MonetaryValue.Text
                .AnimationGroup = AnimationGroup.Text
                .FrontLights = FrontLights.Text
                .RearLights = RearLights.Text
            End With
        End If

        If Flags Then
            ' The message has only an OK button, so the flags are copied however it is closed.
            MsgBox("Copying flag data between vehicles is dangerous.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, _
                   "Flag Data Warning")
            xD.ClipBoardSA.CarData.ModelFlags = ModelFlags.Text                               'Model Flags
            xD.ClipBoardSA.CarData.HandlingFlags = HandlingFlags.Text                         'Handling Flags
            ' For flags the vehicle is stored in CarData.ID rather than in an Owner field.
            xD.ClipBoardSA.CarData.ID = Vehicle.Text
        End If
    End Sub

    ''' <summary>
    ''' A group is pasted whenever it is chosen: the clipboard groups are structures, so their
    ''' IsNothing checks are never True. Only the flags are skipped when none were copied. Owner
    ''' is not compared, so data from any vehicle is written into the current fields.
    ''' </summary>
    Public Sub Paste(ByVal Design As Boolean, _
                    ByVal Engine As Boolean, ByVal Traction As Boolean, ByVal Suspension As Boolean, _
                    ByVal Brakes As Boolean, ByVal Misc As Boolean, ByVal Flags As Boolean)

        ' Each pasted group overwrites the matching controls. Verify_VehicleData is not called
        ' here, so pasted text that is not numeric stays in the fields until a check runs.
        If Design And Not IsNothing(xD.ClipBoardSA.CarData.Design) Then
            With xD.ClipBoardSA.CarData.Design
                Mass.Text = .Mass
                TurnMass.Text = .TurnMass
                DragMultiplier.Text = .DragMultiplier
                PercentSubmerged.Text = .PercentSubmerged
                SeatOffsetDistance.Text = .SeatOffsetDistance
                MassX.Text = .MassX
                MassY.Text = .MassY
                MassZ.Text = .MassZ
            End With
        End If

        'Engine
        If Engine And Not IsNothing(xD.ClipBoardSA.CarData.Engine) Then
            With xD.ClipBoardSA.CarData.Engine
                DriveType.Text = .DriveType
                EngineAcceleration.Text = .EngineAcceleration
                EngineInertia.Text = .EngineInertia
                EngineType.Text = .EngineType
                Gears.Text = .Gears
                MaximumVelocity.Text = .MaximumVelocity
            End With
        End If

        'Traction
        If Traction And Not IsNothing(xD.ClipBoardSA.CarData.Traction) Then
            With xD.ClipBoardSA.CarData.Traction
                SteeringLock.Text = .SteeringLock
                TractionBias.Text = .TractionBias
                TractionLoss.Text = .TractionLoss
                TractionMultiplier.Text = .TractionMultiplier
            End With
        End If

        If Suspension And Not IsNothing(xD.ClipBoardSA.CarData.Suspension) Then
            With xD.ClipBoardSA.CarData.Suspension
                SuspensionForceLevel.Text = .SuspensionForceLevel
                SuspensionDampingLevel.Text = .SuspensionDampingLevel
                SuspensionHighSpdComDamp.Text = .SuspensionHighSpdComDamp
                SuspensionLowerLimit.Text = .SuspensionLowerLimit
                SuspensionUpperLimit.Text = .SuspensionUpperLimit
                SuspensionBias.Text = .SuspensionBias
                SuspensionAntidiveMultiplier.Text = .SuspensionAntidiveMultiplier
            End With
        End If

        If Brakes And Not IsNothing(xD.ClipBoardSA.CarData.Brakes) Then
            With xD.ClipBoardSA.CarData.Brakes
                ' The ABS state comes back as a Boolean into Checked, mirroring Copy.
                ABS.Checked = .BrakeABS
                BrakeBias.Text = .BrakeBias
                BrakeDeceleration.Text = .BrakeDeceleration
            End With
        End If

        If Misc And Not IsNothing(xD.ClipBoardSA.CarData.Misc) Then
            With xD.ClipBoardSA.CarData.Misc
                CollisionDamageMultiplier.Text = .CollisionDamageMultiplier
                MonetaryValue.Text = .MonetaryValue
                AnimationGroup.Text = .AnimationGroup
                FrontLights.Text = .FrontLights
                RearLights.Text = .RearLights
            End With
        End If

        'Ask first
        If Flags And Not IsNothing(xD.ClipBoardSA.CarData.ModelFlags) Then
            ' Flags are applied only when xF.Ask_PasteFlags returns vbYes. Any other answer leaves
            ' the list and both flag boxes unchanged.
            If xF.Ask_PasteFlags() = vbYes Then
                ' FormLoaded stays False while both flag strings are loaded into the same
                ' lstFlags, model first and handling second. Any code that tests FormLoaded
                ' therefore sees the form as not loaded during the reload.
                FormLoaded = False
                Call xF.Load_Flags_SA_Model(xD.ClipBoardSA.CarData.ModelFlags, lstFlags)                'Model       Flags
                Call xF.Load_Flags_SA_Handling(xD.ClipBoardSA.CarData.HandlingFlags, lstFlags)          'Handling    Flags
                FormLoaded = True
                ' The flag text boxes are rebuilt from lstFlags rather than copied straight from
                ' the clipboard, so they show what the list holds after both loads.
                ModelFlags.Text = xF.Get_Flags_SA_Model(lstFlags)                                       'Model       Flags
                HandlingFlags.Text = xF.Get_Flags_SA_Handling(lstFlags)                                 'Handling    Flags
            End If
        End If

    End Sub

#End Region

#Region " Windows Form Designer generated code "

#End Region

End Class
