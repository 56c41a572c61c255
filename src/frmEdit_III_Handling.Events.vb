' Handles the events of the handling editor form. It writes the edited vehicle back to the main
' list and data tables, keeps a store of named setting snapshots for each vehicle, and copies and
' pastes handling sections. Saved settings are rows of dbSavedSettingsIII.dtVehicles, keyed by
' vehicle and setting name, and each add, replace or delete is followed by
' xLoad.Save_SavedSettings_ToFile so the file follows the table. The settings panel and its save
' sub-panel open and close when menu check states are toggled. Their CheckedChanged handlers do
' the animation, field setup and menu enabling, so other handlers set Checked instead of calling
' them. The shared FormLoaded flag keeps the combo and flag-list handlers from reacting while code
' itself changes those controls.
Partial Public Class frmEdit_III_Handling
    Inherits System.Windows.Forms.Form

    'VEHICLE

    Private Sub frmEditVehicle_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Vehicle.Focus()
        Vehicle.SelectAll()

        'CHECK IF NO DEFAULT SETTINGS EXIST. IF NOT SAVE CURRENT SETTINGS WITH DEFAULT NAME
        'Check if Vehicle already has a saved setting named 'Default'
        Dim SearchString As String = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND " & _
                                     "SettingName = 'Default'"

        ' Single quotes in the vehicle name are doubled for the DataTable filter, so a name like
        ' it's becomes 'it''s' and the filter still parses.
        Dim DefaultSettingRows As DataRow()
        'Search SavedSettings
        DefaultSettingRows = xD.dbSavedSettingsIII.dtVehicles.Select(SearchString)

        ' The current form values are stored as the Default snapshot only when no 'Default' row
        ' exists for this vehicle, so later openings leave the stored defaults untouched.
        If DefaultSettingRows.Length = 0 Then
            'Add Default Save
            SettingName.Text = "Default"
            SettingDescription.Text = "Default settings before modified with GTA Setting Manager"
            SettingNotes.Text = "Default settings before modified with GTA Setting Manager"

            ' The new row is written to the settings file straight away, before the list and combo
            ' show it.
            SaveVehicleData_ToSettings_New()
            xLoad.Save_SavedSettings_ToFile()

            Dim item As New ListViewItem
            item.Text = SettingName.Text
            item.SubItems.Add(SettingDescription.Text)
            item.ImageIndex = 0

            lstSettings.Items.Add(item)
            lstSettings.SelectedItems.Clear()
            item.Selected = True

            cmbSettings.Items.Add(item.Text)
            ' FormLoaded is cleared before the combo text is set, so
            ' cmbSettings_SelectedIndexChanged returns early instead of loading the setting back
            ' over the form. It is turned on again at the end of this handler.
            FormLoaded = False
            cmbSettings.Text = SettingName.Text
            txtNotes.Text = SettingNotes.Text

            If cmbSettings.Items.Count = 0 Then
                cmbSettings.Enabled = False
            Else
                cmbSettings.Enabled = True
            End If

            SettingName.Text = ""
            SettingDescription.Text = ""
            SettingNotes.Text = ""

            ' Deactivating the tooltip and stopping the timer resets any earlier balloon.
            ' Reactivating and showing it fires ToolTip1_Popup, which restarts the timer that
            ' hides it again.
            ToolTip1.Active = False
            Timer_DeactivateToolTip.Enabled = False

            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.None
            ToolTip1.ToolTipTitle = "Saved Settings"
            ' The balloon points at a fifth of the combo width and half its height; for example, a
            ' 200 x 22 box gives the offset 40, 11.
            ToolTip1.Show("Default settings saved.", cmbSettings.ComboBox, CInt(cmbSettings.Width / 5), CInt(cmbSettings.Height / 2))
        End If

        ' This is set whether or not a Default was added, so the flag list and combo react to the
        ' user from here on.
        FormLoaded = True

    End Sub

