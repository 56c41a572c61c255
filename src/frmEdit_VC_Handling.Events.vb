Partial Public Class frmEdit_VC_Handling
    Inherits Form

#Region "Form Load/Close"
    ''' <summary>
    ''' Event handlers for the vehicle handling editor: saving the edited vehicle back to the main
    ''' list and tables, keeping a per-vehicle list of named saved settings, and copying or pasting
    ''' groups of values through a shared clipboard. FormLoaded is shared state: the settings combo
    ''' and flag list handlers act only while it is True, so code that fills those controls sets it
    ''' False first. mnuSettings, mnuSettings_Save and mnuSettings_Replace are driven through their
    ''' Checked state. Assigning Checked runs the matching CheckedChanged handler, which slides a
    ''' panel open or shut, so most code opens and closes panels by setting Checked. Save and
    ''' Replace share Panel_Settings_Save and btnSaveSettings, and the button's text decides which
    ''' path btnSaveSettings_Click takes. On first show, a vehicle with no setting named Default
    ''' gets one saved from its current values.
    ''' </summary>
    Private Sub frmEditVehicle_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Vehicle.Focus()
        Vehicle.SelectAll()

        Dim query As String
        ' The filter matches only this vehicle's row named exactly Default. Single quotes in the
        ' vehicle name are doubled so the filter stays a valid Select expression.
        query = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = 'Default'"
        Dim rows() As DataRow
        rows = xD.dbSavedSettingsVC.dtVehicles.Select(query)

        'See if a default setting exists, if not create one
        If rows.Length = 0 Then
            ' The setting fields are filled so SaveVehicleData_ToSettings_New can read them. They
            ' are emptied again below once the new entry is listed.
            SettingName.Text = "Default"
            SettingDescription.Text = "Default settings before modified with GTA Setting Manager"
            SettingNotes.Text = "Default settings before modified with GTA Setting Manager"
            ' The row is added to the settings table first, and then the settings are written to
            ' file, before the entry appears in the list view or combo.
            Me.SaveVehicleData_ToSettings_New()
            xLoad.Save_SavedSettings_ToFile()

            ' The new entry gets the name as its text and the description as its sub-item, and
            ' becomes the only selected item, so the list, the combo and the table agree.
            Dim newItem As ListViewItem = New ListViewItem
            'Add Setting to Saved Settings
            'Add to listview
            newItem.Text = SettingName.Text
            newItem.SubItems.Add(SettingDescription.Text)
            newItem.ImageIndex = 0
            lstSettings.Items.Add(newItem)
            lstSettings.SelectedItems.Clear()
            newItem.Selected = True
            'Add To cmbSettings
            cmbSettings.Items.Add(newItem.Text)

            ' FormLoaded stays False while the combo text changes, so
            ' cmbSettings_SelectedIndexChanged does not load the setting back over the form. It is
            ' set True after the If.
            FormLoaded = False
            cmbSettings.Text = SettingName.Text
            txtNotes.Text = SettingNotes.Text

            ' An item was just added, so the count is at least one here and the combo ends up
            ' enabled.
            If cmbSettings.Items.Count = 0 Then
                cmbSettings.Enabled = False
            Else
                cmbSettings.Enabled = True
            End If

            SettingName.Text = ""
            SettingDescription.Text = ""
            SettingNotes.Text = ""

            'Show to the User
            ToolTip1.Active = False
            ' The tooltip is switched off and on, and the timer stopped, before Show. The message
            ' therefore starts fresh, and ToolTip1_Popup restarts the hide timer.
            Timer_DeactivateToolTip.Enabled = False
            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.None
            ToolTip1.ToolTipTitle = "Saved Settings"
            ' The offsets place the tip inside the combo box. For example, a width of 200 gives an
            ' x offset of 40.
            ToolTip1.Show("Default settings saved.", cmbSettings.ComboBox, cmbSettings.Width / 5, cmbSettings.Height / 2)
        End If
        ' This runs on both paths, so the change handlers only start acting after the form's first
        ' show.
        FormLoaded = True
    End Sub
