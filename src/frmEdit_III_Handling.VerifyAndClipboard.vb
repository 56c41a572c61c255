' Validates and clears the vehicle handling editor, and moves groups of its field values to and
' from a shared clipboard held in xD.ClipBoardIII.CarData. Verify_VehicleData checks that the
' editable text boxes hold numbers. Verify_SettingData_New and Verify_SettingData_Replace look up
' saved settings by vehicle and setting name in xD.dbSavedSettingsIII.dtVehicles to decide whether
' a name may be created or replaced. Every failed check reports the same way: reset ToolTip1, stop
' Timer_DeactivateToolTip, show a titled balloon on the offending control and focus it. Copy fills
' chosen clipboard groups from the form, each stamped with its source vehicle, and Paste writes
' chosen groups back into the controls.
Partial Public Class frmEdit_III_Handling
    Inherits System.Windows.Forms.Form

#Region " Private Functions "

    ''' <summary>
    ''' Returns True only when every TextBox placed directly inside a GroupBox on the form holds
    ''' text that IsNumeric accepts after trimming. Boxes in the "Setting Notes" group and controls
    ''' named Vehicle or Flags are skipped. Controls nested deeper than one level are not visited.
    ''' The scan stops at the first failure, and the GoTo jumps past Return True, so the function
    ''' ends with its default value, False.
    ''' </summary>
    Private Function Verify_VehicleData() As Boolean
        For intControlIndex As Integer = 0 To Controls.Count - 1
            ' Matching on the runtime type name means only controls whose type is exactly GroupBox
            ' qualify, not classes derived from it.
            If Controls.Item(intControlIndex).GetType.Name = "GroupBox" Then
                Select Case Controls.Item(intControlIndex).Text
                    Case "Setting Notes"
                    Case Else
                        For intSubIndex As Integer = 0 To Controls.Item(intControlIndex).Controls.Count - 1
                            With Controls.Item(intControlIndex).Controls.Item(intSubIndex)
                                Select Case .Name
                                    Case "Vehicle"
                                    Case "Flags"
                                    Case Else
                                        If .GetType.Name = "TextBox" Then
                                            ' A blank or whitespace-only box fails too, because
                                            ' the trimmed empty string is not numeric; for example
                                            ' "42" passes and "4x" fails.
                                            If Not IsNumeric(Trim(.Text)) Then
                                                ' Both settings menu items are left unchecked
                                                ' whenever validation fails.
                                                If mnuSettings.Checked = True Then mnuSettings.Checked = False
                                                If mnuSettings_Save.Checked = True Then mnuSettings_Save.Checked = False
                                                ' Turning Active off and back on discards any tip
                                                ' already showing, and disabling
                                                ' Timer_DeactivateToolTip cancels a tick pending
                                                ' from an earlier message before the new one
                                                ' appears.
                                                ToolTip1.Active = False
                                                Timer_DeactivateToolTip.Enabled = False
                                                ToolTip1.Active = True
                                                ToolTip1.ToolTipIcon = ToolTipIcon.Info
                                                ToolTip1.ToolTipTitle = "Validation Failed"
                                                ToolTip1.Show("Please enter a numeric value.", Controls.Item(intControlIndex).Controls.Item(intSubIndex))
                                                Controls.Item(intControlIndex).Controls.Item(intSubIndex).Focus()
                                                GoTo End_Sub
                                            End If
                                        End If
                                End Select
                            End With
                        Next
                End Select
            End If
        Next
        Return True
End_Sub:
    End Function

    ''' <summary>
    ''' Accepts a new setting only when its trimmed name is non-blank and no saved row already pairs
    ''' the current vehicle with that name.
    ''' </summary>
    Private Function Verify_SettingData_New() As Boolean

        ' Trim makes a name made only of spaces count as missing.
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

        Dim strSQL As String
        Dim drSavedSetting() As DataRow

        ' Single quotes are doubled so the values stay inside the filter's quoted literals: a name
        ' of Night's Run becomes 'Night''s Run'. The setting name is trimmed to match the blank
        ' check, but the vehicle text is used as is.
        strSQL = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "'" & " AND SettingName = '" & Replace(Trim(SettingName.Text), "'", "''") & "'"
        drSavedSetting = xD.dbSavedSettingsIII.dtVehicles.Select(strSQL)

        ' Any match, one or several, means the name is already taken for this vehicle.
        If drSavedSetting.Length > 0 Then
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
    ''' Replacing needs exactly one saved row for the vehicle and name. None means there is nothing
    ''' to overwrite, and more than one would leave the target ambiguous. A blank name is not
    ''' rejected separately; it fails only if no row carries it. On failure only the save menu item
    ''' is unchecked, and the balloon points at lstSettings rather than the name box.
    ''' </summary>
    Private Function Verify_SettingData_Replace() As Boolean

        Dim strSQL As String
        Dim drSavedSetting() As DataRow

        strSQL = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "'" & " AND SettingName = '" & Replace(Trim(SettingName.Text), "'", "''") & "'"
        drSavedSetting = xD.dbSavedSettingsIII.dtVehicles.Select(strSQL)

        If drSavedSetting.Length <> 1 Then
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

    ''' <summary>
    ''' Empties every TextBox directly inside a GroupBox, without the group-caption or control-name
    ''' exceptions Verify_VehicleData makes. Other control types, such as the ABS check box, keep
    ''' their state.
    ''' </summary>
    Private Sub ClearForm()
        For intControlIndex As Integer = 0 To Controls.Count - 1
            If Controls.Item(intControlIndex).GetType.Name = "GroupBox" Then
                For intSubIndex As Integer = 0 To Controls.Item(intControlIndex).Controls.Count - 1
                    If Controls.Item(intControlIndex).Controls.Item(intSubIndex).GetType.Name = "TextBox" Then
                        Controls.Item(intControlIndex).Controls.Item(intSubIndex).Text = ""
                    End If
                Next
            End If
        Next
    End Sub

#End Region

#Region " Public Functions "

    ''' <summary>
    ''' Each True argument overwrites one group of the shared clipboard with the form's current
    ''' values. Groups passed as False keep whatever an earlier copy put there, so the clipboard can
    ''' mix groups taken from different vehicles. Each group's Owner records the vehicle it came
    ''' from.
    ''' </summary>
    Public Sub Copy(ByVal Design As Boolean, _
                    ByVal Engine As Boolean, _
                    ByVal Traction As Boolean, _
                    ByVal Suspension As Boolean, _
                    ByVal Brakes As Boolean, _
                    ByVal Misc As Boolean, _
                    ByVal Flags As Boolean)
        If Design = True Then
            xD.ClipBoardIII.CarData.Design.Owner = Vehicle.Text
            xD.ClipBoardIII.CarData.Design.DimX = DimX.Text
            xD.ClipBoardIII.CarData.Design.DimY = DimY.Text
            xD.ClipBoardIII.CarData.Design.DimZ = DimZ.Text
            xD.ClipBoardIII.CarData.Design.Mass = Mass.Text
            xD.ClipBoardIII.CarData.Design.MassX = MassX.Text
            xD.ClipBoardIII.CarData.Design.MassY = MassY.Text
            xD.ClipBoardIII.CarData.Design.MassZ = MassZ.Text
            xD.ClipBoardIII.CarData.Design.PercentSubmerged = PercentSubmerged.Text
            xD.ClipBoardIII.CarData.Design.SeatOffsetDistance = SeatOffsetDistance.Text
        End If

        If Engine = True Then
            xD.ClipBoardIII.CarData.Engine.Owner = Vehicle.Text
            xD.ClipBoardIII.CarData.Engine.DriveType = DriveType.Text
            xD.ClipBoardIII.CarData.Engine.EngineAcceleration = EngineAcceleration.Text
            xD.ClipBoardIII.CarData.Engine.EngineType = EngineType.Text
            xD.ClipBoardIII.CarData.Engine.Gears = Gears.Text
            xD.ClipBoardIII.CarData.Engine.MaximumVelocity = MaximumVelocity.Text
        End If

        If Traction = True Then
            xD.ClipBoardIII.CarData.Traction.Owner = Vehicle.Text
            xD.ClipBoardIII.CarData.Traction.SteeringLock = SteeringLock.Text
            xD.ClipBoardIII.CarData.Traction.TractionBias = TractionBias.Text
            xD.ClipBoardIII.CarData.Traction.TractionLoss = TractionLoss.Text
            xD.ClipBoardIII.CarData.Traction.TractionMultiplier = TractionMultiplier.Text
        End If

        If Suspension = True Then
            xD.ClipBoardIII.CarData.Suspension.Owner = Vehicle.Text
            xD.ClipBoardIII.CarData.Suspension.SuspensionBias = SuspensionBias.Text
            xD.ClipBoardIII.CarData.Suspension.SuspensionDampingLevel = SuspensionDampingLevel.Text
            xD.ClipBoardIII.CarData.Suspension.SuspensionForceLevel = SuspensionForceLevel.Text
            xD.ClipBoardIII.CarData.Suspension.SuspensionLowerLimit = SuspensionLowerLimit.Text
            xD.ClipBoardIII.CarData.Suspension.SuspensionUpperLimit = SuspensionUpperLimit.Text
        End If

        If Brakes = True Then
            xD.ClipBoardIII.CarData.Brakes.Owner = Vehicle.Text
            ' ABS is stored as the check box's Boolean state, the only non-text value copied.
            xD.ClipBoardIII.CarData.Brakes.BrakeABS = ABS.Checked
            xD.ClipBoardIII.CarData.Brakes.BrakeBias = BrakeBias.Text
            xD.ClipBoardIII.CarData.Brakes.BrakeDeceleration = BrakeDeceleration.Text
        End If

        If Misc = True Then
            xD.ClipBoardIII.CarData.Misc.Owner = Vehicle.Text
            xD.ClipBoardIII.CarData.Misc.CollisionDamageMultiplier = CollisionDamageMultiplier.Text
            xD.ClipBoardIII.CarData.Misc.FrontLights = FrontLights.Text
            xD.ClipBoardIII.CarData.Misc.MonetaryValue = MonetaryValue.Text
            xD.ClipBoardIII.CarData.Misc.RearLights = RearLights.Text
        End If

        ' The parameter named Flags hides the form's Flags control, so Me.Flags is needed to read
        ' the text box. The message box offers no choice, and the copy always goes ahead once it
        ' is dismissed.
        If Flags = True Then
            MsgBox("Copying flag data between vehicles is dangerous.", MsgBoxStyle.Information, "Flag Data Warning")
            xD.ClipBoardIII.CarData.Flags = Me.Flags.Text
            ' The flags have no Owner field, so the source vehicle is kept in CarData.ID instead.
            xD.ClipBoardIII.CarData.ID = Vehicle.Text
        End If

    End Sub

    ''' <summary>
    ''' Writes each chosen clipboard group into the matching controls. Owner is never read, so
    ''' values from any vehicle are accepted. Nothing is validated here; a non-numeric pasted value
    ''' is only caught when Verify_VehicleData next runs.
    ''' </summary>
    Public Sub Paste(ByVal Design As Boolean, _
                     ByVal Engine As Boolean, _
                     ByVal Traction As Boolean, _
                     ByVal Suspension As Boolean, _
                     ByVal Brakes As Boolean, _
                     ByVal Misc As Boolean, _
                     ByVal Flags As Boolean)

        ' The groups are structures, so IsNothing on them is never True and a group is pasted
        ' whenever it is chosen; only the flags are skipped when none were copied. And does not
        ' short-circuit, so both sides are always evaluated.
        If Design = True And Not IsNothing(xD.ClipBoardIII.CarData.Design) = True Then
            DimX.Text = xD.ClipBoardIII.CarData.Design.DimX
            DimY.Text = xD.ClipBoardIII.CarData.Design.DimY
            DimZ.Text = xD.ClipBoardIII.CarData.Design.DimZ
            Mass.Text = xD.ClipBoardIII.CarData.Design.Mass
            MassX.Text = xD.ClipBoardIII.CarData.Design.MassX
            MassY.Text = xD.ClipBoardIII.CarData.Design.MassY
            MassZ.Text = xD.ClipBoardIII.CarData.Design.MassZ
            PercentSubmerged.Text = xD.ClipBoardIII.CarData.Design.PercentSubmerged
            SeatOffsetDistance.Text = xD.ClipBoardIII.CarData.Design.SeatOffsetDistance
        End If

        If Engine = True And Not IsNothing(xD.ClipBoardIII.CarData.Engine) = True Then
            DriveType.Text = xD.ClipBoardIII.CarData.Engine.DriveType
            EngineAcceleration.Text = xD.ClipBoardIII.CarData.Engine.EngineAcceleration
            EngineType.Text = xD.ClipBoardIII.CarData.Engine.EngineType
            Gears.Text = xD.ClipBoardIII.CarData.Engine.Gears
            MaximumVelocity.Text = xD.ClipBoardIII.CarData.Engine.MaximumVelocity
        End If

        If Traction = True And Not IsNothing(xD.ClipBoardIII.CarData.Traction) = True Then
            SteeringLock.Text = xD.ClipBoardIII.CarData.Traction.SteeringLock
            TractionBias.Text = xD.ClipBoardIII.CarData.Traction.TractionBias
            TractionLoss.Text = xD.ClipBoardIII.CarData.Traction.TractionLoss
            TractionMultiplier.Text = xD.ClipBoardIII.CarData.Traction.TractionMultiplier
        End If

        If Suspension = True And Not IsNothing(xD.ClipBoardIII.CarData.Suspension) = True Then
            SuspensionBias.Text = xD.ClipBoardIII.CarData.Suspension.SuspensionBias
            SuspensionDampingLevel.Text = xD.ClipBoardIII.CarData.Suspension.SuspensionDampingLevel
            SuspensionForceLevel.Text = xD.ClipBoardIII.CarData.Suspension.SuspensionForceLevel
            SuspensionLowerLimit.Text = xD.ClipBoardIII.CarData.Suspension.SuspensionLowerLimit
            SuspensionUpperLimit.Text = xD.ClipBoardIII.CarData.Suspension.SuspensionUpperLimit
        End If

        If Brakes = True And Not IsNothing(xD.ClipBoardIII.CarData.Brakes) = True Then
            ABS.Checked = xD.ClipBoardIII.CarData.Brakes.BrakeABS
            BrakeBias.Text = xD.ClipBoardIII.CarData.Brakes.BrakeBias
            BrakeDeceleration.Text = xD.ClipBoardIII.CarData.Brakes.BrakeDeceleration
        End If

        If Misc = True And Not IsNothing(xD.ClipBoardIII.CarData.Misc) = True Then
            CollisionDamageMultiplier.Text = xD.ClipBoardIII.CarData.Misc.CollisionDamageMultiplier
            FrontLights.Text = xD.ClipBoardIII.CarData.Misc.FrontLights
            MonetaryValue.Text = xD.ClipBoardIII.CarData.Misc.MonetaryValue
            RearLights.Text = xD.ClipBoardIII.CarData.Misc.RearLights
        End If

        If Flags = True And Not IsNothing(xD.ClipBoardIII.CarData.Flags) = True Then
            ' Flags are pasted only after a Yes from xF.Ask_PasteFlags; any other answer leaves
            ' lstFlags and the Flags box unchanged.
            If xF.Ask_PasteFlags = MsgBoxResult.Yes Then
                ' FormLoaded is False only while Load_Flags_III refills lstFlags from the
                ' clipboard string, and it is set back to True before the text is rebuilt.
                FormLoaded = False
                xF.Load_Flags_III(xD.ClipBoardIII.CarData.Flags, Me.lstFlags)
                FormLoaded = True
                ' The Flags box is regenerated from the list by Get_Flags_III rather than copied
                ' from the clipboard string, so its text comes from the list's resulting state.
                Me.Flags.Text = xF.Get_Flags_III(Me.lstFlags)
            End If
        End If

    End Sub

#End Region

End Class
