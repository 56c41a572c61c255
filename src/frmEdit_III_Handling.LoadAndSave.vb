' Moves vehicle handling values between the form's controls and three stores: a handling table, a
' saved-settings table keyed by vehicle and setting name, and a table of tab-separated text lines.
' Loaders and savers pair each table column with the control of the same name, found through
' Controls.Find, and pass values through Parse_III_VehicleOther to convert between stored and
' displayed forms; ABS maps a checkbox to a stored 0 or 1. On load the controls are filled from
' the handling table first, then the vehicle's saved settings are listed and the first one
' matching the controls is selected.
Partial Public Class frmEdit_III_Handling
    Inherits System.Windows.Forms.Form

#Region " CompareCurrent_ToSavedSettings "
    ''' <summary>
    ''' Returns True only when every listed control matches the saved setting row for the current
    ''' vehicle and the given name, stopping at the first mismatch. The row is the first Select
    ''' result, so a setting name with no row for this vehicle raises an error. Single quotes in
    ''' both values are doubled so they stay inside the filter's string literals.
    ''' </summary>
    Private Function CompareCurrent_ToSavedSettings(ByVal strSettingName As String) As Boolean
        Dim tmpRow As DataRow = xD.dbSavedSettingsIII.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(strSettingName, "'", "''") & "'")(0)
        ' Mass is converted to Double before comparing, so text such as "1500" and a stored 1500.0
        ' count as equal. The other fields compare the control text directly against the stored
        ' value.
        If Not CDbl(Mass.Text) = tmpRow.Item("Mass") Then Return False
        If Not PercentSubmerged.Text = tmpRow.Item("PercentSubmerged") Then Return False
        If Not SeatOffsetDistance.Text = tmpRow.Item("SeatOffsetDistance") Then Return False
        If Not DimX.Text = tmpRow.Item("DimX") Then Return False
        If Not DimY.Text = tmpRow.Item("DimY") Then Return False
        If Not DimZ.Text = tmpRow.Item("DimZ") Then Return False
        If Not MassX.Text = tmpRow.Item("MassX") Then Return False
        If Not MassY.Text = tmpRow.Item("MassY") Then Return False
        If Not MassZ.Text = tmpRow.Item("MassZ") Then Return False
        If Not Gears.Text = tmpRow.Item("Gears") Then Return False
        If Not MaximumVelocity.Text = tmpRow.Item("MaximumVelocity") Then Return False
        If Not EngineAcceleration.Text = tmpRow.Item("EngineAcceleration") Then Return False
        ' Drive type, engine type and both light fields are stored in one form and shown in
        ' another. The stored value is first mapped through the same parser the loaders use to
        ' fill these controls.
        If DriveType.Text <> xF.Parse_III_VehicleOther("DriveType", tmpRow.Item("DriveType")) Then Return False
        If EngineType.Text <> xF.Parse_III_VehicleOther("EngineType", tmpRow.Item("EngineType")) Then Return False
        If Not TractionMultiplier.Text = tmpRow.Item("TractionMultiplier") Then Return False
        If Not TractionLoss.Text = tmpRow.Item("TractionLoss") Then Return False
        If Not TractionBias.Text = tmpRow.Item("TractionBias") Then Return False
        If Not SteeringLock.Text = tmpRow.Item("SteeringLock") Then Return False
        If Not SuspensionForceLevel.Text = tmpRow.Item("SuspensionForceLevel") Then Return False
        If Not SuspensionDampingLevel.Text = tmpRow.Item("SuspensionDampingLevel") Then Return False
        If Not SuspensionUpperLimit.Text = tmpRow.Item("SuspensionUpperLimit") Then Return False
        If Not SuspensionLowerLimit.Text = tmpRow.Item("SuspensionLowerLimit") Then Return False
        If Not SuspensionBias.Text = tmpRow.Item("SuspensionBias") Then Return False
        If Not BrakeDeceleration.Text = tmpRow.Item("BrakeDeceleration") Then Return False
        If Not BrakeBias.Text = tmpRow.Item("BrakeBias") Then Return False
        ' Stored ABS is 0 or 1, and the two checks together reject a checkbox state that disagrees
        ' with either value. Any other stored value passes.
        If ABS.Checked = True And tmpRow.Item("ABS") = 0 Then Return False
        If ABS.Checked = False And tmpRow.Item("ABS") = 1 Then Return False
        If Not CollisionDamageMultiplier.Text = tmpRow.Item("CollisionDamageMultiplier") Then Return False
        If Not MonetaryValue.Text = tmpRow.Item("MonetaryValue") Then Return False
        If Not FrontLights.Text = xF.Parse_III_VehicleOther("FrontLights", tmpRow.Item("FrontLights")) Then Return False
        If Not RearLights.Text = xF.Parse_III_VehicleOther("RearLights", tmpRow.Item("RearLights")) Then Return False
        If Not Flags.Text = tmpRow.Item("Flags") Then Return False
        Return True
    End Function