#End Region
#Region "Menu Strip"
    ''' <summary>
    ''' Handles both the menu item and the toolbar button. Precondition: frmMain.lstVehicleData has
    ''' a selected item, and its text names the vehicle row to update.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSave.Click, tsbSave.Click
        Me.Cursor = Cursors.WaitCursor
        ' Nothing is written unless the form's values pass Verify_VehicleData. The cursor is reset
        ' on every early exit.
        If Not Me.Verify_VehicleData Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Verify That there only is one Vehicle and Only one row for that car
        Dim item As ListViewItem = frmMain.lstVehicleData.SelectedItems(0)
        Dim rows As DataRow()

        'Find the appropriate row
        rows = xD.dbHandlingVC.dtAllVehicles.Select("Vehicle = '" & Replace(item.Text, "'", "''") & "'")

        ' The vehicle name must match exactly one row of dtAllVehicles. With no match or several
        ' matches the save is refused and the form stays open.
        If rows.Length > 1 Then
            MsgBox("Duplicate vehicle identifiers, cannot save", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Exit Sub
        ElseIf rows.Length = 0 Then
            MsgBox("No vehicle identifier found, cannot save", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Take the vehicle's DataRow to be edited
        Dim row As DataRow = rows(0)

        'Save the vehicle data to the main list, the vehicle table row and the handling file image
        Me.SaveVehicleData_ToList(frmMain.lstVehicleData)
        ' The same list item and table row found above are passed on, so the list, the row and the
        ' image all describe one vehicle.
        SaveVehicleData_ToDatabase(row)
        ' After the image is written, dtImage.AcceptChanges commits its changes, and then the form
        ' closes.
        Me.SaveItem_Vehicle_ToImage_New(item, row)

        'Save Data Changes and close the form
        xD.dbHandlingVC.dtImage.AcceptChanges()
        Me.Cursor = Cursors.Default

        ' The form closes only on this success path. Every failure above leaves it open.
        Me.Close()
    End Sub
#Region "Menu - Save Settings"
    ''' <summary>
    ''' Opens save mode after verification, unless Replace mode is active. Checking mnuSettings_Save
    ''' first opens the inner panel, so when mnuSettings then slides the outer panel open, focus
    ''' goes to the now visible save panel.
    ''' </summary>
    Private Sub mnuSaveSettings_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuSaveSettings.Click
        Me.Cursor = Cursors.WaitCursor
        If Not Me.Verify_VehicleData Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If mnuSettings_Replace.Checked = False Then
            mnuSettings_Save.Checked = True
            mnuSettings.Checked = True
            ' Replace and Delete are disabled while a new setting is being saved.
            mnuSettings_Replace.Enabled = False
            mnuSettings_Delete.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region