#Region "Main Menu"
    ''' <summary>
    ''' Writes the edited vehicle back and closes the form. The vehicle is found by the text of the
    ''' item selected in the main list, so that list needs a selected item when this runs.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSave.Click, tsbSave.Click
        Me.Cursor = Cursors.WaitCursor
        If Not Verify_VehicleData() Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim ID_rows As DataRow()

        Dim VehicleItem As ListViewItem = frmMain.lstVehicleData.SelectedItems(0)

        'Search dtAllVehicles
        ID_rows = xD.dbHandlingIII.dtAllVehicles.Select("Vehicle = '" & Replace(VehicleItem.Text, "'", "''") & "'")

        ' The name must match exactly one row of dtAllVehicles. With zero matches or several,
        ' nothing is written and the form stays open.
        If ID_rows.Length > 1 Then
            'Duplicate vehicles, cant save
            MsgBox("Duplicate vehicle identifiers, cannot save", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Exit Sub
        ElseIf ID_rows.Length = 0 Then
            'No vehicle found, cant save
            MsgBox("No vehicle identifier found, cannot save", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Dim thisRow As DataRow = ID_rows(0)

            ' The list and the database row are filled from the form, then the image line is rebuilt
            ' from that row. dtImage has its changes accepted afterwards.
            SaveVehicleData_ToList(frmMain.lstVehicleData)
            SaveVehicleData_ToDatabase(thisRow)
            SaveItem_Vehicle_ToImage_New(VehicleItem, thisRow)
            xD.dbHandlingIII.dtImage.AcceptChanges()

            Me.Cursor = Cursors.Default
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Validates the form, then opens the settings panel in Save mode, unless a Replace is already
    ''' under way.
    ''' </summary>
    Private Sub mnuSaveSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSaveSettings.Click
        Me.Cursor = Cursors.WaitCursor
        If Not Verify_VehicleData() Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If mnuSettings_Replace.Checked = False Then
            ' Checking mnuSettings_Save first prepares and expands the save sub-panel, and
            ' checking mnuSettings then slides the outer panel open. Replace and Delete are
            ' disabled last because opening the outer panel calls
            ' lstSettings_SelectedIndexChanged, which would otherwise re-enable them from the list
            ' selection.
            mnuSettings_Save.Checked = True
            mnuSettings.Checked = True
            mnuSettings_Replace.Enabled = False
            mnuSettings_Delete.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Settings Window"
    Private Sub mnuSettings_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettings.CheckedChanged
        ' Position and width are reset on every toggle, before either animation runs.
        With Panel_Settings
            .Left = 237
            .Top = 50
            .Width = 414
        End With

        ToolTip1.Active = False

        If mnuSettings.Checked = False Then
            With Panel_Settings
                ' Collapsing starts from 200 whatever the current height and shrinks 10 px per
                ' step, which takes 20 repaints to reach 0. The panel is then hidden.
                .Height = 200

                Do Until .Height = 0
                    .Height -= 10
                    Me.Update()
                Loop
                .Visible = False
            End With

            ' Closing the panel also unchecks Save and Replace, whose own handlers collapse the
            ' save sub-panel and reset the menus.
            If mnuSettings_Save.Checked = True Then
                mnuSettings_Save.Checked = False
            End If

            If mnuSettings_Replace.Checked = True Then
                mnuSettings_Replace.Checked = False
            End If
        ElseIf mnuSettings.Checked = True Then
            ' On opening, the list selection is set to the setting shown in the combo, found by
            ' exact text. The menu states are then refreshed from that selection.
            lstSettings.SelectedItems.Clear()
            If cmbSettings.Text <> "" AndAlso lstSettings.FindItemWithText(cmbSettings.Text, False, 0, False) IsNot Nothing Then
                lstSettings.FindItemWithText(cmbSettings.Text, False, 0, False).Selected = True
            End If

            lstSettings_SelectedIndexChanged(Me, Nothing)

            With Panel_Settings
                .Height = 0
                .Visible = True
                .Update()

                ' Expands from 0 to 200 in 4 px steps, 50 repaints. A shown panel reports at least 1
                ' under Mono, so the loop stops at 200 or just past it.
                Do Until .Height >= 200
                    .Height += 4
                    Me.Update()
                Loop

            End With

            ' Focus goes into the save sub-panel when it is already open, as after
            ' mnuSaveSettings_Click checked Save before opening this panel. Otherwise focus goes
            ' to the list.
            If Panel_Settings_Save.Visible = True Then
                Panel_Settings_Save.Focus()
            Else
                lstSettings.Focus()
            End If

            If lstSettings.SelectedItems.Count = 1 Then
                lstSettings.EnsureVisible(lstSettings.SelectedItems(0).Index)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Moving focus anywhere outside the settings panel closes it through
    ''' mnuSettings_CheckedChanged.
    ''' </summary>
    Private Sub mnuSettings_Panel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Settings.Leave
        mnuSettings.Checked = False

    End Sub
    ''' <summary>
    ''' Shows or hides the sub-panel where a new setting's name, description and notes are entered.
    ''' </summary>
    Private Sub mnuSettings_Save_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettings_Save.CheckedChanged
        With Panel_Settings_Save
            .Left = 0
            .Top = 26
            ' The width is 204 + 204 + 4 = 412 px, which sits inside the 414 px outer panel.
            .Width = 204 + 204 + 4
        End With

        ToolTip1.Active = False

        If mnuSettings_Save.Checked = False Then
            With Panel_Settings_Save
                ' Collapsing runs only from the fully open height of 172, in 2 px steps, which
                ' takes 86 repaints. A partly open panel is left as it is.
                If .Height = 172 Then
                    Do Until .Height = 0
                        .Height -= 2
                        .Update()
                        lstSettings.Update()
                    Loop

                    .Visible = False
                End If
            End With
            lstSettings.Focus()

            ' Refreshing the menu states re-enables Replace and Delete according to the list
            ' selection, undoing the disabling done when Save was checked.
            lstSettings_SelectedIndexChanged(Me, Nothing)
        ElseIf mnuSettings_Save.Checked = True Then
            ' The form values are validated before a new setting is offered.
            If Verify_VehicleData() = False Then
                Exit Sub
            End If

            mnuSettings_Replace.Enabled = False
            mnuSettings_Delete.Enabled = False

            ' In Save mode the name is editable. After trimming, the button caption '  Save'
            ' selects the Save branch in btnSaveSettings_Click.
            SettingName.ReadOnly = False
            btnSaveSettings.Text = "  Save"
            btnSaveSettings.Image = My.Resources.Floppy_16

            Me.Update()


            With Panel_Settings_Save
                If Not .Visible Then
                    .Visible = True
                    .Update()

                    ' The panel grows 2 px at a time until it reaches at least 170, then snaps to
                    ' 172, the height the collapse code checks for.
                    Do Until .Height >= 170
                        .Height += 2
                        .Update()
                    Loop
                    .Height = 172

                    SettingName.Focus()
                    SettingName.SelectAll()
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Opens the sub-panel pre-filled from the selected saved setting, so its description and notes
    ''' can be edited and its stored values overwritten with the current form.
    ''' </summary>
    Private Sub mnuSettings_Replace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettings_Replace.CheckedChanged
        ToolTip1.Active = False


        With Panel_Settings_Save
            .Left = 0
            .Top = 26
            .Width = 204 + 204 + 4
        End With

        ' Unchecking clears the fields and re-enables Save, which checking Replace had disabled.
        If mnuSettings_Replace.Checked = False Then
            With Panel_Settings_Save
                If .Height = 172 Then
                    Do Until .Height = 0
                        .Height -= 2
                        .Update()
                        lstSettings.Update()
                    Loop

                    .Visible = False
                End If
            End With
            SettingName.Text = ""
            SettingDescription.Text = ""
            SettingNotes.Text = ""
            mnuSettings_Save.Enabled = True
            lstSettings.Focus()

            lstSettings_SelectedIndexChanged(Me, Nothing)
        ElseIf mnuSettings_Replace.Checked = True Then
            Dim thisRow As DataRow

            ' On failed validation both Replace and the settings panel are unchecked, so their
            ' handlers close the panels.
            If Verify_VehicleData() = False Then
                mnuSettings_Replace.Checked = False
                mnuSettings.Checked = False
                Exit Sub
            End If

            ' Replace works on exactly one selected setting. With none selected or several,
            ' nothing is loaded or opened.
            If lstSettings.SelectedItems.Count <> 1 Then
                Exit Sub
            End If

            ' The row is looked up by vehicle and setting name, with quotes doubled, and the first
            ' match is taken. A row for the selected list item is expected to exist.
            thisRow = xD.dbSavedSettingsIII.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "'" & " AND " & "SettingName = " & "'" & Replace(lstSettings.SelectedItems(0).Text, "'", "''") & "'")(0)

            SettingName.Text = thisRow.Item("SettingName")
            SettingDescription.Text = thisRow.Item("SettingDescription")
            SettingNotes.Text = thisRow.Item("SettingNotes")

            mnuSettings_Save.Enabled = False
            mnuSettings_Delete.Enabled = False

            ' The name is read-only so the replaced row keeps its key. Focus goes to the
            ' description instead of the name.
            SettingName.ReadOnly = True
            btnSaveSettings.Text = " Replace"
            btnSaveSettings.Image = My.Resources.Settings_Replace_16

            Me.Update()

            With Panel_Settings_Save
                If Not .Visible Then
                    .Visible = True
                    .Update()

                    Do Until .Height >= 170
                        .Height += 2
                        .Update()
                    Loop

                    .Height = 172
                    SettingDescription.Focus()
                    SettingDescription.SelectAll()
                End If

            End With

        End If
    End Sub
    ''' <summary>
    ''' Deletes every selected setting after confirmation. With none selected, Replace is unchecked
    ''' and an error balloon points at the list.
    ''' </summary>
    Private Sub mnuSettings_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettings_Delete.Click
        If lstSettings.SelectedItems.Count = 0 Then
            ToolTip1.Active = False
            Timer_DeactivateToolTip.Enabled = False

            mnuSettings_Replace.Checked = False

            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Error
            ToolTip1.ToolTipTitle = "No Setting Selected"
            ToolTip1.Show("Please choose a setting to delete.", lstSettings)
            lstSettings.Focus()
            Exit Sub
        End If

        If xF.Ask_DeleteSelection() = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim thisRow As DataRow
        Dim SelectedSetting As String
        Me.Cursor = Cursors.WaitCursor
        lstSettings.BeginUpdate()
        cmbSettings.BeginUpdate()


        ' Each pass removes SelectedItems(0) from the list, so the selection shrinks by one until
        ' it is empty. The matching table row is marked deleted and the name is dropped from the
        ' combo. BeginUpdate holds repaints until all are gone.
        Do While lstSettings.SelectedItems.Count <> 0
            SelectedSetting = lstSettings.SelectedItems(0).Text
            thisRow = xD.dbSavedSettingsIII.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "'" & " AND " & "SettingName = " & "'" & Replace(SelectedSetting, "'", "''") & "'")(0)
            thisRow.Delete()
            lstSettings.SelectedItems(0).Remove()
            cmbSettings.Items.Remove(SelectedSetting)
        Loop
        lstSettings.EndUpdate()
        cmbSettings.EndUpdate()


        ' The combo is disabled once the last setting is removed.
        If cmbSettings.Items.Count = 0 Then
            cmbSettings.Enabled = False
        Else
            cmbSettings.Enabled = True
        End If

        ' AcceptChanges drops the rows marked deleted from the table before the table is written
        ' to file.
        xD.dbSavedSettingsIII.dtVehicles.AcceptChanges()

        xLoad.Save_SavedSettings_ToFile()

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Activating a list item, such as by double-click or Enter, opens it in Replace mode through
    ''' mnuSettings_Replace_CheckedChanged.
    ''' </summary>
    Private Sub lstSettings_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSettings.ItemActivate
        mnuSettings_Replace.Checked = True
    End Sub
    ''' <summary>
    ''' Commits the save sub-panel either as a new setting or as a replacement, chosen by the button
    ''' caption.
    ''' </summary>
    Private Sub btnSaveSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveSettings.Click

        Me.Cursor = Cursors.WaitCursor

        If Verify_VehicleData() = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Trim turns the captions '  Save' and ' Replace', set by the mode handlers, into the case
        ' labels. Any other caption matches no branch, and the code below still runs.
        Select Case Trim(btnSaveSettings.Text)
            Case "Save"
                ' A new setting is validated by Verify_SettingData_New, stored and written to
                ' file. It is then added to the list as the only selected item, and to the combo.
                If Verify_SettingData_New() = False Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If


                SaveVehicleData_ToSettings_New()
                xLoad.Save_SavedSettings_ToFile()

                Dim item As New ListViewItem
                item.Text = SettingName.Text
                item.SubItems.Add(SettingDescription.Text)
                item.ImageIndex = 0

                lstSettings.Items.Add(item)
                lstSettings.SelectedItems.Clear()
                item.Selected = True

                cmbSettings.Items.Add(item.Text)
            Case "Replace"
                If Verify_SettingData_Replace() = False Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                Else
                    ' For a replacement only the description column of the selected list item
                    ' changes, because the name is read-only in this mode.
                    lstSettings.SelectedItems(0).SubItems(1).Text = SettingDescription.Text
                End If

                SaveVehicleData_ToSettings_Replace()
                xLoad.Save_SavedSettings_ToFile()
        End Select

        If cmbSettings.Items.Count = 0 Then
            cmbSettings.Enabled = False
        Else
            cmbSettings.Enabled = True
        End If

        ' The combo shows the just-saved name without triggering a load, because FormLoaded is off
        ' while the text is set.
        FormLoaded = False
        cmbSettings.Text = SettingName.Text
        FormLoaded = True
        txtNotes.Text = SettingNotes.Text

        SettingName.Text = ""
        SettingDescription.Text = ""
        SettingNotes.Text = ""

        Me.Cursor = Cursors.Default

        ' Unchecking the mode items fires their handlers, which collapse the sub-panel and refresh
        ' the menu states.
        If mnuSettings_Save.Checked = True Then
            mnuSettings_Save.Checked = False
        End If
        If mnuSettings_Replace.Checked = True Then
            mnuSettings_Replace.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Unchecking runs the same collapse as a finished save. The fields are then emptied and
    ''' nothing is stored.
    ''' </summary>
    Private Sub btnCancelSaveSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelSaveSettings.Click

        If mnuSettings_Save.Checked = True Then
            mnuSettings_Save.Checked = False
        End If
        If mnuSettings_Replace.Checked = True Then
            mnuSettings_Replace.Checked = False
        End If

        SettingName.Text = ""
        SettingDescription.Text = ""
        SettingNotes.Text = ""

    End Sub
