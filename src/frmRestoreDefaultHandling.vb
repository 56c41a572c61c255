''' <summary>
''' Restores each vehicle selected in the main form's list to its saved "Default" setting, copying
''' every non-key column from the saved-settings table into the live handling table and refreshing
''' the list's cells as it goes. Shown starts the run and picks one of three near-identical routines
''' by xS.Mode. Each routine works through the selection one vehicle at a time, stepping the
''' progress bar and yielding with DoEvents so that a close or cancel can set the shared Cancel
''' flag. While RestoreInProgress is set, closing the form becomes a cancel request instead. A
''' confirmed cancel rolls back both tables and redraws the touched rows; otherwise the changes are
''' accepted and the file is marked changed, with column-level failures listed in frmErrorBatch.
''' </summary>
Public Class frmRestoreDefaultHandling
    ''' <summary>
    ''' Set by a blocked close or by cmdCancel_Click and read after each vehicle; the Apply routines
    ''' clear it at their start and when the user declines to cancel.
    ''' </summary>
    Public Cancel As Boolean
    ''' <summary>
    ''' True from Shown until the chosen routine returns, and cleared just before a cancelled run
    ''' closes the form so that this close is not vetoed.
    ''' </summary>
    Public RestoreInProgress As Boolean

    Private Sub frmRestoreDefaultHandling_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' During a run the close is vetoed and only recorded as a cancel request, which the loop
        ' picks up after its next DoEvents.
        If Me.RestoreInProgress Then
            Me.Cancel = True
            e.Cancel = True
        End If
    End Sub

    Private Sub frmRestoreDefaultHandling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Restore Default Settings"
        Me.ControlBox = True
        Me.PB.Value = 0
        ' One step per selected vehicle, so the bar reaches the maximum only if no vehicle is
        ' skipped.
        Me.PB.Maximum = frmMain.lstVehicleData.SelectedItems.Count
        Me.PB.Style = ProgressBarStyle.Continuous

        Me.Button1.Visible = False

        ' The wait cursor stays until Shown restores it after the run.
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Public Sub ApplyDefaultSettingsIII()
        ' Clears any request left from an earlier state so the first vehicle is not treated as
        ' cancelled.
        Me.Cancel = False

        Dim dcItem As DataColumn

        Dim liSelected As ListViewItem = Nothing
        Dim drHandling, drSavedDefault As DataRow
        Dim i, j As Integer
        For i = 0 To frmMain.lstVehicleData.SelectedItems.Count - 1
            liSelected = frmMain.lstVehicleData.SelectedItems(i)

            Me.lblStatus.Text = "Restoring vehicle " & (i + 1) & " of " & Me.PB.Maximum & " (" & liSelected.Text & ")"

            ' Quotes in the vehicle name are doubled so the Select filter stays a valid string
            ' literal, e.g. A'B is matched as 'A''B'.
            drHandling = xD.dbHandlingIII.dtAllVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "'")(0)
            ' With no saved Default row, Select returns an empty array and indexing it throws,
            ' which lands in the Catch; the vehicle is then skipped with no progress step.
            Try
                drSavedDefault = xD.dbSavedSettingsIII.dtVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "' AND SettingName = 'Default'")(0)
            Catch ex As Exception
                MsgBox("Vehicle '" & liSelected.Text & "' does not have default settings to apply.", MsgBoxStyle.Exclamation, "Default Settings")
                Continue For
            End Try

            ' Columns are addressed by Caption in both rows and in the list's subitems, so all
            ' three must share the same names.
            For Each dcItem In xD.dbHandlingIII.dtAllVehicles.Columns
                ' The Vehicle column is the lookup key and is never overwritten.
                If dcItem.Caption = "Vehicle" Then
                    Continue For
                End If

                ' A failing copy, such as a missing column or a value the column rejects, is
                ' logged as vehicle, column and message, and that cell's list text is left as it
                ' was.
                Try
                    drHandling(dcItem.Caption) = drSavedDefault(dcItem.Caption)
                Catch ex As Exception
                    Dim liErr As New ListViewItem()
                    liErr.Text = liSelected.Text
                    liErr.SubItems.Add(dcItem.Caption)
                    liErr.SubItems.Add(ex.Message)
                    frmErrorBatch.lstErrors.Items.Add(liErr)

                    Continue For
                End Try

                ' Redraws the list cell from the value now held in the row, formatted per column.
                liSelected.SubItems(dcItem.Caption).Text = xF.Parse_III_VehicleOther(dcItem.Caption, drHandling(dcItem.Caption))
            Next
            xF.SaveVehicleSettings_ToImage_III(liSelected, drHandling)
            ' Only vehicles that reach this point step the bar, so PB.Value counts the vehicles
            ' restored and feeds the final message.
            Me.PB.PerformStep()
            ' Pumps pending messages so a close click or cancel handler can set Cancel before the
            ' check below.
            Application.DoEvents()

            If Me.Cancel Then
                ' Declining resets the flag and carries on with the next vehicle.
                If xF.Ask_RestoreDefaultSettingsCancel() = MsgBoxResult.Yes Then
                    ' Hiding the close box and switching to a marquee bar keep the user from
                    ' closing again while the rollback runs for an unknown length of time.
                    Me.ControlBox = False
                    Me.lblStatus.Text = "Cancelling..."
                    Me.lblStatus.Update()
                    Me.PB.Style = ProgressBarStyle.Marquee
                    ' RejectChanges undoes every change since each table's last AcceptChanges,
                    ' which covers all vehicles restored so far in this run, the current one
                    ' included.
                    xD.dbHandlingIII.dtAllVehicles.RejectChanges()
                    xD.dbHandlingIII.dtImage.RejectChanges()
                    ' Only items 0 to i were redrawn, so only they are refreshed from the
                    ' rolled-back rows; skipped vehicles among them simply get their unchanged
                    ' values again.
                    For j = 0 To i
                        liSelected = frmMain.lstVehicleData.SelectedItems(j)
                        drHandling = xD.dbHandlingIII.dtAllVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "'")(0)
                        For Each dcItem In xD.dbHandlingIII.dtAllVehicles.Columns
                            If dcItem.Caption = "Vehicle" Then
                                Continue For
                            End If

                            liSelected.SubItems(dcItem.Caption).Text = xF.Parse_III_VehicleOther(dcItem.Caption, drHandling(dcItem.Caption))
                        Next
                        Application.DoEvents()
                    Next
                    ' Leaves Cancel True so the block after the loop closes the form instead of
                    ' committing.
                    Exit For
                Else
                    Me.Cancel = False
                End If
            End If
        Next

        If Not Me.Cancel Then
            Me.lblStatus.Text = "Saving Changes..."
            ' Committing both tables makes the restored values the new baseline, so a later
            ' rollback cannot undo them.
            xD.dbHandlingIII.dtAllVehicles.AcceptChanges()
            xD.dbHandlingIII.dtImage.AcceptChanges()
            ' After a complete For loop, VB leaves i at the selected count (3 selected gives i =
            ' 3), and the bar has stepped once per vehicle restored. So a single vehicle restored
            ' is named, as liSelected still holds it; otherwise the restored ones are counted.
            If i = 1 And Me.PB.Value = 1 Then
                Me.lblStatus.Text = "Finished restoring default settings for '" & liSelected.Text & "'"
            Else
                ' Example: three selected where the second has no default gives i = 3 and PB.Value
                ' = 2, so the text reads 2 vehicles.
                Me.lblStatus.Text = "Finished restoring default settings for " & Me.PB.Value & " vehicles."
            End If
            ' Marks the loaded file as changed and enables the main form's save command, since the
            ' restored values are not yet written out.
            xS.FileChanged = True
            frmMain.mnuSaveChanges.Enabled = True
        Else
            ' Cleared first because FormClosing would otherwise veto this Close.
            Me.RestoreInProgress = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the III routine, but against the VC handling, saved-settings and image tables,
    ''' with the VC formatter and image writer.
    ''' </summary>
    Public Sub ApplyDefaultSettingsVC()
        Me.Cancel = False

        Dim dcItem As DataColumn

        Dim liSelected As ListViewItem = Nothing
        Dim drHandling, drSavedDefault As DataRow
        Dim i, j As Integer
        For i = 0 To frmMain.lstVehicleData.SelectedItems.Count - 1
            liSelected = frmMain.lstVehicleData.SelectedItems(i)

            Me.lblStatus.Text = "Restoring vehicle " & (i + 1) & " of " & Me.PB.Maximum & " (" & liSelected.Text & ")"

            drHandling = xD.dbHandlingVC.dtAllVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "'")(0)
            Try
                drSavedDefault = xD.dbSavedSettingsVC.dtVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "' AND SettingName = 'Default'")(0)
            Catch ex As Exception
                MsgBox("Vehicle '" & liSelected.Text & "' does not have default settings to apply.", MsgBoxStyle.Exclamation, "Default Settings")
                Continue For
            End Try

            For Each dcItem In xD.dbHandlingVC.dtAllVehicles.Columns
                If dcItem.Caption = "Vehicle" Then
                    Continue For
                End If

                Try
                    drHandling(dcItem.Caption) = drSavedDefault(dcItem.Caption)
                Catch ex As Exception
                    Dim liErr As New ListViewItem()
                    liErr.Text = liSelected.Text
                    liErr.SubItems.Add(dcItem.Caption)
                    liErr.SubItems.Add(ex.Message)
                    frmErrorBatch.lstErrors.Items.Add(liErr)

                    Continue For
                End Try

                liSelected.SubItems(dcItem.Caption).Text = xF.Parse_VC_VehicleOther(dcItem.Caption, drHandling(dcItem.Caption))
            Next
            xF.SaveVehicleSettings_ToImage_VC(liSelected, drHandling)
            Me.PB.PerformStep()
            Application.DoEvents()

            If Me.Cancel Then
                If xF.Ask_RestoreDefaultSettingsCancel() = MsgBoxResult.Yes Then
                    Me.ControlBox = False
                    Me.lblStatus.Text = "Cancelling..."
                    Me.lblStatus.Update()
                    Me.PB.Style = ProgressBarStyle.Marquee
                    ' Rolls back both VC tables to their last accepted state before the touched
                    ' rows are redrawn.
                    xD.dbHandlingVC.dtAllVehicles.RejectChanges()
                    xD.dbHandlingVC.dtImage.RejectChanges()
                    For j = 0 To i
                        liSelected = frmMain.lstVehicleData.SelectedItems(j)
                        drHandling = xD.dbHandlingVC.dtAllVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "'")(0)
                        For Each dcItem In xD.dbHandlingVC.dtAllVehicles.Columns
                            If dcItem.Caption = "Vehicle" Then
                                Continue For
                            End If

                            liSelected.SubItems(dcItem.Caption).Text = xF.Parse_VC_VehicleOther(dcItem.Caption, drHandling(dcItem.Caption))
                        Next
                        Application.DoEvents()
                    Next
                    Exit For
                Else
                    Me.Cancel = False
                End If
            End If
        Next

        If Not Me.Cancel Then
            Me.lblStatus.Text = "Saving Changes..."
            xD.dbHandlingVC.dtAllVehicles.AcceptChanges()
            xD.dbHandlingVC.dtImage.AcceptChanges()
            ' Same test as in the III routine: only a run over a single selected vehicle that was
            ' restored names it.
            If i = 1 And Me.PB.Value = 1 Then
                Me.lblStatus.Text = "Finished restoring default settings for '" & liSelected.Text & "'"
            Else
                Me.lblStatus.Text = "Finished restoring default settings for " & Me.PB.Value & " vehicles."
            End If
            xS.FileChanged = True
            frmMain.mnuSaveChanges.Enabled = True
        Else
            Me.RestoreInProgress = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same flow again for SA, using the SA tables, formatter and image writer.
    ''' </summary>
    Public Sub ApplyDefaultSettingsSA()
        Me.Cancel = False

        Dim dcItem As DataColumn

        Dim liSelected As ListViewItem = Nothing
        Dim drHandling, drSavedDefault As DataRow
        Dim i, j As Integer
        For i = 0 To frmMain.lstVehicleData.SelectedItems.Count - 1
            liSelected = frmMain.lstVehicleData.SelectedItems(i)

            Me.lblStatus.Text = "Restoring vehicle " & (i + 1) & " of " & Me.PB.Maximum & " (" & liSelected.Text & ")"

            drHandling = xD.dbHandlingSA.dtAllVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "'")(0)
            Try
                drSavedDefault = xD.dbSavedSettingsSA.dtVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "' AND SettingName = 'Default'")(0)
            Catch ex As Exception
                MsgBox("Vehicle '" & liSelected.Text & "' does not have default settings to apply.", MsgBoxStyle.Exclamation, "Default Settings")
                Continue For
            End Try

            For Each dcItem In xD.dbHandlingSA.dtAllVehicles.Columns
                If dcItem.Caption = "Vehicle" Then
                    Continue For
                End If

                Try
                    drHandling(dcItem.Caption) = drSavedDefault(dcItem.Caption)
                Catch ex As Exception
                    Dim liErr As New ListViewItem()
                    liErr.Text = liSelected.Text
                    liErr.SubItems.Add(dcItem.Caption)
                    liErr.SubItems.Add(ex.Message)
                    frmErrorBatch.lstErrors.Items.Add(liErr)

                    Continue For
                End Try

                liSelected.SubItems(dcItem.Caption).Text = xF.Parse_SA_VehicleOther(dcItem.Caption, drHandling(dcItem.Caption))
            Next
            xF.SaveVehicleSettings_ToImage_SA(liSelected, drHandling)
            Me.PB.PerformStep()
            Application.DoEvents()

            If Me.Cancel Then
                If xF.Ask_RestoreDefaultSettingsCancel() = MsgBoxResult.Yes Then
                    Me.ControlBox = False
                    Me.lblStatus.Text = "Cancelling..."
                    Me.lblStatus.Update()
                    Me.PB.Style = ProgressBarStyle.Marquee
                    ' Rolls back both SA tables to their last accepted state before the touched
                    ' rows are redrawn.
                    xD.dbHandlingSA.dtAllVehicles.RejectChanges()
                    xD.dbHandlingSA.dtImage.RejectChanges()
                    For j = 0 To i
                        liSelected = frmMain.lstVehicleData.SelectedItems(j)
                        drHandling = xD.dbHandlingSA.dtAllVehicles.Select("Vehicle = '" & Replace(liSelected.Text, "'", "''") & "'")(0)
                        For Each dcItem In xD.dbHandlingSA.dtAllVehicles.Columns
                            If dcItem.Caption = "Vehicle" Then
                                Continue For
                            End If

                            liSelected.SubItems(dcItem.Caption).Text = xF.Parse_SA_VehicleOther(dcItem.Caption, drHandling(dcItem.Caption))
                        Next
                        Application.DoEvents()
                    Next
                    Exit For
                Else
                    Me.Cancel = False
                End If
            End If
        Next

        If Not Me.Cancel Then
            Me.lblStatus.Text = "Saving Changes..."
            xD.dbHandlingSA.dtAllVehicles.AcceptChanges()
            xD.dbHandlingSA.dtImage.AcceptChanges()
            If i = 1 And Me.PB.Value = 1 Then
                Me.lblStatus.Text = "Finished restoring default settings for '" & liSelected.Text & "'"
            Else
                Me.lblStatus.Text = "Finished restoring default settings for " & Me.PB.Value & " vehicles."
            End If
            xS.FileChanged = True
            frmMain.mnuSaveChanges.Enabled = True
        Else
            Me.RestoreInProgress = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The restore runs from Shown rather than Load so the form and its progress are on screen
    ''' before the long loop starts.
    ''' </summary>
    Private Sub frmRestoreDefaultHandling_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.RestoreInProgress = True

        ' Only these three modes start a restore; any other mode leaves the form open with nothing
        ' done.
        Select Case xS.Mode
            Case GTAMode.III
                Me.ApplyDefaultSettingsIII()
            Case GTAMode.VC
                Me.ApplyDefaultSettingsVC()
            Case GTAMode.SA
                Me.ApplyDefaultSettingsSA()
        End Select

        ' After a completed run the form stays open with the finished message and a normal cursor;
        ' after a confirmed cancel it has already closed.
        Me.RestoreInProgress = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only raises the flag; the loop acts on it once the current vehicle is finished.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cancel = True
    End Sub
End Class