#Region "ToolButton- Settings"
    ''' <summary>
    ''' CloseYN is declared as an Integer, so False is held as 0, and a False Checked value still
    ''' matches it.
    ''' </summary>
    Private Sub mnuSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuSettings.CheckedChanged
        Const OpenYN As Boolean = True
        Const CloseYN As Integer = False

        'Setting Menu
        With Panel_Settings
            ' Position and width are set again on each toggle, so the panel always opens in the
            ' same place.
            .Left = 237
            .Top = 50
            .Width = 414
        End With

        ' Turning the tooltip off hides any validation tip while the panel moves.
        ToolTip1.Active = False

        Select Case mnuSettings.Checked
            Case CloseYN
                With Panel_Settings
                    ' Closing starts at 200 and drops by 10, reaching 0 after 20 steps. The loop
                    ' stops only at exactly 0, so the step must divide the start height. Me.Update
                    ' repaints each step.
                    .Height = 200
                    While .Height <> 0
                        .Height -= 10
                        Me.Update()
                    End While
                    .Visible = False
                End With
                'Setting Menu
                If mnuSettings_Save.Checked Then mnuSettings_Save.Checked = False
                ' Closing the outer panel also unchecks Save and Replace, and their handlers close
                ' the inner panel.
                If mnuSettings_Replace.Checked Then mnuSettings_Replace.Checked = False

            Case OpenYN
                'Selects an Item based on the fact the Setting Name is written into the ComboBox
                lstSettings.SelectedItems.Clear()
                ' The list item whose whole text matches the combo's current setting name is
                ' selected. The False prefix argument prevents partial matches.
                If cmbSettings.Text <> "" AndAlso lstSettings.FindItemWithText(cmbSettings.Text, False, 0, False) IsNot Nothing Then
                    lstSettings.FindItemWithText(cmbSettings.Text, False, 0, False).Selected = True
                End If
                ' Called directly to refresh the enabled state of Replace and Delete for the new
                ' selection.
                lstSettings_SelectedIndexChanged(Me, Nothing)
                With Panel_Settings
                    .Height = 0
                    .Visible = True
                    .Update()
                    ' Opening grows from 0 in steps of 4, reaching exactly 200 after 50 steps.
                    While .Height < 200
                        .Height += 4
                        Me.Update()
                    End While
                    ' Focus is placed inside Panel_Settings, because its Leave handler closes the
                    ' panel.
                    If Panel_Settings_Save.Visible Then
                        Panel_Settings_Save.Focus()
                    Else
                        lstSettings.Focus()
                    End If
                    ' Scrolls the single selected setting into view.
                    If lstSettings.SelectedItems.Count = 1 Then

                        lstSettings.EnsureVisible(lstSettings.SelectedItems.Item(0).Index)
                    End If
                End With

        End Select
    End Sub
    ''' <summary>
    ''' When focus leaves the settings panel, mnuSettings is unchecked and its handler closes the
    ''' panel.
    ''' </summary>
    Private Sub mnuSettings_Panel_Leave(ByVal sender As System.Object, ByVal e As EventArgs) Handles Panel_Settings.Leave
        mnuSettings.Checked = False
    End Sub
#End Region
#Region "Settings - Save (Add A Setting To Saved Settings)"
    Private Sub mnuSettings_Save_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuSettings_Save.CheckedChanged
        Const OpenYN As Boolean = True
        Const CloseYN As Integer = False

        'Setting Save
        With Panel_Settings_Save
            .Left = 0
            .Top = 26
            .Width = 412
        End With

        ToolTip1.Active = False

        Select Case mnuSettings_Save.Checked
            Case CloseYN
                With Panel_Settings_Save
                    ' Only a panel at its full height of 172 is animated shut. In steps of 2 it
                    ' reaches 0 after 86 steps. At any other height the panel is left as it is.
                    If .Height = 172 Then
                        While .Height <> 0
                            .Height -= 2
                            .Update()
                            lstSettings.Update()
                        End While
                        .Visible = False
                    End If
                End With
                ' After closing, focus and the menu states return to the settings list.
                lstSettings.Focus()
                lstSettings_SelectedIndexChanged(Me, Nothing)
            Case OpenYN
                'Verify The Data
                If Not Me.Verify_VehicleData() Then
                    Exit Sub
                End If

                mnuSettings_Replace.Enabled = False
                mnuSettings_Delete.Enabled = False

                ' Save mode makes the name editable. The button text "  Save" has leading spaces,
                ' which btnSaveSettings_Click trims before choosing its path.
                SettingName.ReadOnly = False
                btnSaveSettings.Text = "  Save"
                btnSaveSettings.Image = My.Resources.Floppy_16
                Me.Update()

                With Panel_Settings_Save
                    'Checks to see if the Setting_Save panel is at size then makes adjustments
                    If Not .Visible Then
                        .Visible = True
                        .Update()
                        ' The panel grows in steps of 2 while under 170 and then snaps to 172, the
                        ' exact height the close branch checks for. From 0 this takes 85 steps.
                        While .Height < 170
                            .Height += 2
                            .Update()
                        End While
                        .Height = 172
                        ' In save mode, focus goes to the name box with its text selected.
                        SettingName.Focus()
                        SettingName.SelectAll()
                    End If
                End With
        End Select
    End Sub
