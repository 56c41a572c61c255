' Moves the handling values of one vehicle between the form's controls, the tables held by xD and
' a ListView. Loading maps each table column to the control with the same name, searched through
' all nested controls, so column names and control names must stay in step; the save routines walk
' the same mapping back into a row or list item. On open, the vehicle's row is loaded first and
' its saved settings are then listed, with the first setting whose values equal the form
' preselected. SaveItem_Vehicle_ToImage_New turns a row into one tab-separated line and swaps it
' into the image table.
Partial Public Class frmEdit_VC_Handling
    Inherits System.Windows.Forms.Form

#Region "Subs & Functions"
    ''' <summary>
    ''' Returns True only when every listed field on the form equals the saved setting's value, and
    ''' returns False at the first mismatch. The setting row must exist, because indexing the Select
    ''' result with (0) throws when nothing matches.
    ''' </summary>
    Private Function CompareCurrent_ToSavedSettings(ByVal strSettingName As String) As Boolean
        ' Single quotes are doubled so the name is safe inside the filter literal, e.g. a name
        ' O'Brien becomes 'O''Brien'.
        Dim dr As DataRow = xD.dbSavedSettingsVC.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(strSettingName, "'", "''") & "'")(0)
        ' Mass is converted to Double before the comparison, so "1500" and "1500.0" count as equal
        ' here.
        If CDbl(Mass.Text) <> dr("Mass") Then Return False
        If PercentSubmerged.Text <> dr("PercentSubmerged") Then Return False
        If SeatOffsetDistance.Text <> dr("SeatOffsetDistance") Then Return False
        If DimX.Text <> dr("DimX") Then Return False
        If DimY.Text <> dr("DimY") Then Return False
        If DimZ.Text <> dr("DimZ") Then Return False
        If MassX.Text <> dr("MassX") Then Return False
        If MassY.Text <> dr("MassY") Then Return False
        If MassZ.Text <> dr("MassZ") Then Return False
        If Gears.Text <> dr("Gears") Then Return False
        If MaximumVelocity.Text <> dr("MaximumVelocity") Then Return False
        If EngineAcceleration.Text <> dr("EngineAcceleration") Then Return False
        ' DriveType, EngineType and both light fields are compared against the stored value after
        ' it passes through xF.Parse_VC_VehicleOther, not against the raw stored value.
        If DriveType.Text <> xF.Parse_VC_VehicleOther("DriveType", dr("DriveType")) Then Return False
        If EngineType.Text <> xF.Parse_VC_VehicleOther("EngineType", dr("EngineType")) Then Return False
        If TractionMultiplier.Text <> dr("TractionMultiplier") Then Return False
        If TractionLoss.Text <> dr("TractionLoss") Then Return False
        If TractionBias.Text <> dr("TractionBias") Then Return False
        If SteeringLock.Text <> dr("SteeringLock") Then Return False
        If SuspensionForceLevel.Text <> dr("SuspensionForceLevel") Then Return False
        If SuspensionDampingLevel.Text <> dr("SuspensionDampingLevel") Then Return False
        If SuspensionUpperLimit.Text <> dr("SuspensionUpperLimit") Then Return False
        If SuspensionLowerLimit.Text <> dr("SuspensionLowerLimit") Then Return False
        If SuspensionBias.Text <> dr("SuspensionBias") Then Return False
        If SuspensionAntidiveMultiplier.Text <> dr("SuspensionAntidiveMultiplier") Then Return False
        If BrakeDeceleration.Text <> dr("BrakeDeceleration") Then Return False
        If BrakeBias.Text <> dr("BrakeBias") Then Return False
        ' ABS is stored as 0 or 1. A checked box fails against 0 and an unchecked box fails
        ' against 1, so a stored value other than 0 or 1 never causes a mismatch.
        If ABS.Checked = True And dr("ABS") = 0 Then Return False
        If ABS.Checked = False And dr("ABS") = 1 Then Return False
        If CollisionDamageMultiplier.Text <> dr("CollisionDamageMultiplier") Then Return False
        If MonetaryValue.Text <> dr("MonetaryValue") Then Return False
        If FrontLights.Text <> xF.Parse_VC_VehicleOther("FrontLights", dr("FrontLights")) Then Return False
        If RearLights.Text <> xF.Parse_VC_VehicleOther("RearLights", dr("RearLights")) Then Return False
        If Flags.Text <> dr("Flags") Then Return False
        Return True
    End Function

    Public Sub Load_VehicleData(ByVal VehicleName As String)
        Dim strColName As String
        Dim arrDR As DataRow()
        Dim DR As DataRow

        ' The vehicle must match exactly one row. Both zero and several matches are reported to
        ' the user and leave the form as it was.
        arrDR = xD.dbHandlingVC.dtAllVehicles.Select("Vehicle = '" & Replace(VehicleName, "'", "''") & "'")
        If arrDR.Length > 1 Then MsgBox("Duplicate vehicle identifiers found, cannot load", MsgBoxStyle.Critical) : Exit Sub
        If arrDR.Length = 0 Then MsgBox("No vehicle identifier found, cannot load", MsgBoxStyle.Critical) : Exit Sub

        DR = arrDR(0)
        txtNotes.Text = ""


        Dim c As Control
        ' Each column of the table needs a control of the same name, because Find(...)(0) throws
        ' when none exists.
        For i As Integer = 0 To DR.Table.Columns.Count - 1
            strColName = DR.Table.Columns(i).ColumnName
            c = Me.Controls.Find(strColName, True)(0)
            If strColName = "ABS" Then
                Dim val = xF.Parse_VC_VehicleOther(strColName, DR(strColName))
                ' The checkbox changes only on "Yes" or "No". Any other parsed value leaves its
                ' current state.
                If val = "Yes" Then ABS.Checked = True Else If val = "No" Then ABS.Checked = False
            Else
                c.Text = xF.Parse_VC_VehicleOther(strColName, DR(strColName))
            End If
        Next
        ' FormLoaded is left False here. The caller sets it back to True once the load is done.
        FormLoaded = False
        ' This call must follow the loop, because Flags.Text is only filled in by the column whose
        ' name is Flags.
        xF.Load_Flags_VC(Flags.Text, lstFlags)
    End Sub

    Private Sub Load_SavedSettings()
        Dim arrDR As DataRow()
        Dim DR As DataRow

        ' Fills the combo and the list with this vehicle's saved settings. The vehicle is taken
        ' from Vehicle.Text, so Load_VehicleData has to run first.
        arrDR = xD.dbSavedSettingsVC.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "'")

        cmbSettings.Items.Clear()
        cmbSettings.BeginUpdate()
        ' Clearing the text means that a non-empty Text at the later check can only come from a
        ' match found below.
        cmbSettings.Text = ""

        lstSettings.BeginUpdate()
        lstSettings.Items.Clear()

        Dim LVI As ListViewItem
        For i As Integer = 0 To arrDR.Length - 1 Step 1
            LVI = New ListViewItem
            cmbSettings.Items.Add(arrDR(i)("SettingName"))
            LVI.Text = arrDR(i)("SettingName")
            LVI.SubItems.Add(arrDR(i)("SettingDescription"))
            LVI.ImageIndex = 0
            lstSettings.Items.Add(LVI)
        Next
        lstSettings.EndUpdate()
        cmbSettings.EndUpdate()

        ' The combo is disabled when the vehicle has no saved settings.
        If cmbSettings.Items.Count = 0 Then
            cmbSettings.Enabled = False
        Else
            cmbSettings.Enabled = True
            For i As Integer = 0 To cmbSettings.Items.Count - 1
                ' Picks the first setting, in table order, whose values equal the current form
                ' values. If none match, nothing is selected.
                If CompareCurrent_ToSavedSettings(cmbSettings.Items(i)) Then cmbSettings.SelectedIndex = i : Exit For
            Next
            ' With no match, txtNotes keeps whatever it already held. Otherwise the notes come
            ' from the matched row.
            If cmbSettings.Text <> "" Then DR = xD.dbSavedSettingsVC.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(cmbSettings.Text, "'", "''") & "'")(0) Else Exit Sub
            txtNotes.Text = DR("SettingNotes")
        End If
    End Sub

    Private Sub Load_SelectedSetting(ByVal strSettingName As String)
        Dim strColName As String
        Dim DR As DataRow = xD.dbSavedSettingsVC.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(strSettingName, "'", "''") & "'")(0)

        Dim c As Control
        For i As Integer = 0 To DR.Table.Columns.Count - 1
            strColName = DR.Table.Columns(i).ColumnName
            c = Me.Controls.Find(strColName, True)(0)
            ' The Vehicle, SettingName and SettingDescription columns are skipped, so applying a
            ' setting never changes which vehicle or setting the form shows. SettingNotes is
            ' routed to txtNotes, although Find still needs a control with that name to exist.
            Select Case c.Name
                Case "Vehicle" : 'Do nothing
                Case "SettingName" : 'Do nothing
                Case "SettingDescription" : 'Do nothing
                Case "SettingNotes" : txtNotes.Text = DR("SettingNotes")
                Case Else
                    If strColName = "ABS" Then
                        Dim val = xF.Parse_VC_VehicleOther(strColName, DR(strColName))
                        If val = "Yes" Then ABS.Checked = True Else If val = "No" Then ABS.Checked = False
                    Else
                        c.Text = xF.Parse_VC_VehicleOther(strColName, DR(strColName))
                    End If
            End Select

        Next
        ' FormLoaded is held False only while the flag list is rebuilt from Flags.Text, then set
        ' True, whereas Load_VehicleData leaves it False.
        FormLoaded = False
        xF.Load_Flags_VC(Flags.Text, lstFlags)
        FormLoaded = True
    End Sub

    Private Sub SaveVehicleData_ToDatabase(ByRef Row As DataRow)
        ' Writes the form values into Row, then accepts the row's changes.
        On Error GoTo Error_Handler

        Dim strColName As String
        Dim c As Control = Nothing
        ' The loop starts at column 1, so the first column of Row is never written.
        For i As Integer = 1 To Row.Table.Columns.Count - 1
            strColName = Row.Table.Columns(i).ColumnName
            ' When Find returns no control, the error jumps to Error_Handler. Columns already
            ' written stay changed in Row.
            c = Controls.Find(strColName, True)(0)
            Select Case strColName
                Case "ABS"
                    Select Case ABS.Checked
                        ' The database keeps ABS as 0 or 1, while the list view shows it as No or
                        ' Yes.
                        Case False : Row(strColName) = 0 'False
                        Case True : Row(strColName) = 1 'True
                    End Select
                Case Else : Row(strColName) = xF.Parse_VC_VehicleOther(strColName, c.Text)
            End Select

        Next
        ' After AcceptChanges the row reports itself as unchanged, so the edit no longer shows up
        ' as a pending change.
        Row.AcceptChanges()

        Exit Sub 'We don't want the error handler running everytime this sub is successful
Error_Handler:
        ' The generic message is used only when Err carries no description.
        If IsNothing(Err.Description) Then
            MsgBox("An error occured while saving data to Primary Database", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Error")
        End If
    End Sub

    Private Sub SaveVehicleData_ToSettings_New()
        ' When this subroutine is run, values are added to the saved-settings table and the table's changes are accepted
        Dim strColName As String
        Dim c As Control
        Dim DR As DataRow
        DR = xD.dbSavedSettingsVC.dtVehicles.NewRow

        Refresh()
        ' Every column is filled from the control of the same name, including Vehicle,
        ' SettingName, SettingDescription and SettingNotes. Text is trimmed before it is stored.
        For i As Integer = 0 To DR.Table.Columns.Count - 1
            strColName = DR.Table.Columns(i).ColumnName
            c = Controls.Find(strColName, True)(0)
            Select Case strColName
                Case "ABS"
                    Select Case ABS.Checked
                        Case False : DR(strColName) = 0 'False
                        Case True : DR(strColName) = 1 'True
                    End Select
                Case Else : DR(strColName) = xF.Parse_VC_VehicleOther(strColName, Trim(c.Text))
            End Select
        Next
        ' The row joins the table only here, after all fields are set. Accepting the whole table
        ' then clears any other pending changes in it as well.
        xD.dbSavedSettingsVC.dtVehicles.Rows.Add(DR)
        DR.AcceptChanges()
        xD.dbSavedSettingsVC.dtVehicles.AcceptChanges()
    End Sub

    Private Sub SaveVehicleData_ToSettings_Replace()
        ' When this subroutine is run, values are saved into the matching saved-settings row and only that row is accepted
        Dim strColName As String
        Dim c As Control
        Dim DR As DataRow

        ' The target row is found by vehicle and trimmed setting name. It must already exist, or
        ' the (0) index throws with no handler here.
        DR = xD.dbSavedSettingsVC.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(Microsoft.VisualBasic.Trim(SettingName.Text), "'", "''") & "'")(0)

        For i As Integer = 0 To DR.Table.Columns.Count - 1
            strColName = DR.Table.Columns(i).ColumnName
            c = Controls.Find(strColName, True)(0)
            Select Case strColName
                Case "ABS"
                    Select Case ABS.Checked
                        Case False : DR(strColName) = 0 'False
                        Case True : DR(strColName) = 1 'True
                    End Select
                Case Else : DR(strColName) = xF.Parse_VC_VehicleOther(strColName, Trim(c.Text))
            End Select
        Next
        DR.AcceptChanges()
    End Sub

    Private Sub SaveVehicleData_ToList(ByRef List As ListView)
        On Error GoTo Error_Handler

        Dim LVI As ListViewItem

        ' An item must be selected in List; otherwise indexing (0) fails and the error handler
        ' reports it.
        LVI = List.SelectedItems(0)
        Dim strColName As String
        Dim c As Control = Nothing
        ' Column 0 is skipped, and every other column header text is used both as a control name
        ' and as a sub-item key. Those sub-items must therefore carry matching names.
        For i As Integer = 1 To List.Columns.Count - 1
            strColName = List.Columns(i).Text
            Select Case strColName
                Case "ABS"
                    Select Case ABS.Checked
                        Case False : LVI.SubItems(strColName).Text = "No" 'False
                        Case True : LVI.SubItems(strColName).Text = "Yes" 'True
                    End Select
                Case Else
                    c = Controls.Find(strColName, True)(0)
                    LVI.SubItems(strColName).Text = xF.Parse_VC_VehicleOther(strColName, xF.Parse_VC_VehicleOther(strColName, c.Text))
            End Select

        Next

        Exit Sub 'We don't want the error handler running everytime this sub is successful
Error_Handler:
        If IsNothing(Err.Description) Then
            MsgBox("An error occured while saving data to Main List", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Error")
        End If
    End Sub

    Private Sub SaveItem_Vehicle_ToImage_New(ByRef VehicleItem As ListViewItem, ByRef Row As DataRow)
        ' When this subroutine is run, the vehicle's line in the handling file image is replaced and 'unsaved changes' is marked

        Dim strNewDataLine As String
        Dim VehicleFound As Boolean

        ' Set Variables
        strNewDataLine = ""
        VehicleFound = False

        ' Create New Data Line for Database
        If VehicleItem.Text.Length < 8 Then strNewDataLine = Row("Vehicle") & vbTab Else strNewDataLine = Row("Vehicle")
        ' "0.0######" keeps at least one decimal and at most seven. For example, 1500 becomes
        ' "1500.0", 0.25 stays "0.25" and 0.123456789 becomes "0.1234568".
        strNewDataLine &= vbTab & Format(Row("Mass"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("DimX"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("DimY"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("DimZ"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("MassX"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("MassY"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("MassZ"), "0.0######")
        ' Fields appear in the order the text line uses, not in table column order.
        ' PercentSubmerged, Gears, the type fields, ABS, MonetaryValue, Flags and the lights are
        ' written without formatting.
        strNewDataLine &= vbTab & Row("PercentSubmerged")
        strNewDataLine &= vbTab & Format(Row("TractionMultiplier"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("TractionLoss"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("TractionBias"), "0.0######")
        strNewDataLine &= vbTab & Row("Gears")
        strNewDataLine &= vbTab & Format(Row("MaximumVelocity"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("EngineAcceleration"), "0.0######")
        strNewDataLine &= vbTab & Row("DriveType")
        strNewDataLine &= vbTab & Row("EngineType")
        strNewDataLine &= vbTab & Format(Row("BrakeDeceleration"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("BrakeBias"), "0.0######")
        strNewDataLine &= vbTab & Row("ABS")
        strNewDataLine &= vbTab & Format(Row("SteeringLock"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("SuspensionForceLevel"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("SuspensionDampingLevel"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("SeatOffsetDistance"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("CollisionDamageMultiplier"), "0.0######")
        strNewDataLine &= vbTab & Row("MonetaryValue")
        strNewDataLine &= vbTab & Format(Row("SuspensionUpperLimit"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("SuspensionLowerLimit"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("SuspensionBias"), "0.0######")
        strNewDataLine &= vbTab & Format(Row("SuspensionAntidiveMultiplier"), "0.0######")
        strNewDataLine &= vbTab & Row("Flags")
        strNewDataLine &= vbTab & Row("FrontLights")
        strNewDataLine &= vbTab & Row("RearLights")


        ' Save Data
        Dim strImageLine As String
        For i As Integer = 0 To xD.dbHandlingVC.dtImage.Rows.Count - 1
            strImageLine = xD.dbHandlingVC.dtImage.Rows(i)(0)
            ' Any image line containing a semicolon is skipped, wherever the semicolon appears.
            If strImageLine.Contains(";") Then Continue For

            ' Only the first line whose parsed identifier equals the item text is replaced.
            If xF.Parse_VC_HandlingID(strImageLine) = VehicleItem.Text Then
                xD.dbHandlingVC.dtImage.Rows(i)(0) = strNewDataLine
                xD.dbHandlingVC.dtImage.AcceptChanges()
                VehicleFound = True
                Exit For
            End If
        Next

        ' If Updated failed, show error, otherwise update file changed notice.
        If Not VehicleFound Then MsgBox("An error occured during data manipulation so vehicle information was NOT changed.", MsgBoxStyle.Critical, "Error") : Exit Sub

        ' The change flag and the save menu are set only after a successful replace. The early
        ' exit above leaves both untouched.
        xS.FileChanged = True
        frmMain.mnuSaveChanges.Enabled = True
    End Sub

#End Region

#Region "Events"

    Private Sub frmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormLoaded = False
        ' An item must be selected in frmMain.lstVehicleData. The vehicle data is loaded before
        ' the saved settings, because the settings lookup reads Vehicle.Text and compares the
        ' loaded field values.
        Call Load_VehicleData(GTA_Setting_Manager.frmMain.lstVehicleData.SelectedItems.Item(0).Text)
        Call Load_SavedSettings()
        Panel_Settings_Save.Height = 0 ' Has to be set after every other value is set
        ' This trigger is raised only after both loads and the panel collapse have finished.
        xS.Triggers.FormLoaded_EditHandlingData = True
    End Sub

    Private Sub frmEditVehicle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cursor = Cursors.WaitCursor
        ' Both settings menu items are unchecked if they are checked. The wait cursor is shown
        ' while these changes are applied.
        If mnuSettings.Checked = True Then mnuSettings.Checked = False
        If mnuSettings_Save.Checked = True Then mnuSettings_Save.Checked = False
        Cursor = Cursors.Default
    End Sub

#End Region

End Class