#End Region

    Private Sub mnuCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCancel.Click, tsbCancel.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Close()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reloads the form through frmEdit_Load, with tsbReload as the sender, then sets FormLoaded so
    ''' the flag and combo handlers respond again.
    ''' </summary>
    Private Sub tsbReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReload.Click
        Me.Cursor = Cursors.WaitCursor
        frmEdit_Load(tsbReload, Nothing)
        FormLoaded = True
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Once the form is loaded, items drawn in gray reject user changes: setting NewValue back to
    ''' CurrentValue cancels the toggle. Before loading finishes the check is skipped, so loading
    ''' code can set these items.
    ''' </summary>
    Private Sub lstFlags_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstFlags.ItemCheck
        If FormLoaded = True Then
            If lstFlags.Items(e.Index).ForeColor = Color.Gray Then
                e.NewValue = e.CurrentValue
            End If
        End If
    End Sub
    Private Sub lstFlags_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lstFlags.ItemChecked
        If FormLoaded = True Then
            ' Each change rebuilds the Flags text from the whole check list through
            ' xF.Get_Flags_III.
            Flags.Text = xF.Get_Flags_III(lstFlags)
        End If
    End Sub

#Region "Copy/Paste"
    ''' <summary>
    ''' Copy and Paste take seven switches, in the order used by the single-section buttons: Design,
    ''' Engine, Traction, Suspension, Brakes, Misc, Flags. All Settings sets the first six and
    ''' leaves Flags out.
    ''' </summary>
    Private Sub tsbCopy_AllSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_AllSettings.Click
        Copy(True, True, True, True, True, True, False)

    End Sub
    Private Sub tsbCopy_Design_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_Design.Click
        Copy(True, False, False, False, False, False, False)
    End Sub
    Private Sub tsbCopy_Engine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_Engine.Click
        Copy(False, True, False, False, False, False, False)
    End Sub
    Private Sub tsbCopy_TractionAndSteering_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_TractionAndSteering.Click
        Copy(False, False, True, False, False, False, False)
    End Sub
    Private Sub tsbCopy_Suspension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_Suspension.Click
        Copy(False, False, False, True, False, False, False)
    End Sub
    Private Sub tsbCopy_Brakes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_Brakes.Click
        Copy(False, False, False, False, True, False, False)
    End Sub
    Private Sub tsbCopy_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_Misc.Click
        Copy(False, False, False, False, False, True, False)
    End Sub
    Private Sub tsbCopy_Flags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_Flags.Click
        Copy(False, False, False, False, False, False, True)
    End Sub
    ''' <summary>
    ''' Before the Paste menu opens, each section item is enabled only when its clipboard slot has
    ''' an Owner, and its caption names that owner. An empty slot reads '(Empty)' and is disabled.
    ''' </summary>
    Private Sub tsbPaste_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPaste.DropDownOpening
        Me.Cursor = Cursors.AppStarting

        ' Only the caption is reset here. The All Settings item's Enabled state is not touched.
        If IsNothing(xD.ClipBoardIII.CarData.ID) Then
            tsbPaste_AllSettings.Text = "All Settings"
        End If

        If IsNothing(xD.ClipBoardIII.CarData.Design.Owner) Then
            tsbPaste_Design.Text = "Design (Empty)"
            tsbPaste_Design.Enabled = False
        Else
            tsbPaste_Design.Text = "Design (" & xD.ClipBoardIII.CarData.Design.Owner & ")"
            tsbPaste_Design.Enabled = True
        End If

        If IsNothing(xD.ClipBoardIII.CarData.Engine.Owner) Then
            tsbPaste_Engine.Text = "Engine (Empty)"
            tsbPaste_Engine.Enabled = False
        Else
            tsbPaste_Engine.Text = "Engine (" & xD.ClipBoardIII.CarData.Engine.Owner & ")"
            tsbPaste_Engine.Enabled = True
        End If

        If IsNothing(xD.ClipBoardIII.CarData.Traction.Owner) Then
            tsbPaste_TractionAndSteering.Text = "Traction (Empty)"
            tsbPaste_TractionAndSteering.Enabled = False
        Else
            tsbPaste_TractionAndSteering.Text = "Traction (" & xD.ClipBoardIII.CarData.Traction.Owner & ")"
            tsbPaste_TractionAndSteering.Enabled = True
        End If

        If IsNothing(xD.ClipBoardIII.CarData.Suspension.Owner) Then
            tsbPaste_Suspension.Text = "Suspension (Empty)"
            tsbPaste_Suspension.Enabled = False
        Else
            tsbPaste_Suspension.Text = "Suspension (" & xD.ClipBoardIII.CarData.Suspension.Owner & ")"
            tsbPaste_Suspension.Enabled = True
        End If

        If IsNothing(xD.ClipBoardIII.CarData.Brakes.Owner) Then
            tsbPaste_Brakes.Text = "Brakes (Empty)"
            tsbPaste_Brakes.Enabled = False
        Else
            tsbPaste_Brakes.Text = "Brakes (" & xD.ClipBoardIII.CarData.Brakes.Owner & ")"
            tsbPaste_Brakes.Enabled = True
        End If

        If IsNothing(xD.ClipBoardIII.CarData.Misc.Owner) Then
            tsbPaste_Misc.Text = "Misc (Empty)"
            tsbPaste_Misc.Enabled = False
        Else
            tsbPaste_Misc.Text = "Misc (" & xD.ClipBoardIII.CarData.Misc.Owner & ")"
            tsbPaste_Misc.Enabled = True
        End If

        If IsNothing(xD.ClipBoardIII.CarData.Flags) Then
            tsbPaste_Flags.Text = "Flags (Empty)"
            tsbPaste_Flags.Enabled = False
        Else
            ' The Flags item is judged by the Flags value itself, and it is captioned with the
            ' clipboard ID instead of an Owner.
            tsbPaste_Flags.Text = "Flags (" & xD.ClipBoardIII.CarData.ID & ")"
            tsbPaste_Flags.Enabled = True
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub tsbPaste_AllSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_AllSettings.Click
        Paste(True, True, True, True, True, True, False)
    End Sub
    Private Sub tsbPaste_Design_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_Design.Click
        Paste(True, False, False, False, False, False, False)
    End Sub
    Private Sub tsbPaste_Engine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_Engine.Click
        Paste(False, True, False, False, False, False, False)
    End Sub
    Private Sub tsbPaste_TractionAndSteering_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_TractionAndSteering.Click
        Paste(False, False, True, False, False, False, False)
    End Sub
    Private Sub tsbPaste_Suspension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_Suspension.Click
        Paste(False, False, False, True, False, False, False)
    End Sub
    Private Sub tsbPaste_Brakes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_Brakes.Click
        Paste(False, False, False, False, True, False, False)
    End Sub
    Private Sub tsbPaste_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_Misc.Click
        Paste(False, False, False, False, False, True, False)

    End Sub
    Private Sub tsbPaste_Flags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_Flags.Click
        Paste(False, False, False, False, False, False, True)
    End Sub
