' Backs the handling editor form: it loads the vehicle picked in the main list, saves edits back
' to the handling tables, and manages saved settings, which are rows keyed by Vehicle and
' SettingName. Each settings column is filled from the form control of the same name. The settings
' are mirrored in lstSettings and cmbSettings, and the settings file is rewritten after each add,
' replace or delete. On first show, a "Default" setting is stored when the vehicle has none. The
' check state of the settings menus drives the panel slide animations through their CheckedChanged
' handlers, and FormLoaded is cleared around code-driven changes so the combo and flag handlers do
' nothing meanwhile. The copy and paste buttons pass one flag per section, in the order Design,
' Engine, Traction, Suspension, Brakes, Misc, Flags.
Partial Public Class frmEdit_SA_Handling
    Inherits System.Windows.Forms.Form

#Region "Save Vehicle Data"
    ''' <summary>
    ''' Builds a new saved-settings row from the current form values and returns True once the row
    ''' is added and accepted. On any error it shows a message and returns False, and the table
    ''' keeps no partial row.
    ''' </summary>
    Private Function SaveVehicleData_ToSettings_New() As Boolean
        Dim field As String
        Dim row As DataRow = xD.dbSavedSettingsSA.dtVehicles.NewRow
        Dim control As Control
        On Error GoTo error_handler
        ' Each column name must match a control on the form, searched through nested containers. A
        ' column with no matching control makes the index fail, and the error handler then runs
        ' before the row is added, so the table is left unchanged and False is returned.
        For col As Integer = 0 To row.Table.Columns.Count - 1 'run through each column and assign it's new value
            field = row.Table.Columns(col).ColumnName
            ' When several controls share a column name, the first one Find returns is used.
            control = Me.Controls.Find(field, True)(0)
            Select Case field
                Case "ModelFlags" : row.Item(field) = control.Text
                Case "HandlingFlags" : row.Item(field) = control.Text
                Case "ABS"
                    Select Case ABS.Checked
                        Case False : row.Item(field) = 0
                        Case True : row.Item(field) = 1
                    End Select
                ' The Vehicle, SettingName, SettingDescription and SettingNotes columns also fall
                ' here, so those text boxes supply the key and labels of the stored row after
                ' trimming.
                Case Else : row.Item(field) = xF.Parse_SA_VehicleOther(field, Trim(control.Text))
            End Select
        Next
        ' Both the row and the table accept their changes, which leaves the new row in the
        ' Unchanged state before the file is written.
        xD.dbSavedSettingsSA.dtVehicles.Rows.Add(row) 'add the row
        row.AcceptChanges()
        xD.dbSavedSettingsSA.dtVehicles.AcceptChanges()
        Return True
error_handler:
        ' The generic message appears only when the error has no description; otherwise the error
        ' number and its text are shown.
        If IsNothing(Err.Description) Then
            MsgBox("An error occured while saving data to Settings Database", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Error")
        End If
        Return False
    End Function
    ''' <summary>
    ''' Overwrites the stored setting whose Vehicle and SettingName match the form's text boxes,
    ''' using the same column-to-control mapping as SaveVehicleData_ToSettings_New. It returns no
    ''' result, so btnSaveSettings_Click goes on to write the file whatever happens here.
    ''' </summary>
    Private Sub SaveVehicleData_ToSettings_Replace()
        Dim field As String
        ' Single quotes are doubled so each value stays one literal in the DataTable filter; a
        ' setting named It's becomes 'It''s'. The setting name is trimmed as it was when stored,
        ' but the vehicle text is not.
        Dim filter As String = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(Trim(SettingName.Text), "'", "''") & "'"
        Dim row As DataRow = xD.dbSavedSettingsSA.dtVehicles.Select(filter)(0)
        Dim control As Control
        On Error GoTo error_handler
        For col As Integer = 0 To row.Table.Columns.Count - 1 'run through each column and assign it's new value
            field = row.Table.Columns(col).ColumnName
            control = Me.Controls.Find(field, True)(0)
            Select Case field
                Case "ModelFlags" : row.Item(field) = control.Text
                Case "HandlingFlags" : row.Item(field) = control.Text
                Case "ABS"
                    Select Case ABS.Checked
                        Case False : row.Item(field) = 0
                        Case True : row.Item(field) = 1
                    End Select
                Case Else : row.Item(field) = xF.Parse_SA_VehicleOther(field, Trim(control.Text))
            End Select
        Next
        ' Only this row's edits are accepted; the caller writes the table to file afterwards.
        row.AcceptChanges()
        Exit Sub
