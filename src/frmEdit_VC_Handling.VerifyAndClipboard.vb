' Validates the vehicle handling edit form and moves its field values to and from a shared
' clipboard record. Verify_VehicleData checks that the form's numeric text boxes hold numbers. The
' two setting validators query the saved settings table for the current vehicle and setting name:
' a new save needs no match, and a replace needs exactly one. Each validator reports a failure the
' same way: it resets ToolTip1, shows a message beside the offending control, focuses that control
' and returns False. Copy writes the chosen groups of fields into xD.ClipBoardVC.CarData, Paste
' reads the same groups back into the controls, and ClearForm blanks the text boxes.
Partial Public Class frmEdit_VC_Handling
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every checked text box holds a numeric value. The scan stops at the
    ''' first failure, so only that control gets the tooltip and focus.
    ''' </summary>
    Private Function Verify_VehicleData() As Boolean
        Dim x, y As Integer
        Dim Ctrl As Control
        For x = 0 To Me.Controls.Count - 1
            ' Only GroupBoxes placed directly on the form are scanned, one level deep, and they
            ' are matched by exact type name. A control nested inside a panel or a sub-group, or a
            ' subclass with another type name, is not checked.
            If Me.Controls.Item(x).GetType.Name = "GroupBox" Then
                Select Case Me.Controls.Item(x).Text
                    ' The notes group holds free text, so the whole group is skipped.
                    Case "Setting Notes"
                        Continue For
                    Case Else
                        For y = 0 To Me.Controls.Item(x).Controls.Count - 1
                            Ctrl = Me.Controls.Item(x).Controls.Item(y)
                            Select Case Ctrl.Name
                                ' These two controls are skipped by name wherever they appear, so
                                ' they may hold non-numeric text.
                                Case "Vehicle", "Flags"
                                    Continue For
                            End Select

                            ' The text is trimmed before the check, so surrounding spaces are
                            ' allowed. A blank box fails, because IsNumeric treats an empty string
                            ' as non-numeric.
                            If Ctrl.GetType.Name = "TextBox" AndAlso Not IsNumeric(Trim(Ctrl.Text)) Then
                                'Deselect Menu
                                If Me.mnuSettings.Checked = True Then Me.mnuSettings.Checked = False
                                If Me.mnuSettings_Save.Checked = True Then Me.mnuSettings_Save.Checked = False

                                ' Active is switched off and back on, and the deactivate timer is
                                ' stopped, before the new message is shown. The three validators
                                ' all repeat this sequence.
                                Me.ToolTip1.Active = False
                                Me.Timer_DeactivateToolTip.Enabled = False
                                Me.ToolTip1.Active = True
                                Me.ToolTip1.ToolTipIcon = ToolTipIcon.Info
                                Me.ToolTip1.ToolTipTitle = "Validation Failed"
                                Me.ToolTip1.Show("Please enter a numeric value.", Ctrl)

                                'Focus on control
                                Ctrl.Focus()
                                ' The jump skips Return True and reaches End Function with no
                                ' return value set. The function then yields False, the default
                                ' for Boolean.
                                GoTo Verify_Failed
                            End If
                        Next
                End Select
            End If
        Next
        Return True