#End Region
#Region "Settings - Replace (Replace A Settings Data with Current Data)"
    ''' <summary>
    ''' Replace mode reuses Panel_Settings_Save and the same 172-pixel open and close animation as
    ''' save mode.
    ''' </summary>
    Private Sub mnuSettings_Replace_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuSettings_Replace.CheckedChanged
        Const OpenYN As Boolean = True
        Const CloseYN As Integer = False

        ToolTip1.Active = False


        'Replace Setting
        With Panel_Settings_Save
            .Left = 0
            .Top = 26
            .Width = 412
        End With


        Select Case mnuSettings_Replace.Checked
            Case CloseYN
                With Panel_Settings_Save
                    If .Height = 172 Then
                        While .Height <> 0
                            .Height -= 2
                            .Update()
                            lstSettings.Update()
                        End While
                        .Visible = False
                    End If
                End With
                ' Closing Replace clears the fields loaded from the replaced row and re-enables
                ' Save.
                SettingName.Text = ""
                SettingDescription.Text = ""
                SettingNotes.Text = ""

                ' Save is enabled again here, because opening Replace disabled it.
                mnuSettings_Save.Enabled = True

                lstSettings.Focus()
                lstSettings_SelectedIndexChanged(Me, Nothing)
            Case OpenYN
                'Verify that The Data is in the appropriate behaviour :S and a settings is selected
                If Not Me.Verify_VehicleData() Then
                    ' A failed check unchecks Replace and the outer menu, which closes both
                    ' panels.
                    mnuSettings_Replace.Checked = False
                    mnuSettings.Checked = False
                    Exit Sub
                End If
                ' Replace needs exactly one selected setting. Otherwise nothing is loaded and the
                ' panel is not opened.
                If lstSettings.SelectedItems.Count <> 1 Then
                    Exit Sub
                End If

                ' The first row matching this vehicle and the selected name supplies the fields,
                ' so an unedited replace keeps its name, description and notes.
                Dim row As DataRow = xD.dbSavedSettingsVC.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(lstSettings.SelectedItems(0).Text, "'", "''") & "'")(0)
                SettingName.Text = row.Item("SettingName")
                SettingDescription.Text = row.Item("SettingDescription")
                SettingNotes.Text = row.Item("SettingNotes")

                mnuSettings_Save.Enabled = False
                mnuSettings_Delete.Enabled = False

                ' The name is read-only, so the replace lookup uses the same name that was loaded.
                ' The button text " Replace" trims to "Replace".
                SettingName.ReadOnly = True
                btnSaveSettings.Text = " Replace"
                btnSaveSettings.Image = My.Resources.Settings_Replace_16
                Me.Update()

                With Panel_Settings_Save
                    'Checks to see if the Setting_Save panel is at size then makes adjustments
                    If Not .Visible Then
                        .Visible = True
                        .Update()
                        While .Height < 170
                            .Height += 2
                            .Update()
                        End While
                        .Height = 172
                        ' Focus goes to the description, because the name cannot change in this
                        ' mode.
                        SettingDescription.Focus()
                        SettingDescription.SelectAll()
                    End If
                End With

        End Select
    End Sub