error_handler:
        If IsNothing(Err.Description) Then
            MsgBox("An error occured while saving data to Settings Database", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Error")
        End If
        Exit Sub
    End Sub

#End Region

    ''' <summary>
    ''' FormLoaded stays False after loading, so the combo and flag handlers ignore the filling of
    ''' controls until the Shown handler sets it True.
    ''' </summary>
    Private Sub frmEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set it up
        FormLoaded = False
        ' The main list must have a selected item; its text names the vehicle whose data fills the
        ' form.
        Load_VehicleData(frmMain.lstVehicleData.SelectedItems(0).Text)
        Load_SavedSettings()
        ' The save panel starts collapsed. Its expand code runs whenever the panel is hidden.
        Panel_Settings_Save.Height = 0
        xS.Triggers.FormLoaded_EditHandlingData = True 'looks like everything loaded fine
    End Sub

    ''' <summary>
    ''' Unchecking the menus runs their CheckedChanged handlers, which play the collapse animations
    ''' before the form closes. Collapsing the outer panel already unchecks the Save menu, so the
    ''' second test often finds it clear.
    ''' </summary>
    Private Sub frmEditVehicle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor
        If mnuSettings.Checked = True Then mnuSettings.Checked = False
        If mnuSettings_Save.Checked = True Then mnuSettings_Save.Checked = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs once the form is visible. If no "Default" setting exists for this vehicle, it stores
    ''' the freshly loaded values under that name, writes the file and adds the entry to both lists.
    ''' </summary>
    Private Sub frmEditVehicle_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'bring focus to the vehicle textbox, so the user can start typing
        Vehicle.Focus()
        Vehicle.SelectAll()
        'form is loaded, so see if there's an applieable default setting
        Dim rowfilter As String = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = 'Default'"
        Dim rows() As DataRow = xD.dbSavedSettingsSA.dtVehicles.Select(rowfilter)
        If rows.Length = 0 Then 'add a new default config
            SettingName.Text = "Default"
            SettingDescription.Text = "Default settings before modified with GTA Setting Manager"
            SettingNotes.Text = "Default settings before modified with GTA Setting Manager"
            ' On a failed store the temporary labels are cleared and FormLoaded is still set
            ' before leaving, so the form stays usable.
            If Not SaveVehicleData_ToSettings_New() Then SettingName.Text = "" : SettingDescription.Text = "" : SettingNotes.Text = "" : FormLoaded = True : Exit Sub
            Save_SavedSettings_ToFile()
            'Add to ListView
            Dim LI As ListViewItem = New ListViewItem
            LI.Text = SettingName.Text
            LI.SubItems.Add(SettingDescription.Text) 'col = 1
            LI.ImageIndex = 0
            lstSettings.Items.Add(LI)
            lstSettings.SelectedItems.Clear()
            LI.Selected = True
            'Add to Settings Combobox
            cmbSettings.Items.Add(LI.Text)
            ' FormLoaded is cleared while the combo text changes, so any SelectedIndexChanged
            ' raised by that change does not reload the setting that was just saved; it is set
            ' True again at the end.
            FormLoaded = False
            cmbSettings.Text = SettingName.Text
            txtNotes.Text = SettingNotes.Text
            ' The combo holds at least the entry added above, so this always enables it here.
            If cmbSettings.Items.Count = 0 Then cmbSettings.Enabled = False Else cmbSettings.Enabled = True

            SettingName.Text = "" : SettingDescription.Text = "" : SettingNotes.Text = ""
            ' Turning the tooltip and its deactivation timer off first drops any earlier tip; the
            ' Popup handler then restarts the timer, which hides the new tip on its next tick.
            ToolTip1.Active = False : Timer_DeactivateToolTip.Enabled = False
            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Info : ToolTip1.ToolTipTitle = "Saved Settings"
            ' The tip is anchored a fifth of the way across the combo and halfway down it.
            ToolTip1.Show("Default settings saved.", cmbSettings.ComboBox, CInt(cmbSettings.Width / 5), CInt(cmbSettings.Height / 2))
        End If
        FormLoaded = True
        xS.Triggers.FormLoaded_EditHandlingData = True 'looks like everything loaded fine
    End Sub

    ''' <summary>
    ''' Handles both the menu item and the toolbar button. After validation, it writes the form to
    ''' the main list, to the single matching handling row and to the image table, then closes the
    ''' form.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, tsbSave.Click
        Me.Cursor = Cursors.WaitCursor
        ' The single-line If makes both the cursor reset and Exit Sub conditional.
        If Not Verify_VehicleData() Then Me.Cursor = Cursors.Default : Exit Sub 'bad data somewhere
        'Save Values to lstVehicleData and Database
        With frmMain
            Dim LI As ListViewItem, Rows() As DataRow
            LI = .lstVehicleData.SelectedItems(0)
            Rows = xD.dbHandlingSA.dtAllVehicles.Select("Vehicle = '" & Replace(LI.Text, "'", "''") & "'") 'identify the object changed
            'check if there is any doubles, or no rows at all the filter returns
            If Rows.Length > 1 Then
                MsgBox("Duplicate vehicle identifiers, cannot save", MsgBoxStyle.Critical)
                Me.Cursor = Cursors.Default
                Exit Sub
            ElseIf Rows.Length = 0 Then
                MsgBox("No vehicle identifier found, cannot save", MsgBoxStyle.Critical)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim Row As DataRow = Rows(0)
            SaveVehicleData_ToList(frmMain.lstVehicleData) 'Saves data to the frmMain.lstVehicleData list
            SaveVehicleData_ToDatabase(Row) 'Saves data to the Vehicles data layer
            SaveItem_Vehicle_ToImage_New(LI, Row)
            ' Only the image table's changes are accepted here; SaveVehicleData_ToDatabase handles
            ' the handling row.
            xD.dbHandlingSA.dtImage.AcceptChanges() 'saves the changes to this table
        End With
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the settings panel in save mode unless replace mode is already active.
    ''' </summary>
    Private Sub mnuSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveSettings.Click
        'enable or disable the necessary save form panels, Replace and Save
        Me.Cursor = Cursors.WaitCursor
        If Not Verify_VehicleData() Then Me.Cursor = Cursors.Default : Exit Sub 'bad data somewhere
        If Not mnuSettings_Replace.Checked Then 'default to save setting
            ' Checking Save first runs its handler, which validates again and expands the save
            ' sub-panel. Checking mnuSettings then slides the outer panel open.
            mnuSettings_Save.Checked = True : mnuSettings.Checked = True
            ' These are disabled last because expanding the outer panel calls
            ' lstSettings_SelectedIndexChanged, which may have enabled them from the current list
            ' selection.
            mnuSettings_Replace.Enabled = False : mnuSettings_Delete.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Slides the settings panel open or closed whenever mnuSettings changes state. Me.Update after
    ''' each step repaints the form, so the height change is visible while the loop runs.
    ''' </summary>
    Private Sub mnuSettings_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettings.CheckedChanged
        Const EXPANDING As Boolean = True, COLLAPSED As Boolean = False
        With Panel_Settings
            ' The panel is placed at a fixed spot each time, before either animation.
            .Left = 259 : .Top = 50 : .Width = 414
        End With
        ' Any tooltip is hidden, since it may point at controls that are about to move.
        ToolTip1.Active = False
        Select Case mnuSettings.Checked
            Case COLLAPSED 'collapse the panel
                With Panel_Settings
                    ' The height moves in exact steps, so this loop stops only because 200 is a
                    ' multiple of 10. A step that does not divide it evenly never reaches 0 and
                    ' loops forever.
                    .Height = 200
                    Do Until .Height = 0
                        .Height -= 10
                        Me.Update()
                    Loop
                    ' Once the panel is closed, unchecking the Save and Replace menus runs their
                    ' handlers, which collapse the inner save panel and reset its state.
                    .Visible = False
                End With
                If mnuSettings_Save.Checked Then mnuSettings_Save.Checked = False
                If mnuSettings_Replace.Checked Then mnuSettings_Replace.Checked = False
            Case EXPANDING
                ' The list selection is rebuilt from the combo, and the Replace and Delete menus
                ' are then refreshed to match it.
                lstSettings.SelectedItems.Clear()
                ' The item whose text is the combo text is selected, when the list holds one.
                If cmbSettings.Text <> "" AndAlso lstSettings.FindItemWithText(cmbSettings.Text, False, 0, False) IsNot Nothing Then lstSettings.FindItemWithText(cmbSettings.Text, False, 0, False).Selected = True
                lstSettings_SelectedIndexChanged(Me, Nothing)
                With Panel_Settings
                    .Height = 0
                    .Visible = True
                    .Update()
                    ' The >= test ends the loop even for steps that do not divide 200. With a step
                    ' of 4 it stops at exactly 200 after 50 steps.
                    Do Until .Height >= 200
                        .Height += 4
                        Me.Update()
                    Loop
                    ' Focus goes to the save panel when it is already open, and otherwise to the
                    ' list.
                    If Panel_Settings_Save.Visible Then Panel_Settings_Save.Focus() Else lstSettings.Focus()
                    If lstSettings.SelectedItems.Count = 1 Then lstSettings.EnsureVisible(lstSettings.SelectedItems(0).Index)
                End With
        End Select
    End Sub
    ''' <summary>
    ''' When focus moves out of the settings panel, the menu is unchecked, which collapses the panel
    ''' through mnuSettings_CheckedChanged.
    ''' </summary>
    Private Sub mnuSettings_Panel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Settings.Leave
        mnuSettings.Checked = False
    End Sub

    ''' <summary>
    ''' Shows or hides the inner panel in save mode, where a new setting name can be typed.
    ''' </summary>
    Private Sub mnuSettings_Save_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings_Save.CheckedChanged
        With Panel_Settings_Save
            .Left = 0 : .Top = 26 : .Width = 412
        End With
        ToolTip1.Active = False
        Select Case mnuSettings_Save.Checked
            Case False 'Save
                With Panel_Settings_Save
                    ' Only a fully expanded panel (172) is collapsed. It shrinks by 2 and reaches
                    ' exactly 0 after 86 steps, then is hidden, matching the Visible test used by
                    ' the expand code.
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
                ' Re-running the selection handler restores the Replace and Delete menus that save
                ' mode disabled.
                lstSettings_SelectedIndexChanged(Me, Nothing)
            Case True 'Save Settings
                ' When validation fails, the menu stays checked but the panel does not open.
                If Not Verify_VehicleData() Then Exit Sub 'bad data somewhere
                mnuSettings_Replace.Enabled = False : mnuSettings_Delete.Enabled = False
                SettingName.ReadOnly = False
                ' The leading spaces are removed by Trim in btnSaveSettings_Click, so this text
                ' selects its "Save" branch.
                btnSaveSettings.Text = "  Save" : btnSaveSettings.Image = My.Resources.Floppy_16
                Me.Update()
                With Panel_Settings_Save
                    ' The panel is expanded only while it is hidden. It grows to 170 in steps of
                    ' 2 and is then set to 172, the height the collapse code checks for.
                    If Not .Visible Then
                        .Visible = True
                        .Update()
                        Do Until .Height >= 170
                            .Height += 2
                            .Update()
                        Loop
                        .Height = 172
                        SettingName.Focus() : SettingName.SelectAll()
                    End If
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Shows or hides the inner panel in replace mode, pre-filled from the one selected setting.
    ''' Collapsing it clears the text fields and re-enables Save.
    ''' </summary>
    Private Sub mnuSettings_Replace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings_Replace.CheckedChanged
        ToolTip1.Active = False
        With Panel_Settings_Save
            .Left = 0 : .Top = 26 : .Width = 412
        End With
        Select Case mnuSettings_Replace.Checked
            Case False 'Replace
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
                SettingName.Text = "" : SettingDescription.Text = "" : SettingNotes.Text = ""
                mnuSettings_Save.Enabled = True
                lstSettings.Focus()
                lstSettings_SelectedIndexChanged(Me, Nothing)
            Case True 'Replace Settings
                ' When validation fails, both menus are unchecked, which collapses the inner and
                ' outer panels through their handlers.
                If Not Verify_VehicleData() Then mnuSettings_Replace.Checked = False : mnuSettings.Checked = False : Exit Sub 'bad data somewhere
                If lstSettings.SelectedItems.Count <> 1 Then Exit Sub 'bad selected item(s)
                ' The list item's text is the setting name it was created with, so together with
                ' the vehicle it finds the stored row.
                Dim row As DataRow = xD.dbSavedSettingsSA.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(lstSettings.SelectedItems(0).Text, "'", "''") & "'")(0)
                SettingName.Text = CStr(row.Item("SettingName"))
                SettingDescription.Text = CStr(row.Item("SettingDescription"))
                SettingNotes.Text = CStr(row.Item("SettingNotes"))
                mnuSettings_Save.Enabled = False : mnuSettings_Delete.Enabled = False
                ' The name is locked because SaveVehicleData_ToSettings_Replace uses it to find
                ' the row to overwrite.
                SettingName.ReadOnly = True
                ' After trimming, this text selects the "Replace" branch of btnSaveSettings_Click.
                btnSaveSettings.Text = " Replace" : btnSaveSettings.Image = My.Resources.Settings_Replace_16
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
                        ' Focus starts on the description, since the name cannot be edited in this
                        ' mode.
                        SettingDescription.Focus() : SettingDescription.SelectAll()
                    End If
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Deletes every selected setting from the table, the list and the combo after confirmation,
    ''' then rewrites the file. With nothing selected it shows an error tooltip on the list instead.
    ''' </summary>
    Private Sub mnuSettings_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings_Delete.Click
        If lstSettings.SelectedItems.Count = 0 Then
            'add tooltip
            ToolTip1.Active = False
            Timer_DeactivateToolTip.Enabled = False
            ' Leaving replace mode collapses the inner panel before the tip is shown.
            mnuSettings_Replace.Checked = False
            ToolTip1.Active = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Error : ToolTip1.ToolTipTitle = "No Setting Selected"
            ToolTip1.Show("Please choose a setting to delete.", lstSettings)
            lstSettings.Focus()
            Exit Sub
        End If
        If xF.Ask_DeleteSelection() = MsgBoxResult.No Then Exit Sub
        Dim row As DataRow
        Me.Cursor = Cursors.WaitCursor
        ' Repainting of both lists is suspended until the loop ends.
        lstSettings.BeginUpdate()
        cmbSettings.BeginUpdate()
        ' Removing the first selected item shrinks SelectedItems, so each pass works on index 0
        ' and the loop ends when none is left.
        Do Until lstSettings.SelectedItems.Count = 0
            Dim name As String = lstSettings.SelectedItems(0).Text
            row = xD.dbSavedSettingsSA.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(name, "'", "''") & "'")(0)
            row.Delete()
            lstSettings.SelectedItems(0).Remove()
            cmbSettings.Items.Remove(name)
        Loop
        lstSettings.EndUpdate()
        cmbSettings.EndUpdate()
        If cmbSettings.Items.Count = 0 Then cmbSettings.Enabled = False Else cmbSettings.Enabled = True
        ' AcceptChanges removes the rows marked Deleted from the table before it is written to
        ' file.
        xD.dbSavedSettingsSA.dtVehicles.AcceptChanges()
        Save_SavedSettings_ToFile()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub lstSettings_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSettings.ItemActivate
        ' Activating a list item opens it in replace mode through
        ' mnuSettings_Replace_CheckedChanged.
        mnuSettings_Replace.Checked = True
    End Sub
    ''' <summary>
    ''' Commits the inner panel. The trimmed button text, set by the Save or Replace menu handler,
    ''' chooses whether a new row is stored or the selected row is overwritten. Both paths then show
    ''' the setting in the combo and close the inner panel.
    ''' </summary>
    Private Sub btnSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSettings.Click
        Me.Cursor = Cursors.WaitCursor
        If Not Verify_VehicleData() Then Me.Cursor = Cursors.Default : Exit Sub 'bad data somewhere
        'Save or Replace
        Select Case Trim(btnSaveSettings.Text)
            Case "Save"
                If Not Verify_SettingData_New() Then Me.Cursor = Cursors.Default : Exit Sub 'bad data
                If Not SaveVehicleData_ToSettings_New() Then Me.Cursor = Cursors.Default : Exit Sub 'not stored
                ' The file is written only after the row was stored, because a failed store exits
                ' above.
                Save_SavedSettings_ToFile()
                'Add to ListView
                Dim LI As ListViewItem = New ListViewItem
                LI.Text = SettingName.Text
                LI.SubItems.Add(SettingDescription.Text) 'col = 1
                LI.ImageIndex = 0
                lstSettings.Items.Add(LI)
                lstSettings.SelectedItems.Clear()
                LI.Selected = True
                'Add to Settings Combobox
                cmbSettings.Items.Add(LI.Text)
            Case "Replace"
                If Not Verify_SettingData_Replace() Then Me.Cursor = Cursors.Default : Exit Sub 'bad data
                ' SubItems(1) is the description column added when the list item was created, and
                ' replace mode guarantees one selected item.
                lstSettings.SelectedItems(0).SubItems(1).Text = SettingDescription.Text
                SaveVehicleData_ToSettings_Replace()
                Save_SavedSettings_ToFile()
        End Select
        If cmbSettings.Items.Count = 0 Then cmbSettings.Enabled = False Else cmbSettings.Enabled = True
        ' FormLoaded is cleared around the text change so the combo handler does not reload the
        ' setting just saved.
        FormLoaded = False
        cmbSettings.Text = SettingName.Text
        FormLoaded = True
        txtNotes.Text = SettingNotes.Text
        SettingName.Text = "" : SettingDescription.Text = "" : SettingNotes.Text = ""
        Me.Cursor = Cursors.Default
        ' Unchecking collapses only the inner panel; the outer settings panel stays open.
        If mnuSettings_Save.Checked = True Then mnuSettings_Save.Checked = False
        If mnuSettings_Replace.Checked = True Then mnuSettings_Replace.Checked = False
    End Sub
    ''' <summary>
    ''' Closes whichever inner mode is open without storing anything, and clears the text fields.
    ''' </summary>
    Private Sub btnCancelSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelSaveSettings.Click
        If mnuSettings_Save.Checked Then mnuSettings_Save.Checked = False
        If mnuSettings_Replace.Checked Then mnuSettings_Replace.Checked = False
        SettingName.Text = "" : SettingDescription.Text = "" : SettingNotes.Text = ""
    End Sub

    Private Sub mnuCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCancel.Click, tsbCancel.Click
        Me.Cursor = Cursors.WaitCursor
        ' Closing runs the FormClosing handler, which collapses any open panels.
        Me.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Re-runs the Load handler, which clears FormLoaded. Because Shown does not fire again,
    ''' FormLoaded is set here instead.
    ''' </summary>
    Private Sub tsbReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReload.Click
        Me.Cursor = Cursors.WaitCursor
        frmEdit_Load(tsbReload, Nothing)
        FormLoaded = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Once loaded, gray items cannot change state; setting NewValue to CurrentValue cancels the
    ''' click. During loading, code may set any check.
    ''' </summary>
    Private Sub lstFlags_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstFlags.ItemCheck
        If FormLoaded Then
            If lstFlags.Items(e.Index).ForeColor = Color.Gray Then e.NewValue = e.CurrentValue
        End If
    End Sub
    ''' <summary>
    ''' Both flag text boxes are rebuilt from the whole list after each change;
    ''' SaveVehicleData_ToSettings_New stores them as text.
    ''' </summary>
    Private Sub lstFlags_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lstFlags.ItemChecked
        If FormLoaded Then
            ModelFlags.Text = xF.Get_Flags_SA_Model(lstFlags)
            HandlingFlags.Text = xF.Get_Flags_SA_Handling(lstFlags)
        End If
    End Sub

    Private Sub tsbCopy_AllSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy_AllSettings.Click
        ' The seven flags follow the section order. All Settings sets the first six and leaves
        ' Flags out.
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
    ''' Labels each paste item with the owner of the clipboard section, or "(Empty)" and disables it
    ''' when that section is unset. The All Settings item is never disabled here.
    ''' </summary>
    Private Sub tsbPaste_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPaste.DropDownOpening
        Me.Cursor = Cursors.AppStarting
        If IsNothing(xD.ClipBoardSA.CarData.ID) Then tsbPaste_AllSettings.Text = "All Settings"
        If IsNothing(xD.ClipBoardSA.CarData.Design.Owner) Then tsbPaste_Design.Text = "Design (Empty)" : tsbPaste_Design.Enabled = False Else tsbPaste_Design.Text = "Design (" & xD.ClipBoardSA.CarData.Design.Owner & ")" : tsbPaste_Design.Enabled = True
        If IsNothing(xD.ClipBoardSA.CarData.Engine.Owner) Then tsbPaste_Engine.Text = "Engine (Empty)" : tsbPaste_Engine.Enabled = False Else tsbPaste_Engine.Text = "Engine (" & xD.ClipBoardSA.CarData.Engine.Owner & ")" : tsbPaste_Engine.Enabled = True
        If IsNothing(xD.ClipBoardSA.CarData.Traction.Owner) Then tsbPaste_TractionAndSteering.Text = "Traction (Empty)" : tsbPaste_TractionAndSteering.Enabled = False Else tsbPaste_TractionAndSteering.Text = "Traction (" & xD.ClipBoardSA.CarData.Traction.Owner & ")" : tsbPaste_TractionAndSteering.Enabled = True
        If IsNothing(xD.ClipBoardSA.CarData.Suspension.Owner) Then tsbPaste_Suspension.Text = "Suspension (Empty)" : tsbPaste_Suspension.Enabled = False Else tsbPaste_Suspension.Text = "Suspension (" & xD.ClipBoardSA.CarData.Suspension.Owner & ")" : tsbPaste_Suspension.Enabled = True
        If IsNothing(xD.ClipBoardSA.CarData.Brakes.Owner) Then tsbPaste_Brakes.Text = "Brakes (Empty)" : tsbPaste_Brakes.Enabled = False Else tsbPaste_Brakes.Text = "Brakes (" & xD.ClipBoardSA.CarData.Brakes.Owner & ")" : tsbPaste_Brakes.Enabled = True
        If IsNothing(xD.ClipBoardSA.CarData.Misc.Owner) Then tsbPaste_Misc.Text = "Misc (Empty)" : tsbPaste_Misc.Enabled = False Else tsbPaste_Misc.Text = "Misc (" & xD.ClipBoardSA.CarData.Misc.Owner & ")" : tsbPaste_Misc.Enabled = True
        ' Flags count as empty only when both the model and handling flags are unset; the label
        ' then uses the clipboard ID.
        If IsNothing(xD.ClipBoardSA.CarData.ModelFlags) And IsNothing(xD.ClipBoardSA.CarData.HandlingFlags) Then tsbPaste_Flags.Text = "Flags (Empty)" : tsbPaste_Flags.Enabled = False Else tsbPaste_Flags.Text = "Flags (" & xD.ClipBoardSA.CarData.ID & ")" : tsbPaste_Flags.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub tsbPaste_AllSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_AllSettings.Click
        ' Same flag order as the copy buttons: the first six sections, without Flags.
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

    ''' <summary>
    ''' Disabling and then enabling the timer restarts its interval, so each new tip gets the full
    ''' time before the Tick handler hides it.
    ''' </summary>
    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup
        Timer_DeactivateToolTip.Enabled = False
        Timer_DeactivateToolTip.Enabled = True
        Timer_DeactivateToolTip.Start()
    End Sub
    Private Sub Timer_DeactivateToolTip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DeactivateToolTip.Tick
        ' Deactivating the tooltip hides the tip on screen; code that shows a new tip sets Active
        ' True again first.
        ToolTip1.Active = False
        Timer_DeactivateToolTip.Enabled = False
    End Sub

    ''' <summary>
    ''' Only user changes after loading load a setting; an empty combo text is ignored.
    ''' </summary>
    Private Sub cmbSettings_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSettings.SelectedIndexChanged
        If Not FormLoaded Then Exit Sub
        If cmbSettings.Text <> "" Then Me.Cursor = Cursors.WaitCursor : Load_SelectedSetting(cmbSettings.Text) : Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Replace needs exactly one selected setting, while Delete accepts one or more.
    ''' </summary>
    Private Sub lstSettings_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSettings.SelectedIndexChanged
        'control the Replace and Delete Menu buttons
        Select Case lstSettings.SelectedItems.Count
            Case 0 : mnuSettings_Replace.Enabled = False : mnuSettings_Delete.Enabled = False
            Case 1 : mnuSettings_Replace.Enabled = True : mnuSettings_Delete.Enabled = True
            Case Is > 1 : mnuSettings_Replace.Enabled = False : mnuSettings_Delete.Enabled = True
        End Select
    End Sub
    Private Sub CompareToOriginalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompareToOriginalToolStripMenuItem.Click

    End Sub
    Private Sub tsbPaste_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste_Select.Click
        Me.Cursor = Cursors.WaitCursor
        ' The dialog is modal, so the cursor is restored only after it closes.
        frmSelectPasteVehicle.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuBikeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click

    End Sub

    Private Sub Panel_Settings_Save_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_Settings_Save.Paint

    End Sub

    Private Sub lstFlags_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFlags.SelectedIndexChanged

    End Sub

    Private Sub lstFlags_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFlags.MouseEnter
        ' Moving focus while the settings panel is open could raise the panel's Leave event and
        ' collapse it.
        If mnuSettings.Checked Then Exit Sub
        lstFlags.Focus()
    End Sub

    Private Sub cmbSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSettings.Click

    End Sub

    Private Sub ModelFlags_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModelFlags.TextChanged

    End Sub

    Private Sub HandlingFlags_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HandlingFlags.TextChanged

    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click

    End Sub
End Class
