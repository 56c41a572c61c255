' Moves vehicle handling values between the form's controls and several stores: the all-vehicles
' table, saved named settings, a list view and the text lines of a handling image table. Loading
' and saving walk the columns of a DataRow or ListView and find the control whose Name equals each
' column name, so each such column needs a matching control on the form. ModelFlags and
' HandlingFlags are copied raw, ABS maps to a checkbox, and every other value passes through
' xF.Parse_SA_VehicleOther. Load_SavedSettings preselects the setting that equals the form's
' current values, so it depends on vehicle data already being shown. SaveItem_Vehicle_ToImage_New
' rebuilds one tab-separated line from a row and replaces the matching line in the image table.
Option Explicit On
Partial Public Class frmEdit_SA_Handling
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only if every listed field equals the named saved setting for the current
    ''' vehicle; the first mismatch returns False.
    ''' </summary>
    Private Function CompareCurrent_ToSavedSettings(ByVal strSettingName As String) As Boolean
        ' Single quotes are doubled so names containing apostrophes stay valid in the Select
        ' filter; (0) takes the first match and throws IndexOutOfRangeException when no row
        ' matches.
        Dim drSetting As DataRow = xDeclare.xD.dbSavedSettingsSA.dtVehicles.Select("Vehicle = '" & Replace(Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(strSettingName, "'", "''") & "'")(0)

        ' Mass and TurnMass are compared as numbers through CDbl, so "1500" and "1500.0" count as
        ' equal; the other text fields are compared with the stored value directly.
        If CDbl(Me.Mass.Text) <> drSetting.Item("Mass") Then Return False
        If CDbl(Me.TurnMass.Text) <> drSetting.Item("TurnMass") Then Return False
        If Me.DragMultiplier.Text <> drSetting.Item("DragMultiplier") Then Return False
        If Me.PercentSubmerged.Text <> drSetting.Item("PercentSubmerged") Then Return False
        If Me.SeatOffsetDistance.Text <> drSetting.Item("SeatOffsetDistance") Then Return False
        If Me.MassX.Text <> drSetting.Item("MassX") Then Return False
        If Me.MassY.Text <> drSetting.Item("MassY") Then Return False
        If Me.MassZ.Text <> drSetting.Item("MassZ") Then Return False
        If Me.Gears.Text <> drSetting.Item("Gears") Then Return False
        If Me.MaximumVelocity.Text <> drSetting.Item("MaximumVelocity") Then Return False
        If Me.EngineAcceleration.Text <> drSetting.Item("EngineAcceleration") Then Return False
        If Me.EngineInertia.Text <> drSetting.Item("EngineInertia") Then Return False
        ' The stored value goes through the same Parse_SA_VehicleOther conversion the load methods
        ' use to fill the control, so both sides are in display form.
        If Me.DriveType.Text <> xF.Parse_SA_VehicleOther("DriveType", CStr(drSetting.Item("DriveType"))) Then Return False
        If Me.EngineType.Text <> xF.Parse_SA_VehicleOther("EngineType", CStr(drSetting.Item("EngineType"))) Then Return False
        If Me.TractionMultiplier.Text <> drSetting.Item("TractionMultiplier") Then Return False
        If Me.TractionLoss.Text <> drSetting.Item("TractionLoss") Then Return False
        If Me.TractionBias.Text <> drSetting.Item("TractionBias") Then Return False
        If Me.SteeringLock.Text <> drSetting.Item("SteeringLock") Then Return False
        If Me.SuspensionForceLevel.Text <> drSetting.Item("SuspensionForceLevel") Then Return False
        If Me.SuspensionDampingLevel.Text <> drSetting.Item("SuspensionDampingLevel") Then Return False
        If Me.SuspensionHighSpdComDamp.Text <> drSetting.Item("SuspensionHighSpdComDamp") Then Return False
        If Me.SuspensionUpperLimit.Text <> drSetting.Item("SuspensionUpperLimit") Then Return False
        If Me.SuspensionLowerLimit.Text <> drSetting.Item("SuspensionLowerLimit") Then Return False
        If Me.SuspensionBias.Text <> drSetting.Item("SuspensionBias") Then Return False
        If Me.SuspensionAntidiveMultiplier.Text <> drSetting.Item("SuspensionAntidiveMultiplier") Then Return False
        If Me.BrakeDeceleration.Text <> drSetting.Item("BrakeDeceleration") Then Return False
        If Me.BrakeBias.Text <> drSetting.Item("BrakeBias") Then Return False
        ' ABS is stored as 0 or 1: checked needs 1 and unchecked needs 0; any other stored value
        ' causes no mismatch here.
        If Me.ABS.Checked = True And drSetting.Item("ABS") = 0 Then Return False
        If Me.ABS.Checked = False And drSetting.Item("ABS") = 1 Then Return False
        If Me.CollisionDamageMultiplier.Text <> drSetting.Item("CollisionDamageMultiplier") Then Return False
        If Me.MonetaryValue.Text <> drSetting.Item("MonetaryValue") Then Return False
        If Me.FrontLights.Text <> xF.Parse_SA_VehicleOther("FrontLights", CStr(drSetting.Item("FrontLights"))) Then Return False
        If Me.RearLights.Text <> xF.Parse_SA_VehicleOther("RearLights", CStr(drSetting.Item("RearLights"))) Then Return False
        If Me.ModelFlags.Text <> drSetting.Item("ModelFlags") Then Return False
        If Me.HandlingFlags.Text <> drSetting.Item("HandlingFlags") Then Return False
        If Me.AnimationGroup.Text <> drSetting.Item("AnimationGroup") Then Return False

        Return True
    End Function
    ''' <summary>
    ''' Loads the row with the given identifier from dtAllVehicles into the form's controls, then
    ''' rebuilds the flag list.
    ''' </summary>
    Public Sub Load_VehicleData(ByVal VehicleName As String)
        Dim Matches As DataRow() = xDeclare.xD.dbHandlingSA.dtAllVehicles.Select("Vehicle = '" & Replace(VehicleName, "'", "''") & "'")

        ' Loading goes ahead only when exactly one row matches; duplicates and misses both show a
        ' message and leave the form as it was.
        If Matches.Length > 1 Then
            MsgBox("Duplicate vehicle identifiers found, cannot load", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf Matches.Length = 0 Then
            MsgBox("No vehicle identifier found, cannot load", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim drVehicle As DataRow = Matches(0)
        Dim strColumnName As String
        Dim ctlControl As Control
        Dim iCount As Integer
        Dim Value As Object

        ' Cleared so notes from a previously loaded setting do not remain beside plain vehicle
        ' data.
        txtNotes.Text = ""

        For iCount = 0 To drVehicle.Table.Columns.Count - 1
            strColumnName = drVehicle.Table.Columns.Item(iCount).ColumnName

            ' The True argument searches nested containers as well; indexing (0) throws if a
            ' column has no control of that name, and this method has no error handler.
            ctlControl = Me.Controls.Find(strColumnName, True)(0)

            ' Flag columns are copied without conversion because lstFlags is built from this raw
            ' text afterwards.
            If strColumnName = "ModelFlags" Then
                ctlControl.Text = CStr(drVehicle.Item(strColumnName))
            ElseIf strColumnName = "HandlingFlags" Then
                ctlControl.Text = CStr(drVehicle.Item(strColumnName))
            ElseIf strColumnName = "ABS" Then
                ' ABS is converted to "Yes" or "No"; any other result leaves the checkbox
                ' unchanged.
                Value = xF.Parse_SA_VehicleOther(strColumnName, CStr(drVehicle.Item(strColumnName)))

                If Value = "Yes" Then
                    ABS.Checked = True
                ElseIf Value = "No" Then
                    ABS.Checked = False
                End If
            Else
                ctlControl.Text = CStr(xF.Parse_SA_VehicleOther(strColumnName, CStr(drVehicle.Item(strColumnName))))
            End If
        Next

        ' Both loaders write into the same lstFlags, model flags first and then handling flags,
        ' reading the text just placed in the two flag fields.
        xF.Load_Flags_SA_Model(ModelFlags.Text, lstFlags)
        xF.Load_Flags_SA_Handling(HandlingFlags.Text, lstFlags)
    End Sub

    ''' <summary>
    ''' Fills cmbSettings and lstSettings with the current vehicle's saved settings and selects the
    ''' first one that matches the form.
    ''' </summary>
    Private Sub Load_SavedSettings()
        Dim Settings As DataRow() = xDeclare.xD.dbSavedSettingsSA.dtVehicles.Select("Vehicle = '" & Replace(Me.Vehicle.Text, "'", "''") & "'")
        Dim Index As Integer
        Dim Item As ListViewItem
        Dim drTemp As DataRow

        ' The combo is cleared before BeginUpdate, while the list view is cleared after it.
        cmbSettings.Items.Clear()
        cmbSettings.BeginUpdate()
        cmbSettings.Text = ""

        lstSettings.BeginUpdate()
        lstSettings.Items.Clear()

        ' Each setting is added to both controls in the same order, so an index in the combo
        ' matches the row at that index in the list.
        For Index = 0 To Settings.Length - 1
            Item = New ListViewItem()
            cmbSettings.Items.Add(Settings(Index).Item("SettingName"))
            Item.Text = CStr(Settings(Index).Item("SettingName"))
            Item.SubItems.Add(Settings(Index).Item("SettingDescription"))
            Item.ImageIndex = 0
            lstSettings.Items.Add(Item)
        Next

        lstSettings.EndUpdate()
        cmbSettings.EndUpdate()

        ' With no saved settings the combo is disabled and the notes box is left as it was.
        If cmbSettings.Items.Count = 0 Then
            cmbSettings.Enabled = False
        Else
            cmbSettings.Enabled = True

            ' Each saved setting is compared in turn; the first full match is selected. If none
            ' match, the combo text stays "" and no notes load.
            For Index = 0 To cmbSettings.Items.Count - 1
                If CompareCurrent_ToSavedSettings(CStr(cmbSettings.Items(Index))) Then
                    cmbSettings.SelectedIndex = Index
                    Exit For
                End If
            Next

            If cmbSettings.Text <> "" Then
                ' The selected name is looked up again to fetch its SettingNotes, which the combo
                ' does not hold.
                drTemp = xDeclare.xD.dbSavedSettingsSA.dtVehicles.Select("Vehicle = '" & Replace(Me.Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(cmbSettings.Text, "'", "''") & "'")(0)
                txtNotes.Text = CStr(drTemp.Item("SettingNotes"))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies a saved setting for the current vehicle to the form, skipping its identity columns,
    ''' then rebuilds the flag list.
    ''' </summary>
    Private Sub Load_SelectedSetting(ByVal SettingName As String)
        Dim drSetting As DataRow = xDeclare.xD.dbSavedSettingsSA.dtVehicles.Select("Vehicle = '" & Replace(Me.Vehicle.Text, "'", "''") & "' AND SettingName = '" & Replace(SettingName, "'", "''") & "'")(0)
        Dim Index As Integer
        Dim ColumnName As String
        Dim ctlControl As Control

        ' Errors from here on, including a column with no matching control, jump to ErrTrap;
        ' values already applied stay on the form. The lookup above runs before this and is not
        ' trapped.
        On Error GoTo ErrTrap

        Dim Value As Object

        For Index = 0 To drSetting.Table.Columns.Count - 1
            ColumnName = drSetting.Table.Columns.Item(Index).ColumnName

            ctlControl = Me.Controls.Find(ColumnName, True)(0)

            Select Case ctlControl.Name

                ' The Vehicle, SettingName and SettingDescription columns are skipped, so applying
                ' a setting never changes which vehicle the form shows.
                Case "Vehicle"
                    '   do nothing

                Case "SettingName"
                    '   do nothing

                Case "SettingDescription"
                    '   do nothing

                Case "SettingNotes"
                    ' Notes always go to txtNotes, whatever control the column name found.
                    txtNotes.Text = CStr(drSetting.Item("SettingNotes"))

                Case Else
                    If ColumnName = "ModelFlags" Then
                        ctlControl.Text = CStr(drSetting.Item(ColumnName))

                    ElseIf ColumnName = "HandlingFlags" Then
                        ctlControl.Text = CStr(drSetting.Item(ColumnName))

                    ElseIf ColumnName = "ABS" Then
                        Value = xF.Parse_SA_VehicleOther(ColumnName, CStr(drSetting.Item(ColumnName)))

                        If Value = "Yes" Then
                            ABS.Checked = True
                        ElseIf Value = "No" Then
                            ABS.Checked = False
                        End If
                    Else
                        ctlControl.Text = CStr(xF.Parse_SA_VehicleOther(ColumnName, CStr(drSetting.Item(ColumnName))))
                    End If
            End Select
        Next

        ' FormLoaded is held False while lstFlags is rebuilt from the new flag text, then set back
        ' to True.
        FormLoaded = False
        xF.Load_Flags_SA_Model(ModelFlags.Text, lstFlags)
        xF.Load_Flags_SA_Handling(HandlingFlags.Text, lstFlags)
        FormLoaded = True

        Exit Sub

ErrTrap:
        MsgBox("An error occured while loading this setting", MsgBoxStyle.Critical, "Setting Error")

    End Sub

    ''' <summary>
    ''' Copies the form's values into the selected item of List, one subitem per column header.
    ''' </summary>
    Private Sub SaveVehicleData_ToList(ByRef List As ListView)
        On Error GoTo ErrTrap

        ' Needs a selected item; with none, SelectedItems.Item(0) raises an error that ErrTrap
        ' reports.
        Dim Current As ListViewItem = List.SelectedItems.Item(0)
        Dim ColumnName As String
        Dim Index As Integer

        ' Starts at 1, so column 0, the item's own text, is never overwritten; subitems are looked
        ' up by the header text as their key.
        For Index = 1 To List.Columns.Count - 1
            ColumnName = List.Columns.Item(Index).Text

            If ColumnName = "ModelFlags" Then
                Current.SubItems.Item(ColumnName).Text = Me.Controls.Find(ColumnName, True)(0).Text

            ElseIf ColumnName = "HandlingFlags" Then
                Current.SubItems.Item(ColumnName).Text = Me.Controls.Find(ColumnName, True)(0).Text

            ElseIf ColumnName = "ABS" Then
                ' The list shows ABS as "Yes" or "No", while the database stores it as 1 or 0.
                Select Case ABS.Checked
                    Case False
                        Current.SubItems.Item(ColumnName).Text = "No"
                    Case True
                        Current.SubItems.Item(ColumnName).Text = "Yes"
                End Select
            Else
                Current.SubItems.Item(ColumnName).Text = CStr(xF.Parse_SA_VehicleOther(ColumnName, xF.Parse_SA_VehicleOther(ColumnName, Me.Controls.Find(ColumnName, True)(0).Text)))
            End If
        Next

        Exit Sub

ErrTrap:
        ' Shows a generic message when Err.Description is Nothing, otherwise the error number and
        ' description.
        If IsNothing(Err.Description) = True Then
            MsgBox("An error occured while saving data to Main List", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Error")
        End If
    End Sub
    ''' <summary>
    ''' Writes the form's values into Row in the storage form used by the database and marks the row
    ''' unchanged.
    ''' </summary>
    Private Sub SaveVehicleData_ToDatabase(ByRef Row As DataRow)
        On Error GoTo ErrTrap

        Dim ColumnName As String
        Dim Index As Integer
        Dim ctlControl As Control

        ' Starts at 1, so column 0 of the row is never written.
        For Index = 1 To Row.Table.Columns.Count - 1
            ColumnName = Row.Table.Columns.Item(Index).ColumnName

            ctlControl = Me.Controls.Find(ColumnName, True)(0)

            If ColumnName = "ModelFlags" Then
                Row.Item(ColumnName) = ctlControl.Text

            ElseIf ColumnName = "HandlingFlags" Then
                Row.Item(ColumnName) = ctlControl.Text

            ElseIf ColumnName = "ABS" Then
                Select Case ABS.Checked
                    Case False
                        ' ABS is stored as 0 or 1, the same encoding
                        ' CompareCurrent_ToSavedSettings checks.
                        Row.Item(ColumnName) = 0
                    Case True
                        Row.Item(ColumnName) = 1
                End Select
            Else
                ' Control text passes through Parse_SA_VehicleOther, the same call the loaders
                ' apply to stored values, to produce the value written to the row.
                Row.Item(ColumnName) = xF.Parse_SA_VehicleOther(ColumnName, ctlControl.Text)
            End If
        Next

        ' AcceptChanges leaves the row marked unchanged, so this edit shows as no pending change
        ' in the table's change tracking.
        Row.AcceptChanges()

        Exit Sub

ErrTrap:
        If IsNothing(Err.Description) = True Then
            MsgBox("An error occured while saving data to Primary Database", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Error")
        End If
    End Sub

    ''' <summary>
    ''' Builds one tab-separated handling line from Row and replaces the image line whose identifier
    ''' equals VehicleItem.Text.
    ''' </summary>
    Private Sub SaveItem_Vehicle_ToImage_New(ByRef VehicleItem As ListViewItem, ByRef Row As DataRow)
        Dim strValue As String = ""
        Dim CurrentLine As String
        Dim UpdatedOK As Boolean = False

        ' Names shorter than 8 characters get an extra tab so the next field lines up with longer
        ' names, for example "BUS" plus two tabs against an 8-character name plus one tab.
        If VehicleItem.Text.Length < 8 Then
            strValue = Row.Item("Vehicle") & vbTab
        Else
            strValue = CStr(Row.Item("Vehicle"))
        End If

        ' The field order here defines the layout of the written line. "0.0######" keeps at least
        ' one and at most seven decimals: 1500 becomes "1500.0" and 0.25 stays "0.25".
        strValue = strValue & vbTab & Format(Row.Item("Mass"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("TurnMass"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("DragMultiplier"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("MassX"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("MassY"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("MassZ"), "0.0######")
        ' PercentSubmerged, Gears, DriveType, EngineType, ABS, MonetaryValue, the flags, lights
        ' and AnimationGroup are written as stored, without number formatting.
        strValue = strValue & vbTab & Row.Item("PercentSubmerged")
        strValue = strValue & vbTab & Format(Row.Item("TractionMultiplier"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("TractionLoss"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("TractionBias"), "0.0######")
        strValue = strValue & vbTab & Row.Item("Gears")
        strValue = strValue & vbTab & Format(Row.Item("MaximumVelocity"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("EngineAcceleration"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("EngineInertia"), "0.0######")
        strValue = strValue & vbTab & Row.Item("DriveType")
        strValue = strValue & vbTab & Row.Item("EngineType")
        strValue = strValue & vbTab & Format(Row.Item("BrakeDeceleration"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("BrakeBias"), "0.0######")
        strValue = strValue & vbTab & Row.Item("ABS")
        strValue = strValue & vbTab & Format(Row.Item("SteeringLock"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("SuspensionForceLevel"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("SuspensionDampingLevel"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("SuspensionHighSpdComDamp"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("SuspensionUpperLimit"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("SuspensionLowerLimit"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("SuspensionBias"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("SuspensionAntidiveMultiplier"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("SeatOffsetDistance"), "0.0######")
        strValue = strValue & vbTab & Format(Row.Item("CollisionDamageMultiplier"), "0.0######")
        strValue = strValue & vbTab & Row.Item("MonetaryValue")
        strValue = strValue & vbTab & Row.Item("ModelFlags")
        strValue = strValue & vbTab & Row.Item("HandlingFlags")
        strValue = strValue & vbTab & Row.Item("FrontLights")
        strValue = strValue & vbTab & Row.Item("RearLights")
        strValue = strValue & vbTab & Row.Item("AnimationGroup")

        Dim Index As Integer

        For Index = 0 To xDeclare.xD.dbHandlingSA.dtImage.Rows.Count - 1
            CurrentLine = CStr(xDeclare.xD.dbHandlingSA.dtImage.Rows.Item(Index).Item(0))

            ' Any line containing a semicolon is skipped and can never be replaced.
            If CurrentLine.Contains(";") Then Continue For

            ' Only the first line whose parsed identifier equals the item text is replaced; Exit
            ' For stops the search there.
            If xF.Parse_SA_HandlingID(CurrentLine) = VehicleItem.Text Then
                xDeclare.xD.dbHandlingSA.dtImage.Rows(Index).Item(0) = strValue
                xDeclare.xD.dbHandlingSA.dtImage.AcceptChanges()
                UpdatedOK = True

                Exit For
            End If
        Next

        ' With no matching line the image stays unchanged and only an error message is shown.
        If UpdatedOK = False Then
            MsgBox("An error occured during data manipulation so vehicle information was NOT changed.", MsgBoxStyle.Critical, "Error")
        Else
            ' Marks the file as changed and enables the save menu on the main form, so the
            ' replaced line can be written out.
            xDeclare.xS.FileChanged = True
            frmMain.mnuSaveChanges.Enabled = True
        End If
    End Sub

End Class