#End Region
#Region " Load_ "
    ''' <summary>
    ''' Fills every control from the single handling row whose Vehicle equals VehicleName, and
    ''' refuses to load when the name matches zero rows or more than one. Each column of the
    ''' handling table must have a control of the same name on the form, otherwise indexing the
    ''' empty Find result raises an error.
    ''' </summary>
    Public Sub Load_VehicleData(ByVal VehicleName As String)
        Dim strFieldName As String
        Dim trgFind As Control
        Dim Rows() As DataRow = xD.dbHandlingIII.dtAllVehicles.Select("Vehicle = '" & Replace(VehicleName, "'", "''") & "'")
        If Rows.Length > 1 Then
            MsgBox("Duplicate vehicle identifiers found, cannot load", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf Rows.Length = 0 Then
            MsgBox("No vehicle identifier found, cannot load", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Row As DataRow = Rows(0)
        ' Notes are cleared here because only a matched saved setting, found later in
        ' Load_SavedSettings, puts text back.
        txtNotes.Text = ""
        For i As Integer = 0 To Row.Table.Columns.Count - 1
            strFieldName = Row.Table.Columns(i).ColumnName
            trgFind = Me.Controls.Find(strFieldName, True)(0)
            ' ABS goes through the parser and sets the checkbox from "Yes" or "No". Any other
            ' result leaves the checkbox as it was.
            If strFieldName = "ABS" Then
                Dim result = xF.Parse_III_VehicleOther(strFieldName, Row.Item(strFieldName))
                If result = "Yes" Then
                    ABS.Checked = True
                ElseIf result = "No" Then
                    ABS.Checked = False
                End If
            Else
                trgFind.Text = xF.Parse_III_VehicleOther(strFieldName, Row.Item(strFieldName))
            End If
        Next
        FormLoaded = False
        ' The flag list is rebuilt only after the loop, once the Flags control holds the text just
        ' loaded.
        xF.Load_Flags_III(Flags.Text, lstFlags)
    End Sub
    ''' <summary>
    ''' Lists every saved setting of the current vehicle in both the combo box and the list view,
    ''' then selects the first setting whose values equal what the controls now show. The comparison
    ''' reads the controls, so this must run after they are filled.
    ''' </summary>
    Private Sub Load_SavedSettings()
        Dim Settings As DataRow() = xD.dbSavedSettingsIII.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "'")
        ' The combo is cleared and its text emptied, so a setting from a previously loaded vehicle
        ' cannot stay selected.
        cmbSettings.Items.Clear()
        cmbSettings.BeginUpdate()
        cmbSettings.Text = ""
        lstSettings.BeginUpdate()
        lstSettings.Items.Clear()
        For i As Integer = 0 To Settings.Length - 1
            Dim LVI As New ListViewItem
            cmbSettings.Items.Add(Settings(i).Item("SettingName"))
            LVI.Text = Settings(i).Item("SettingName")
            LVI.SubItems.Add(Settings(i).Item("SettingDescription"))
            LVI.ImageIndex = 0
            lstSettings.Items.Add(LVI)
        Next
        lstSettings.EndUpdate()
        cmbSettings.EndUpdate()
        ' With no saved settings the combo is disabled and no match is attempted.
        If cmbSettings.Items.Count = 0 Then
            cmbSettings.Enabled = False
        Else
            cmbSettings.Enabled = True
            For i As Integer = 0 To cmbSettings.Items.Count - 1
                If CompareCurrent_ToSavedSettings(cmbSettings.Items(i)) Then
                    cmbSettings.SelectedIndex = i
                    Exit For
                End If
            Next
            ' Text stays empty when no saved setting matched, so notes are loaded only for a
            ' matched setting.
            If Not cmbSettings.Text = "" Then
                Dim Row As DataRow = xD.dbSavedSettingsIII.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(cmbSettings.Text, "'", "''") & "'")(0)
                txtNotes.Text = Row.Item("SettingNotes")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies one saved setting of the current vehicle into the controls. The key columns Vehicle,
    ''' SettingName and SettingDescription are left untouched, and SettingNotes goes to txtNotes.
    ''' Each column needs a same-named control or the Find lookup fails.
    ''' </summary>
    Private Sub Load_SelectedSetting(ByVal SettingName As String)
        Dim Row As DataRow = xD.dbSavedSettingsIII.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(SettingName, "'", "''") & "'")(0)
        Dim result As Object
        Dim strFieldName As String
        Dim trgFind As Control
        For i As Integer = 0 To Row.Table.Columns.Count - 1
            strFieldName = Row.Table.Columns(i).ColumnName
            trgFind = Me.Controls.Find(strFieldName, True)(0)
            Select Case trgFind.Name
                Case "Vehicle" : Continue For
                Case "SettingName" : Continue For
                Case "SettingDescription" : Continue For
                Case "SettingNotes" : txtNotes.Text = Row.Item("SettingNotes")
                Case Else
                    If strFieldName = "ABS" Then
                        result = xF.Parse_III_VehicleOther(strFieldName, Row.Item(strFieldName))
                        If result = "Yes" Then
                            ABS.Checked = True
                        ElseIf result = "No" Then
                            ABS.Checked = False
                        End If
                    Else
                        trgFind.Text = xF.Parse_III_VehicleOther(strFieldName, Row.Item(strFieldName))
                    End If
            End Select
        Next
        ' FormLoaded is False only while the flag list is rebuilt from the new Flags text, and is
        ' True again afterwards.
        FormLoaded = False
        xF.Load_Flags_III(Flags.Text, lstFlags)
        FormLoaded = True
    End Sub
#End Region
#Region " Save_ "
    ''' <summary>
    ''' Writes the controls back into an existing handling row and commits it with AcceptChanges, so
    ''' the row no longer reports pending changes. The loop starts at column 1, leaving column 0 as
    ''' it was. ABS is stored as 0 or 1 from the checkbox; other fields go through the parser from
    ''' display to stored form.
    ''' </summary>
    Private Sub SaveVehicleData_ToDatabase(ByRef Row As DataRow)
        On Error GoTo Err_Handler
        For i As Integer = 1 To Row.Table.Columns.Count - 1
            Dim strFieldName As String = Row.Table.Columns(i).ColumnName
            Dim trgFind As Control = Me.Controls.Find(strFieldName, True)(0)
            If strFieldName = "ABS" Then
                Select Case ABS.Checked
                    Case False : Row.Item(strFieldName) = 0
                    Case True : Row.Item(strFieldName) = 1
                End Select
                Continue For
            End If
            Row.Item(strFieldName) = xF.Parse_III_VehicleOther(strFieldName, trgFind.Text)
        Next
        Row.AcceptChanges()
        Exit Sub
' On an error the message is shown and the method ends. Columns written before the failure keep
' their new values, and AcceptChanges is not reached.
Err_Handler:
        If IsNothing(Err.Description) Then
            MsgBox("An error occured while saving data to Primary Database", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Error")
        End If
    End Sub
    ''' <summary>
    ''' Builds a new saved-settings row from the controls, key and note columns included, so a
    ''' control named after every column must exist. Each text is trimmed before parsing.
    ''' </summary>
    Private Sub SaveVehicleData_ToSettings_New()
        Dim NewRow As DataRow = xD.dbSavedSettingsIII.dtVehicles.NewRow
        Me.Refresh()
        For i As Integer = 0 To NewRow.Table.Columns.Count - 1
            Dim strFieldName As String = NewRow.Table.Columns(i).ColumnName
            Dim trgFind As Control = Me.Controls.Find(strFieldName, True)(0)
            If strFieldName = "ABS" Then
                Select Case ABS.Checked
                    Case False : NewRow.Item(strFieldName) = 0
                    Case True : NewRow.Item(strFieldName) = 1
                End Select
                Continue For
            End If
            NewRow.Item(strFieldName) = xF.Parse_III_VehicleOther(strFieldName, Trim(trgFind.Text))
        Next
        ' The row is added before AcceptChanges. Committing the whole table afterwards also clears
        ' any other pending changes in it.
        xD.dbSavedSettingsIII.dtVehicles.Rows.Add(NewRow)
        NewRow.AcceptChanges()
        xD.dbSavedSettingsIII.dtVehicles.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Overwrites the saved setting whose Vehicle and trimmed SettingName match the controls,
    ''' taking every column, keys included, again from the controls. A name with no matching row
    ''' raises an error at the first Select result.
    ''' </summary>
    Private Sub SaveVehicleData_ToSettings_Replace()
        Dim strFilter As String
        strFilter = "Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(Trim(SettingName.Text), "'", "''") & "'"
        Dim Row As DataRow = xD.dbSavedSettingsIII.dtVehicles.Select(strFilter)(0)
        For i As Integer = 0 To Row.Table.Columns.Count - 1
            Dim strFieldName As String = Row.Table.Columns(i).ColumnName
            Dim trgFind As Control = Me.Controls.Find(strFieldName, True)(0)
            If strFieldName = "ABS" Then
                Select Case ABS.Checked
                    Case False : Row.Item(strFieldName) = 0
                    Case True : Row.Item(strFieldName) = 1
                End Select
                Continue For
            End If
            Row.Item(strFieldName) = xF.Parse_III_VehicleOther(strFieldName, Trim(trgFind.Text))
        Next
        Row.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Updates the selected item of the given list view from the controls, column by column from
    ''' index 1. Each subitem is found by its name, which must equal the column header text and the
    ''' name of a control. ABS is shown as "Yes" or "No".
    ''' </summary>
    Private Sub SaveVehicleData_ToList(ByRef List As ListView)
        On Error GoTo Err_Handler
        Dim cItem As ListViewItem = List.SelectedItems(0)
        For i As Integer = 1 To List.Columns.Count - 1
            Dim strFieldName As String = List.Columns(i).Text
            If strFieldName = "ABS" Then
                Select Case ABS.Checked
                    Case False : cItem.SubItems(strFieldName).Text = "No"
                    Case True : cItem.SubItems(strFieldName).Text = "Yes"
                End Select
                Continue For
            End If
            ' The control text goes through the parser twice before it is stored in the subitem.
            cItem.SubItems(strFieldName).Text = xF.Parse_III_VehicleOther(strFieldName, xF.Parse_III_VehicleOther(strFieldName, Me.Controls.Find(strFieldName, True)(0).Text))
        Next
        Exit Sub
' Any failure, including a list view with no selected item, ends here with a message. Subitems
' updated before it keep their new text.
Err_Handler:
        If IsNothing(Err.Description) Then
            MsgBox("An error occured while saving data to Main List", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Error")
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the tab-separated text line of the vehicle selected in the main list from Row, in
    ''' the line's fixed field order. It then replaces the matching line in the image table.
    ''' </summary>
    Private Sub SaveItem_Vehicle_ToImage_New(ByRef VehicleItem As ListViewItem, ByRef Row As DataRow)
        Dim imgVehicle As ListViewItem = frmMain.lstVehicleData.SelectedItems(0)
        Dim blnSuccessful As Boolean
        Dim strData As String
        strData = ""
        blnSuccessful = False
        ' A name shorter than eight characters gets an extra tab. A 5-character name is followed
        ' by two tabs before the mass, while an 8-character name is followed by one.
        If imgVehicle.Text.Length < 8 Then
            strData = Row.Item("Vehicle") & vbTab
        Else
            strData = Row.Item("Vehicle")
        End If
        ' The format keeps at least one and at most seven decimals, so 1500 becomes "1500.0" and
        ' 0.125 stays "0.125". Fields without the format, such as Gears and ABS, are written as
        ' stored.
        strData += vbTab & Format(Row.Item("Mass"), "0.0######")
        strData += vbTab & Format(Row.Item("DimX"), "0.0######")
        strData += vbTab & Format(Row.Item("DimY"), "0.0######")
        strData += vbTab & Format(Row.Item("DimZ"), "0.0######")
        strData += vbTab & Format(Row.Item("MassX"), "0.0######")
        strData += vbTab & Format(Row.Item("MassY"), "0.0######")
        strData += vbTab & Format(Row.Item("MassZ"), "0.0######")
        strData += vbTab & Row.Item("PercentSubmerged")
        strData += vbTab & Format(Row.Item("TractionMultiplier"), "0.0######")
        strData += vbTab & Format(Row.Item("TractionLoss"), "0.0######")
        strData += vbTab & Format(Row.Item("TractionBias"), "0.0######")
        strData += vbTab & Row.Item("Gears")
        strData += vbTab & Format(Row.Item("MaximumVelocity"), "0.0######")
        strData += vbTab & Format(Row.Item("EngineAcceleration"), "0.0######")
        strData += vbTab & Row.Item("DriveType")
        strData += vbTab & Row.Item("EngineType")
        strData += vbTab & Format(Row.Item("BrakeDeceleration"), "0.0######")
        strData += vbTab & Format(Row.Item("BrakeBias"), "0.0######")
        strData += vbTab & Row.Item("ABS")
        strData += vbTab & Format(Row.Item("SteeringLock"), "0.0######")
        strData += vbTab & Format(Row.Item("SuspensionForceLevel"), "0.0######")
        strData += vbTab & Format(Row.Item("SuspensionDampingLevel"), "0.0######")
        strData += vbTab & Format(Row.Item("SeatOffsetDistance"), "0.0######")
        strData += vbTab & Format(Row.Item("CollisionDamageMultiplier"), "0.0######")
        strData += vbTab & Row.Item("MonetaryValue")
        strData += vbTab & Format(Row.Item("SuspensionUpperLimit"), "0.0######")
        strData += vbTab & Format(Row.Item("SuspensionLowerLimit"), "0.0######")
        strData += vbTab & Format(Row.Item("SuspensionBias"), "0.0######")
        strData += vbTab & Row.Item("Flags")
        strData += vbTab & Row.Item("FrontLights")
        strData += vbTab & Row.Item("RearLights")
        Dim strID As String
        ' Rows whose first column contains a semicolon are skipped. For the rest, the identifier
        ' is parsed out of the line and compared with the selected item's text, and only the first
        ' match is replaced.
        For i As Integer = 0 To xD.dbHandlingIII.dtImage.Rows.Count - 1
            strID = xD.dbHandlingIII.dtImage.Rows(i).Item(0)
            If strID.Contains(";") Then Continue For
            strID = xF.Parse_III_HandlingID(strID)
            If strID = imgVehicle.Text Then
                xD.dbHandlingIII.dtImage.Rows(i).Item(0) = strData
                xD.dbHandlingIII.dtImage.AcceptChanges()
                blnSuccessful = True
                Exit For
            End If
        Next
        ' Without a match nothing changes. On success the file is marked changed and the main
        ' form's save menu is enabled.
        If Not blnSuccessful Then
            MsgBox("An error occured during data manipulation so vehicle information was NOT changed.", MsgBoxStyle.Critical, "Error")
        Else
            xS.FileChanged = True
            frmMain.mnuSaveChanges.Enabled = True
        End If
    End Sub
#End Region
#Region " Events "
    ''' <summary>
    ''' The controls are filled before the saved settings are listed because matching a saved
    ''' setting reads the control values. The save panel starts collapsed at zero height.
    ''' </summary>
    Private Sub frmEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormLoaded = False
        Load_VehicleData(frmMain.lstVehicleData.SelectedItems(0).Text)
        Load_SavedSettings()
        Panel_Settings_Save.Height = 0
        xS.Triggers.FormLoaded_EditHandlingData = True
    End Sub
    ''' <summary>
    ''' Clears both settings menu checks while closing, showing a wait cursor meanwhile.
    ''' </summary>
    Private Sub frmEditVehicle_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor
        If mnuSettings.Checked Then mnuSettings.Checked = False
        If mnuSettings_Save.Checked Then mnuSettings_Save.Checked = False
        Me.Cursor = Cursors.Default
    End Sub
#End Region
End Class