Verify_Failed:
    End Function
    ''' <summary>
    ''' Guards saving a new setting. It needs a non-blank name that is not yet saved for the vehicle
    ''' shown.
    ''' </summary>
    Private Function Verify_SettingData_New() As Boolean
        'Ensure the user enters a name
        If Trim(SettingName.Text) = "" Then
            Me.ToolTip1.Active = False
            Me.Timer_DeactivateToolTip.Enabled = False
            Me.ToolTip1.Active = True
            Me.ToolTip1.ToolTipIcon = ToolTipIcon.Error
            Me.ToolTip1.ToolTipTitle = "Setting Name Required"
            Me.ToolTip1.Show("Please enter a setting name.", SettingName)
            SettingName.Focus()
            SettingName.SelectAll()
            Return False
        End If

        'Make sure we dont already have this setting name:
        Dim sfilter As String
        Dim Rows() As DataRow
        ' Single quotes are doubled to escape them inside the DataTable.Select string literals.
        ' For example, a name of Bob's Tune becomes 'Bob''s Tune'. SettingName is trimmed here but
        ' Vehicle.Text is not, so the vehicle must match the stored value exactly.
        sfilter = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(Trim(SettingName.Text), "'", "''") & "'"
        Rows = xD.dbSavedSettingsVC.dtVehicles.Select(sfilter)
        ' Any match at all counts as a duplicate.
        If Rows.Length > 0 Then
            Me.ToolTip1.Active = False
            Me.Timer_DeactivateToolTip.Enabled = False
            Me.ToolTip1.Active = True
            Me.ToolTip1.ToolTipIcon = ToolTipIcon.Error
            Me.ToolTip1.ToolTipTitle = "Setting Already Exists"
            Me.ToolTip1.Show("Please enter another setting name.", SettingName)
            SettingName.Focus()
            SettingName.SelectAll()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Guards replacing a saved setting. The vehicle and name pair must identify exactly one stored
    ''' row.
    ''' </summary>
    Private Function Verify_SettingData_Replace() As Boolean
        'Make sure we already have this setting name:
        Dim sfilter As String
        Dim Rows() As DataRow
        ' The filter is built the same way as in Verify_SettingData_New, so both validators
        ' compare the same values.
        sfilter = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(Trim(SettingName.Text), "'", "''") & "'"
        Rows = xD.dbSavedSettingsVC.dtVehicles.Select(sfilter)
        ' Zero rows means the name is not saved yet. More than one row makes the target ambiguous.
        ' Both cases fail.
        If Rows.Length <> 1 Then
            ' The save menu item is unchecked on failure, and the message points the user to
            ' lstSettings instead of the name box.
            mnuSettings_Save.Checked = False
            Me.ToolTip1.Active = False
            Me.Timer_DeactivateToolTip.Enabled = False
            Me.ToolTip1.Active = True
            Me.ToolTip1.ToolTipIcon = ToolTipIcon.Error
            Me.ToolTip1.ToolTipTitle = "Setting Not Found"
            Me.ToolTip1.Show("Please choose a setting to replace.", Me.lstSettings)
            Me.lstSettings.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Blanks every TextBox directly inside a top-level GroupBox. Unlike Verify_VehicleData, it
    ''' skips no group and no control name, so the notes group is cleared too. Controls of other
    ''' types, such as ABS, keep their state.
    ''' </summary>
    Private Sub ClearForm()
        Dim x, y As Integer
        For x = 0 To Me.Controls.Count() - 1
            If Me.Controls.Item(x).GetType.Name = "GroupBox" Then
                For y = 0 To Me.Controls.Item(x).Controls.Count() - 1
                    If Me.Controls.Item(x).Controls.Item(y).GetType.Name = "TextBox" Then
                        Me.Controls.Item(x).Controls.Item(y).Text = ""
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each True argument copies one group of control values into the clipboard record. Groups
    ''' passed as False keep whatever an earlier Copy stored, so the clipboard can hold groups taken
    ''' from different vehicles.
    ''' </summary>
    Public Sub Copy(Design As Boolean, Engine As Boolean, Traction As Boolean, Suspension As Boolean, Brakes As Boolean, Misc As Boolean, Flags As Boolean)
        If Design Then
            ' Each group records the vehicle it was copied from in its own Owner field.
            xD.ClipBoardVC.CarData.Design.Owner = Vehicle.Text
            xD.ClipBoardVC.CarData.Design.DimX = DimX.Text
            xD.ClipBoardVC.CarData.Design.DimY = DimY.Text
            xD.ClipBoardVC.CarData.Design.DimZ = DimZ.Text
            xD.ClipBoardVC.CarData.Design.Mass = Mass.Text
            xD.ClipBoardVC.CarData.Design.MassX = MassX.Text
            xD.ClipBoardVC.CarData.Design.MassY = MassY.Text
            xD.ClipBoardVC.CarData.Design.MassZ = MassZ.Text
            xD.ClipBoardVC.CarData.Design.PercentSubmerged = PercentSubmerged.Text
            xD.ClipBoardVC.CarData.Design.SeatOffsetDistance = SeatOffsetDistance.Text
        End If
        If Engine Then
            xD.ClipBoardVC.CarData.Engine.Owner = Vehicle.Text
            xD.ClipBoardVC.CarData.Engine.DriveType = DriveType.Text
            xD.ClipBoardVC.CarData.Engine.EngineAcceleration = EngineAcceleration.Text
            xD.ClipBoardVC.CarData.Engine.EngineType = EngineType.Text
            xD.ClipBoardVC.CarData.Engine.Gears = Gears.Text
            xD.ClipBoardVC.CarData.Engine.MaximumVelocity = MaximumVelocity.Text
        End If
        If Traction Then
            xD.ClipBoardVC.CarData.Traction.Owner = Vehicle.Text
            xD.ClipBoardVC.CarData.Traction.SteeringLock = SteeringLock.Text
            xD.ClipBoardVC.CarData.Traction.TractionBias = TractionBias.Text
            xD.ClipBoardVC.CarData.Traction.TractionLoss = TractionLoss.Text
            xD.ClipBoardVC.CarData.Traction.TractionMultiplier = TractionMultiplier.Text
        End If
        If Suspension Then
            xD.ClipBoardVC.CarData.Suspension.Owner = Vehicle.Text
            xD.ClipBoardVC.CarData.Suspension.SuspensionAntidiveMultiplier = SuspensionAntidiveMultiplier.Text
            xD.ClipBoardVC.CarData.Suspension.SuspensionBias = SuspensionBias.Text
            xD.ClipBoardVC.CarData.Suspension.SuspensionDampingLevel = SuspensionDampingLevel.Text
            xD.ClipBoardVC.CarData.Suspension.SuspensionForceLevel = SuspensionForceLevel.Text
            xD.ClipBoardVC.CarData.Suspension.SuspensionLowerLimit = SuspensionLowerLimit.Text
            xD.ClipBoardVC.CarData.Suspension.SuspensionUpperLimit = SuspensionUpperLimit.Text
        End If
        If Brakes Then
            xD.ClipBoardVC.CarData.Brakes.Owner = Vehicle.Text
            ' ABS is copied as its Checked state, not as text.
            xD.ClipBoardVC.CarData.Brakes.BrakeABS = ABS.Checked
            xD.ClipBoardVC.CarData.Brakes.BrakeBias = BrakeBias.Text
            xD.ClipBoardVC.CarData.Brakes.BrakeDeceleration = BrakeDeceleration.Text
        End If
        If Misc Then
            xD.ClipBoardVC.CarData.Misc.Owner = Vehicle.Text
            xD.ClipBoardVC.CarData.Misc.CollisionDamageMultiplier = CollisionDamageMultiplier.Text
            xD.ClipBoardVC.CarData.Misc.FrontLights = FrontLights.Text
            xD.ClipBoardVC.CarData.Misc.MonetaryValue = MonetaryValue.Text
            xD.ClipBoardVC.CarData.Misc.RearLights = RearLights.Text
        End If
        If Flags Then
            ' The message is only informational. The flags are copied whatever the user does with
            ' it.
            MsgBox("Copying flag data between vehicles is dangerous.", MsgBoxStyle.Information, "Flag Data Warning")
            ' Flags are stored at the CarData level, and the source vehicle goes into ID, not into
            ' a group Owner.
            xD.ClipBoardVC.CarData.Flags = Me.Flags.Text
            xD.ClipBoardVC.CarData.ID = Vehicle.Text
        End If
    End Sub

    ''' <summary>
    ''' A group is pasted whenever it is selected: the clipboard sections are structures, so their
    ''' IsNothing checks are never True. Only the flags are skipped when none were copied. Owner
    ''' and ID are never pasted.
    ''' </summary>
    Public Sub Paste(Design As Boolean, Engine As Boolean, Traction As Boolean, Suspension As Boolean, Brakes As Boolean, Misc As Boolean, Flags As Boolean)

        ' Only the value fields are written back to the controls. The pasted text is not validated
        ' here, so Verify_VehicleData is what catches non-numeric values before a save.
        If Design And Not IsNothing(xD.ClipBoardVC.CarData.Design) Then
            DimX.Text = xD.ClipBoardVC.CarData.Design.DimX
            DimY.Text = xD.ClipBoardVC.CarData.Design.DimY
            DimZ.Text = xD.ClipBoardVC.CarData.Design.DimZ
            Mass.Text = xD.ClipBoardVC.CarData.Design.Mass
            MassX.Text = xD.ClipBoardVC.CarData.Design.MassX
            MassY.Text = xD.ClipBoardVC.CarData.Design.MassY
            MassZ.Text = xD.ClipBoardVC.CarData.Design.MassZ
            PercentSubmerged.Text = xD.ClipBoardVC.CarData.Design.PercentSubmerged
            SeatOffsetDistance.Text = xD.ClipBoardVC.CarData.Design.SeatOffsetDistance
        End If
        If Engine And Not IsNothing(xD.ClipBoardVC.CarData.Engine) Then
            DriveType.Text = xD.ClipBoardVC.CarData.Engine.DriveType
            EngineAcceleration.Text = xD.ClipBoardVC.CarData.Engine.EngineAcceleration
            EngineType.Text = xD.ClipBoardVC.CarData.Engine.EngineType
            Gears.Text = xD.ClipBoardVC.CarData.Engine.Gears
            MaximumVelocity.Text = xD.ClipBoardVC.CarData.Engine.MaximumVelocity
        End If
        If Traction And Not IsNothing(xD.ClipBoardVC.CarData.Traction) Then
            SteeringLock.Text = xD.ClipBoardVC.CarData.Traction.SteeringLock
            TractionBias.Text = xD.ClipBoardVC.CarData.Traction.TractionBias
            TractionLoss.Text = xD.ClipBoardVC.CarData.Traction.TractionLoss
            TractionMultiplier.Text = xD.ClipBoardVC.CarData.Traction.TractionMultiplier
        End If
        If Suspension And Not IsNothing(xD.ClipBoardVC.CarData.Suspension) Then
            SuspensionAntidiveMultiplier.Text = xD.ClipBoardVC.CarData.Suspension.SuspensionAntidiveMultiplier
            SuspensionBias.Text = xD.ClipBoardVC.CarData.Suspension.SuspensionBias
            SuspensionDampingLevel.Text = xD.ClipBoardVC.CarData.Suspension.SuspensionDampingLevel
            SuspensionForceLevel.Text = xD.ClipBoardVC.CarData.Suspension.SuspensionForceLevel
            SuspensionLowerLimit.Text = xD.ClipBoardVC.CarData.Suspension.SuspensionLowerLimit
            SuspensionUpperLimit.Text = xD.ClipBoardVC.CarData.Suspension.SuspensionUpperLimit
        End If
        If Brakes And Not IsNothing(xD.ClipBoardVC.CarData.Brakes) Then
            ' ABS is restored as a check state, which mirrors how Copy stored it.
            ABS.Checked = xD.ClipBoardVC.CarData.Brakes.BrakeABS
            BrakeBias.Text = xD.ClipBoardVC.CarData.Brakes.BrakeBias
            BrakeDeceleration.Text = xD.ClipBoardVC.CarData.Brakes.BrakeDeceleration
        End If
        If Misc And Not IsNothing(xD.ClipBoardVC.CarData.Misc) Then
            CollisionDamageMultiplier.Text = xD.ClipBoardVC.CarData.Misc.CollisionDamageMultiplier
            FrontLights.Text = xD.ClipBoardVC.CarData.Misc.FrontLights
            MonetaryValue.Text = xD.ClipBoardVC.CarData.Misc.MonetaryValue
            RearLights.Text = xD.ClipBoardVC.CarData.Misc.RearLights
        End If
        ' Pasting flags needs the user's confirmation from xF.Ask_PasteFlags. Only Yes changes
        ' anything, and any other result leaves the flags as they are.
        If Flags And Not IsNothing(xD.ClipBoardVC.CarData.Flags) Then
            Select Case xF.Ask_PasteFlags
                Case MsgBoxResult.No
                    'Do nothing
                Case MsgBoxResult.Yes
                    'Re-Load the Flags list
                    Me.FormLoaded = False
                    xF.Load_Flags_VC(xD.ClipBoardVC.CarData.Flags, lstFlags)
                    Me.FormLoaded = True
                    ' Flags.Text is taken from xF.Get_Flags_VC(lstFlags), so the text box follows
                    ' the reloaded list rather than the raw clipboard string.
                    Me.Flags.Text = xF.Get_Flags_VC(lstFlags)
            End Select
        End If
    End Sub
End Class