#End Region
#Region "Settings - Delete (Delete The Settings Selected From List)"
    ''' <summary>
    ''' Deletes every selected setting for this vehicle from the table, the list and the combo, then
    ''' writes the settings file.
    ''' </summary>
    Private Sub mnuSettings_Delete_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuSettings_Delete.Click
        'Make sure that the item is selected
        If lstSettings.SelectedItems.Count = 0 Then
            ToolTip1.Active = False
            Timer_DeactivateToolTip.Enabled = False

            ' With nothing selected, Replace mode is unchecked before the error tip is shown.
            mnuSettings_Replace.Checked = False
            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Error
            ToolTip1.ToolTipTitle = "No Setting Selected"
            ToolTip1.Show("Please choose a setting to delete.", lstSettings)
            lstSettings.Focus()
            Exit Sub
        End If

        'Confirm the Deletion
        If xF.Ask_DeleteSelection = MsgBoxResult.No Then Exit Sub

        'Delete the stuff
        Me.Cursor = Cursors.WaitCursor

        ' BeginUpdate on both controls holds repainting until all removals are done.
        lstSettings.BeginUpdate()
        cmbSettings.BeginUpdate()

        ' Each pass removes the first selected item, so SelectedItems shrinks until the loop ends.
        ' The name is read first because the row lookup and the combo removal both need it.
        While lstSettings.SelectedItems.Count <> 0
            Dim SelectedSetting As String = lstSettings.SelectedItems.Item(0).Text
            ' Delete only marks the row. AcceptChanges below removes it from the table before the
            ' file is written.
            xD.dbSavedSettingsVC.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(SelectedSetting, "'", "''") & "'")(0).Delete()
            lstSettings.SelectedItems(0).Remove()
            cmbSettings.Items.Remove(SelectedSetting)
        End While
        lstSettings.EndUpdate()
        cmbSettings.EndUpdate()

        ' The combo is disabled once its last setting is removed.
        If cmbSettings.Items.Count = 0 Then
            cmbSettings.Enabled = False
        Else
            cmbSettings.Enabled = True
        End If

        xD.dbSavedSettingsVC.dtVehicles.AcceptChanges()
        xLoad.Save_SavedSettings_ToFile()
        Me.Cursor = Cursors.Default
    End Sub
#End Region
#Region "Settings - Replace Handles Return And Save"
    ''' <summary>
    ''' Activating an entry opens Replace mode for it.
    ''' </summary>
    Private Sub lstSettings_ItemActivate(ByVal sender As System.Object, ByVal e As EventArgs) Handles lstSettings.ItemActivate
        mnuSettings_Replace.Checked = True
    End Sub
    ''' <summary>
    ''' Saves a new setting or replaces the selected one, then closes the panel and shows the result
    ''' in the combo.
    ''' </summary>
    Private Sub btnSaveSettings_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnSaveSettings.Click
        Me.Cursor = Cursors.WaitCursor
        If Not Me.Verify_VehicleData() Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Trim removes the leading spaces that the CheckedChanged handlers put in the button text.
        Select Case Trim(btnSaveSettings.Text)
            Case "Save"
                If Me.Verify_SettingData_New = False Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' The table row and the file come first, then the list and combo entries, in the
                ' same order the Default setting uses on first show.
                Me.SaveVehicleData_ToSettings_New()
                xLoad.Save_SavedSettings_ToFile()

                Dim newItem As ListViewItem = New ListViewItem
                'Add Setting to Saved Settings
                'Add to listview
                newItem.Text = SettingName.Text
                newItem.SubItems.Add(SettingDescription.Text)
                newItem.ImageIndex = 0
                lstSettings.Items.Add(newItem)
                lstSettings.SelectedItems.Clear()
                newItem.Selected = True
                'Add To cmbSettings
                cmbSettings.Items.Add(newItem.Text)
            Case "Replace"
                If Me.Verify_SettingData_Replace = False Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Only the description sub-item is updated in the list, because the name cannot
                ' change in Replace mode.
                lstSettings.SelectedItems(0).SubItems(1).Text = SettingDescription.Text
                Me.SaveVehicleData_ToSettings_Replace()
                xLoad.Save_SavedSettings_ToFile()
        End Select

        If cmbSettings.Items.Count = 0 Then
            cmbSettings.Enabled = False
        Else
            cmbSettings.Enabled = True
        End If

        ' FormLoaded is off while the combo text is set, so cmbSettings_SelectedIndexChanged does
        ' not reload the setting just saved.
        FormLoaded = False
        cmbSettings.Text = SettingName.Text
        FormLoaded = True
        txtNotes.Text = SettingNotes.Text

        ' The entry fields are cleared once their values have been stored.
        SettingName.Text = ""
        SettingDescription.Text = ""
        SettingNotes.Text = ""

        Me.Cursor = Cursors.Default
        ' Unchecking closes Panel_Settings_Save through the handlers. Replace's handler also
        ' re-enables Save.
        If mnuSettings_Save.Checked Then mnuSettings_Save.Checked = False
        If mnuSettings_Replace.Checked Then mnuSettings_Replace.Checked = False
    End Sub
    ''' <summary>
    ''' Cancel unchecks both modes, which closes the panel, and clears the fields without writing
    ''' anything.
    ''' </summary>
    Private Sub btnCancelSaveSettings_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCancelSaveSettings.Click
        If mnuSettings_Save.Checked Then mnuSettings_Save.Checked = False
        If mnuSettings_Replace.Checked Then mnuSettings_Replace.Checked = False
        SettingName.Text = ""
        SettingDescription.Text = ""
        SettingNotes.Text = ""
    End Sub
#End Region
#End Region
#Region "Tool Strip"
    ''' <summary>
    ''' The form closes without saving, so all edits are discarded. The cursor is reset after Close.
    ''' </summary>
    Private Sub mnuCancel_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuCancel.Click, tsbCancel.Click
        'Close the Form, do not save the settings
        Me.Cursor = Cursors.WaitCursor

        Me.Close()

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reruns frmEdit_Load to refill the form, then sets FormLoaded so the change handlers act
    ''' again.
    ''' </summary>
    Private Sub tsbReload_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbReload.Click
        Me.Cursor = Cursors.WaitCursor
        frmEdit_Load(tsbReload, Nothing)
        FormLoaded = True
        Me.Cursor = Cursors.Default
    End Sub