#End Region

    ''' <summary>
    ''' Disabling and then re-enabling the timer restarts its interval, so each new balloon gets the
    ''' full time before Timer_DeactivateToolTip_Tick hides it.
    ''' </summary>
    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup
        Timer_DeactivateToolTip.Enabled = False
        Timer_DeactivateToolTip.Enabled = True
        Timer_DeactivateToolTip.Start()
    End Sub
    Private Sub Timer_DeactivateToolTip_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_DeactivateToolTip.Tick
        ' Deactivating hides the balloon. Handlers that show one set Active back to True first.
        ToolTip1.Active = False
        Timer_DeactivateToolTip.Enabled = False
    End Sub
    ''' <summary>
    ''' Ignored while FormLoaded is off, so changes code makes to the combo text do not reload a
    ''' setting. An empty text loads nothing.
    ''' </summary>
    Private Sub cmbSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSettings.SelectedIndexChanged
        If FormLoaded = False Then
            Exit Sub
        End If
        If cmbSettings.Text <> "" Then
            Me.Cursor = Cursors.WaitCursor
            Load_SelectedSetting(cmbSettings.Text)
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Replace needs exactly one selected setting and Delete needs at least one. Other handlers
    ''' also call this directly with Nothing to refresh the menus.
    ''' </summary>
    Private Sub lstSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSettings.SelectedIndexChanged
        Select Case lstSettings.SelectedItems.Count
            Case 0
                mnuSettings_Replace.Enabled = False
                mnuSettings_Delete.Enabled = False

            Case 1
                mnuSettings_Replace.Enabled = True
                mnuSettings_Delete.Enabled = True

            Case Is > 1
                mnuSettings_Replace.Enabled = False
                mnuSettings_Delete.Enabled = True

        End Select
    End Sub

    Private Sub CompareToOriginalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompareToOriginalToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' The vehicle picker opens modally, so the wait cursor stays until it closes.
    ''' </summary>
    Private Sub tsbPaste_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_Select.Click
        Me.Cursor = Cursors.WaitCursor
        frmSelectPasteVehicle.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub


#Region " Traction Steering "

#End Region

#Region " Misc "

#End Region

    Private Sub mnuBikeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click

    End Sub

    Private Sub Panel_Settings_Save_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_Settings_Save.Paint

    End Sub

    ''' <summary>
    ''' Hovering over the flag list gives it focus, except while the settings panel is open. There,
    ''' moving focus out would fire Panel_Settings.Leave and close the panel.
    ''' </summary>
    Private Sub lstFlags_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFlags.MouseEnter
        If mnuSettings.Checked Then Exit Sub

        lstFlags.Focus()
    End Sub

    Private Sub lstFlags_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFlags.SelectedIndexChanged

    End Sub

    Private Sub Flags_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flags.TextChanged

    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click

    End Sub

    Private Sub tsbCopy_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCopy.DropDownOpening

    End Sub

    Private Sub ToolTipInfo_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTipInfo.Popup

    End Sub
End Class