#End Region
#Region "Controls"
    Private Sub lstFlags_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles lstFlags.ItemCheck
        If FormLoaded = True Then
            ' Once the form is loaded, items drawn in gray keep their current checked state,
            ' because the new value is reset to the current one. While FormLoaded is False,
            ' loading code can still set them.
            If lstFlags.Items.Item(e.Index).ForeColor = Color.Gray Then
                e.NewValue = e.CurrentValue
            End If
        End If
    End Sub
    Private Sub lstFlags_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs) Handles lstFlags.ItemChecked
        If FormLoaded = True Then
            ' The Flags text is rebuilt from the checked items after each change, but only once
            ' the form is loaded.
            Flags.Text = xF.Get_Flags_VC(lstFlags)
        End If
    End Sub
#End Region
#Region "Pointer Options"
    Private Sub tsbCopy_AllSettings_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbCopy_AllSettings.Click
        ' All Settings copies the six value groups but not the flags. Flags are copied only
        ' through their own item, and pasting follows the same split.
        Copy(True, True, True, True, True, True, False)
    End Sub
    Private Sub tsbCopy_Design_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbCopy_Design.Click
        Copy(True, False, False, False, False, False, False)
    End Sub
    Private Sub tsbCopy_Engine_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbCopy_Engine.Click
        Copy(False, True, False, False, False, False, False)
    End Sub
    Private Sub tsbCopy_TractionAndSteering_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbCopy_TractionAndSteering.Click
        Copy(False, False, True, False, False, False, False)
    End Sub
    Private Sub tsbCopy_Suspension_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbCopy_Suspension.Click
        Copy(False, False, False, True, False, False, False)
    End Sub
    Private Sub tsbCopy_Brakes_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbCopy_Brakes.Click
        Copy(False, False, False, False, True, False, False)
    End Sub
    Private Sub tsbCopy_Misc_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbCopy_Misc.Click
        Copy(False, False, False, False, False, True, False)
    End Sub
    Private Sub tsbCopy_Flags_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbCopy_Flags.Click
        Copy(False, False, False, False, False, False, True)
    End Sub

    ''' <summary>
    ''' Labels each paste item with the vehicle its clipboard group came from, and disables the
    ''' groups that have no owner.
    ''' </summary>
    Private Sub tsbPaste_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles tsbPaste.DropDownOpening
        Me.Cursor = Cursors.AppStarting
        ' The All Settings label is reset only when no ID is stored. Otherwise it keeps its
        ' current text.
        If IsNothing(xD.ClipBoardVC.CarData.ID) Then
            tsbPaste_AllSettings.Text = "All Settings"
        End If

        ' An Owner of Nothing labels the item Empty and disables it. Otherwise the owner's name is
        ' shown in brackets.
        If IsNothing(xD.ClipBoardVC.CarData.Design.Owner) Then
            tsbPaste_Design.Text = "Design (Empty)"
            tsbPaste_Design.Enabled = False
        Else
            tsbPaste_Design.Text = "Design (" & xD.ClipBoardVC.CarData.Design.Owner & ")"
            tsbPaste_Design.Enabled = True
        End If

        If IsNothing(xD.ClipBoardVC.CarData.Engine.Owner) Then
            tsbPaste_Engine.Text = "Engine (Empty)"
            tsbPaste_Engine.Enabled = False
        Else
            tsbPaste_Engine.Text = "Engine (" & xD.ClipBoardVC.CarData.Engine.Owner & ")"
            tsbPaste_Engine.Enabled = True
        End If

        If IsNothing(xD.ClipBoardVC.CarData.Traction.Owner) Then
            tsbPaste_TractionAndSteering.Text = "Traction (Empty)"
            tsbPaste_TractionAndSteering.Enabled = False
        Else
            tsbPaste_TractionAndSteering.Text = "Traction (" & xD.ClipBoardVC.CarData.Traction.Owner & ")"
            tsbPaste_TractionAndSteering.Enabled = True
        End If

        If IsNothing(xD.ClipBoardVC.CarData.Suspension.Owner) Then
            tsbPaste_Suspension.Text = "Suspension (Empty)"
            tsbPaste_Suspension.Enabled = False
        Else
            tsbPaste_Suspension.Text = "Suspension (" & xD.ClipBoardVC.CarData.Suspension.Owner & ")"
            tsbPaste_Suspension.Enabled = True
        End If

        If IsNothing(xD.ClipBoardVC.CarData.Brakes.Owner) Then
            tsbPaste_Brakes.Text = "Brakes (Empty)"
            tsbPaste_Brakes.Enabled = False
        Else
            tsbPaste_Brakes.Text = "Brakes (" & xD.ClipBoardVC.CarData.Brakes.Owner & ")"
            tsbPaste_Brakes.Enabled = True
        End If

        If IsNothing(xD.ClipBoardVC.CarData.Misc.Owner) Then
            tsbPaste_Misc.Text = "Misc (Empty)"
            tsbPaste_Misc.Enabled = False
        Else
            tsbPaste_Misc.Text = "Misc (" & xD.ClipBoardVC.CarData.Misc.Owner & ")"
            tsbPaste_Misc.Enabled = True
        End If

        ' Whether the item is enabled depends on the Flags value, but its label shows ID as the
        ' source vehicle.
        If IsNothing(xD.ClipBoardVC.CarData.Flags) Then
            tsbPaste_Flags.Text = "Flags (Empty)"
            tsbPaste_Flags.Enabled = False
        Else
            tsbPaste_Flags.Text = "Flags (" & xD.ClipBoardVC.CarData.ID & ")"
            tsbPaste_Flags.Enabled = True
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tsbPaste_AllSettings_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_AllSettings.Click
        Paste(True, True, True, True, True, True, False)
    End Sub
    Private Sub tsbPaste_Design_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_Design.Click
        Paste(True, False, False, False, False, False, False)
    End Sub
    Private Sub tsbPaste_Engine_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_Engine.Click
        Paste(False, True, False, False, False, False, False)
    End Sub
    Private Sub tsbPaste_TractionAndSteering_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_TractionAndSteering.Click
        Paste(False, False, True, False, False, False, False)
    End Sub
    Private Sub tsbPaste_Suspension_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_Suspension.Click
        Paste(False, False, False, True, False, False, False)
    End Sub
    Private Sub tsbPaste_Brakes_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_Brakes.Click
        Paste(False, False, False, False, True, False, False)
    End Sub
    Private Sub tsbPaste_Misc_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_Misc.Click
        Paste(False, False, False, False, False, True, False)
    End Sub
    Private Sub tsbPaste_Flags_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_Flags.Click
        Paste(False, False, False, False, False, False, True)
    End Sub
#End Region
#Region "ToolTips"
    ''' <summary>
    ''' Each popup restarts the hide timer. Disabling and then enabling it resets the count, so the
    ''' tip turns off one interval after the latest popup.
    ''' </summary>
    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As PopupEventArgs) Handles ToolTip1.Popup
        Timer_DeactivateToolTip.Enabled = False
        Timer_DeactivateToolTip.Enabled = True
        Timer_DeactivateToolTip.Start()
    End Sub
    Private Sub Timer_DeactivateToolTip_Tick(ByVal sender As System.Object, ByVal e As EventArgs) Handles Timer_DeactivateToolTip.Tick
        ' The tick turns the tooltip off and stops the timer, so it fires once per popup. Code
        ' that shows a tip sets Active back to True first.
        ToolTip1.Active = False
        Timer_DeactivateToolTip.Enabled = False
    End Sub
#End Region
#Region "Menu - Settings"
    Private Sub cmbSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSettings.SelectedIndexChanged
        ' Choosing a setting in the combo loads it into the form, but not while FormLoaded is
        ' False or the combo text is empty.
        If FormLoaded = True Then
            If cmbSettings.Text = "" Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Load_SelectedSetting(cmbSettings.Text)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub lstSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstSettings.SelectedIndexChanged
        ' Replace needs exactly one selected item, while Delete accepts one or more. Other
        ' handlers call this directly to refresh the menu states.
        If lstSettings.SelectedItems.Count = 0 Then
            mnuSettings_Replace.Enabled = False
            mnuSettings_Delete.Enabled = False
        ElseIf lstSettings.SelectedItems.Count = 1 Then
            mnuSettings_Replace.Enabled = True
            mnuSettings_Delete.Enabled = True
        ElseIf lstSettings.SelectedItems.Count > 1 Then
            mnuSettings_Replace.Enabled = False
            mnuSettings_Delete.Enabled = True
        End If
    End Sub

    Private Sub CompareToOriginalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CompareToOriginalToolStripMenuItem.Click

    End Sub
#End Region
#Region "Menu - Select Vehicle Paste"
    Private Sub tsbPaste_Select_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPaste_Select.Click
        Me.Cursor = Cursors.WaitCursor
        ' The dialog is modal, so the cursor is reset only after it closes.
        frmSelectPasteVehicle.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub
#End Region
#Region "Incomplete Menu Options"
    Private Sub mnuBikeData_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click

    End Sub
    Private Sub Panel_Settings_Save_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_Settings_Save.Paint

    End Sub
#End Region
#Region "To Integrate in Hacking"
    Private Sub lstFlags_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lstFlags.MouseEnter
        ' lstFlags takes focus on hover only while the settings panel is closed, because
        ' Panel_Settings closes when it loses focus.
        If mnuSettings.Checked = False Then
            lstFlags.Focus()
        End If
    End Sub

    Private Sub lstFlags_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstFlags.SelectedIndexChanged

    End Sub
    Private Sub Flags_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Flags.TextChanged

    End Sub
#End Region
#Region "Copy Paste Tool Strip Button"
    Private Sub tsbCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbCopy.Click

    End Sub
    Private Sub tsbCopy_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles tsbCopy.DropDownOpening

    End Sub
#End Region
End Class
