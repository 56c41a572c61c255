Partial Public Class frmEdit_VC_Handling_Batch
    Dim EditInProgress As Boolean = False

    ''' <summary>
    ''' This is set by the Cancel button and read by SaveVehicles.
    ''' </summary>
    Public Cancel As Boolean


#Region " ControlsLoop Subs "
    ''Resets all textboxes in the settings panel
    Private Sub ClearTextBoxes(ByVal Control As Control)
        Dim item As Control
        For Each item In Control.Controls
            If item.HasChildren Then
                ClearTextBoxes(item)
            Else
                If item.Name = "Vehicle" Or item.Name = "txtNotes" Then
                    Continue For
                End If
                ' The type name must equal "TextBox" exactly, so controls derived from TextBox are
                ' not cleared.
                If item.GetType.Name = "TextBox" Then
                    item.Text = ""
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This only checks textboxes directly inside the group boxes of Panel_AllSettings. A field
    ''' holding only spaces counts as blank.
    ''' </summary>
    Public Function IsBlank() As Boolean

        For j As Integer = 0 To Me.Panel_AllSettings.Controls.Count - 1
            If Me.Panel_AllSettings.Controls(j).GetType.Name = "GroupBox" Then
                For k As Integer = 0 To Me.Panel_AllSettings.Controls(j).Controls.Count - 1
                    Dim item As Control = _
                      Me.Panel_AllSettings.Controls(j).Controls(k)
                    Select Case item.Name
                        Case "Vehicle", "txtNotes"
                            Continue For
                    End Select
                    If item.GetType.Name = "TextBox" Then
                        If Trim(item.Text) <> "" Then
                            Return False
                        End If
                    End If
                Next
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' The checks run in this order: blank form, then missing mode, then each field. The first
    ''' failure stops the check.
    ''' </summary>
    Private Function Verify_VehicleData() As Boolean
        'Save file verification
        'This function checks for errors on the form and either returns "False" and provides notification
        '   or returns "True" for no errors and allows the processing of saved records

        'Check for blank form
        If IsBlank() Then MsgBox("You must change at least one setting.", MsgBoxStyle.Information, "Form Blank") : Return False

        'Checks for empty vehicle mode
        If cmbMode.Text = "" Or cmbMode.SelectedIndex = -1 Then ToolTip1.Active = False : Timer_DeactivateToolTip.Enabled = False : ToolTip1.Active = True : ToolTip1.ToolTipIcon = ToolTipIcon.Info : ToolTip1.ToolTipTitle = "Validation Failed" : ToolTip1.Show("Please choose a mode.", cmbMode.ComboBox) : cmbMode.Focus() : Return False

        For i As Integer = 0 To Me.Panel_AllSettings.Controls.Count - 1
            If Me.Panel_AllSettings.Controls(i).GetType.Name = "GroupBox" Then
                For j As Integer = 0 To Me.Panel_AllSettings.Controls(i).Controls.Count - 1
                    Dim item As Control = _
                       Me.Panel_AllSettings.Controls(i).Controls(j)
                    Select Case item.Name
                        Case "Vehicle", "txtNotes"
                            Continue For
                    End Select
                    If item.GetType.Name = "TextBox" Then
                        'Checks for non-numerical values
                        If IsNumeric(Trim(item.Text)) = False And Trim(item.Text) <> "" Then
                            ' The tooltip is switched off and on and the timer is stopped so each
                            ' new balloon gets its own timeout. ToolTip1 starts inactive, so it
                            ' must be activated before it can show.
                            ToolTip1.Active = False : Timer_DeactivateToolTip.Enabled = False : ToolTip1.Active = True : ToolTip1.ToolTipIcon = ToolTipIcon.Info : ToolTip1.ToolTipTitle = "Validation Failed" : ToolTip1.Show("Please enter a numeric value.", item) : item.Focus() : GoTo ExitWithFalse
                        End If

                        'Checks for zero values in divide 
                        If cmbMode.Text = "Divide Values" And Trim(item.Text) <> "" And Val(item.Text) = 0 Then
                            ToolTip1.Active = False : Timer_DeactivateToolTip.Enabled = False : ToolTip1.Active = True : ToolTip1.ToolTipIcon = ToolTipIcon.Info : ToolTip1.ToolTipTitle = "Invalid Input" : ToolTip1.Show("Cannot divide by zero.", item) : item.Focus() : GoTo ExitWithFalse
                        End If

                    End If
                Next
            End If
        Next

        'If we got this far, the form didn't exit through a 'exitwithfalse' goto so we're valid to save
        Return True

' Reaching this label ends the function with its default value of False.
ExitWithFalse:

    End Function
#End Region

#Region " Control Events "
    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup
        'Restart the timer that deactivates the tooltip
        Timer_DeactivateToolTip.Enabled = False
        ' The timer is disabled and then enabled again so the full interval restarts on every
        ' popup.
        Timer_DeactivateToolTip.Enabled = True
        Timer_DeactivateToolTip.Start()
    End Sub

    ''' <summary>
    ''' The tick fires after the 4000 ms interval and hides the validation balloon.
    ''' </summary>
    Private Sub Timer_DeactivateToolTip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DeactivateToolTip.Tick
        'Sets the tooltip inactive after a specific time interval
        ToolTip1.Active = False
        Timer_DeactivateToolTip.Enabled = False
    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Intercepts the closing event for this form
        If EditInProgress = True Then e.Cancel = True
    End Sub

    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        cmbMode.Focus()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Initialize controls and variables on form load

        'If no mode is selected then select the first one
        If cmbMode.SelectedIndex = -1 Then
            ' Selecting an index raises SelectedIndexChanged, which fills the mode description.
            cmbMode.SelectedIndex = 0
        End If

        'Initialize the lable on the form
        Vehicle.Text = frmMain.lstVehicleData.SelectedItems.Count & " vehicles selected"
    End Sub

    Private Sub SaveVehicles(ByRef List As ListView, ByRef dtAllVehicles As DataTable, ByRef dtImage As DataTable)
        Cancel = False
        EditInProgress = True

        Try
            'Change the form into progress mode
            MenuStrip1.Enabled = False
            ToolStrip1.Cursor = Cursors.Default
            tsbSave.Enabled = False
            tsbClearForm.Enabled = False
            tsbFillForm.Enabled = False
            cmbMode.Enabled = False
            Panel_AllSettings.Enabled = False
            ' Together with the FormClosing check, this stops the form being closed while a pass
            ' is running.
            ControlBox = False
            ' tsbCancel_Click decides what to do from this text, so the strings "Cancel" and
            ' "Close" must match exactly.
            tsbCancel.Text = "Cancel"
            ' This repaints the locked controls before the loop starts.
            Application.DoEvents()

            'Clear the errors form
            frmErrorBatch.lstErrors.Items.Clear()

            'Setup the progress bar
            PB1.Value = 0
            ' There is one step per selected vehicle, because the bar Step is 1.
            PB1.Maximum = List.SelectedItems.Count
            PB1.Style = ProgressBarStyle.Continuous


            For i As Integer = 0 To List.SelectedItems.Count - 1		'Progress bar count and vehicle data

                'Detect "cancel" request pressed
                If Cancel = True Then
                    If xF.Ask_RestoreDefaultSettingsCancel = MsgBoxResult.Yes Then
                        'Make cursor busy while "reverting" is working
                        ToolStrip1.Cursor = Cursors.WaitCursor
                        tsbCancel.Enabled = False
                        lblStatus.Text = "Cancelling..."
                        SB1.Update()
                        PB1.Style = ProgressBarStyle.Marquee

                        'Purge all changes since last commit
                        dtAllVehicles.RejectChanges()
                        dtImage.RejectChanges()

                        'Rewrite the lstVehicle control date back to the original state
                        Dim itm As ListViewItem
                        Dim drwOrig As DataRow
                        Dim col As DataColumn
                        ' The DataTables are already reverted at this point, so this loop only
                        ' rebuilds the list text for vehicles 0 to i, which are the only ones this
                        ' pass could have touched.
                        For k As Integer = 0 To i
                            itm = frmMain.lstVehicleData.SelectedItems.Item(k)
                            ' Single quotes are doubled so a vehicle name with an apostrophe does
                            ' not break the Select filter; (0) throws if no row matches.
                            drwOrig = dtAllVehicles.Select("Vehicle = '" & itm.Text.Replace("'", "''") & "'")(0)
                            'Parse all settings (excluding the Vehicle column)
                            For Each col In dtAllVehicles.Columns
                                If col.Caption = "Vehicle" Then Continue For
                                itm.SubItems(col.Caption).Text = xF.Parse_VC_VehicleOther(col.Caption, drwOrig.Item(col.Caption))
                            Next
                            System.Windows.Forms.Application.DoEvents()
                        Next

                        Exit For
                    Else
                        ' If the user declines to revert, the pass carries on as if Cancel had not
                        ' been pressed.
                        Cancel = False
                        ToolStrip1.Cursor = Cursors.Default
                        tsbCancel.Enabled = True
                    End If
                End If

                'Get the ListViewItem
                Dim itmVehicle As ListViewItem = List.SelectedItems.Item(i)		'Used to get vehicle data info

                'Set the status on the statusbar as each record is processed
                lblStatus.Text = "Editing vehicle " & (i + 1) & " of " & PB1.Maximum & " (" & itmVehicle.Text & ")"

                'Retrieve the source data from the database
                Dim drwAll As DataRow = dtAllVehicles.Select("Vehicle = '" & itmVehicle.Text.Replace("'", "''") & "'")(0)

                For Each col As DataColumn In dtAllVehicles.Columns
                    'col.Caption has the column name.
                    'col.ColumnName is the same name: no caption is set, so Caption defaults to it.

                    'Update data based on the form settings only if the field is numeric
                    'Don't throw an error if not
                    If Me.Controls.Find(col.Caption, True).Length Then
                        ' Blank fields are not numeric, so that column keeps its current value for
                        ' every vehicle.
                        If IsNumeric(Me.Controls.Find(col.Caption, True)(0).Text) Then
                            'Perform the operation on the database
                            Try
                                Select Case cmbMode.Text
                                    Case "Set Values"               'New Value = Input Value
                                        ' The input is rounded to seven decimals and kept to at
                                        ' least one, e.g. 1500 becomes "1500.0" and 0.123456789
                                        ' becomes "0.1234568".
                                        drwAll.Item(col.Caption) = Format(CDbl(Me.Controls.Find(col.Caption, True)(0).Text), "0.0######")
                                    Case "Increase Values"          'New Value = Existing Value + Input Value
                                        drwAll.Item(col.Caption) += Format(CDbl(Me.Controls.Find(col.Caption, True)(0).Text), "0.0######")
                                    Case "Decrease Values"          'New Value = Existing Value - Input Value 
                                        drwAll.Item(col.Caption) -= Format(CDbl(Me.Controls.Find(col.Caption, True)(0).Text), "0.0######")
                                    Case "Multiply Values"          'New Value = Existing Value x Input Value
                                        drwAll.Item(col.Caption) *= Format(CDbl(Me.Controls.Find(col.Caption, True)(0).Text), "0.0######")
                                    Case "Divide Values"            'New Value = Existing Value / Input Value
                                        drwAll.Item(col.Caption) /= Format(CDbl(Me.Controls.Find(col.Caption, True)(0).Text), "0.0######")
                                End Select
                            Catch ex As Exception
                                ' A failed field is logged as vehicle, column and message, and its
                                ' list cell is left unchanged; the other columns of the vehicle
                                ' are still processed.
                                Dim item As New ListViewItem
                                item.Text = itmVehicle.Text
                                item.SubItems.Add(col.Caption)
                                item.SubItems.Add(ex.Message)
                                frmErrorBatch.lstErrors.Items.Add(item)
                                Continue For
                            End Try


                            'Update the line on the display 
                            itmVehicle.SubItems(col.Caption).Text = xF.Parse_VC_VehicleOther(col.Caption, drwAll.Item(col.Caption))

                        End If

                    End If

                Next					'Next column in the data table and corresponding controls

                'Commit everything to image regardless of data changes
                xF.SaveVehicleSettings_ToImage_VC(itmVehicle, drwAll)

                PB1.PerformStep()
                ' This lets the Cancel click run and set the Cancel flag while the loop is
                ' running.
                Application.DoEvents()
            Next 'Next selected item on the form

            ' A finished pass commits, also when Cancel came while its last vehicle was edited (the
            ' bar is then full); only a confirmed revert leaves it uncommitted.
            If Cancel = False Or PB1.Value = PB1.Maximum Then
                'Update status
                lblStatus.Text = "Saving Changes..."
                SB1.Refresh()

                'Commit everything to the database
                dtAllVehicles.AcceptChanges()
                dtImage.AcceptChanges()

                xS.FileChanged = True

                frmMain.mnuSaveChanges.Enabled = True

                'Show editing results if any caught errors are present
                If frmErrorBatch.lstErrors.Items.Count > 0 Then frmErrorBatch.Show()

            End If

            'Reset progress bar and status form
            PB1.Style = ProgressBarStyle.Continuous
            PB1.Value = 0
            lblStatus.Text = "Ready"


        Catch ex As Exception
            MsgBox("The following error has occured" & vbCrLf & "Description: " & ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SaveVehicles")
            dtAllVehicles.RejectChanges()
            dtImage.RejectChanges()

        End Try

        'Unlock form
        MenuStrip1.Enabled = True
        ToolStrip1.Cursor = Cursors.Default
        tsbSave.Enabled = True
        tsbClearForm.Enabled = True
        tsbFillForm.Enabled = True
        cmbMode.Enabled = True
        Panel_AllSettings.Enabled = True
        ControlBox = True
        tsbCancel.Text = "Close"
        tsbCancel.Enabled = True
        EditInProgress = False

    End Sub

    Private Sub tsbFillForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFillForm.Click
        'Fills all textboxes in the settings panel
        Dim Value As String
        Value = InputBox("Enter the value you would like to fill all fields with:", "Fill Values")


        ' If the InputBox is cancelled it returns an empty string, which is not numeric, so the
        ' fields are left unchanged.
        If IsNumeric(Trim(Value)) = False Then
            Exit Sub
        End If

        For i As Integer = 0 To Me.Panel_AllSettings.Controls.Count - 1
            If Me.Panel_AllSettings.Controls(i).GetType.Name = "GroupBox" Then
                For j As Integer = 0 To Me.Panel_AllSettings.Controls(i).Controls.Count - 1
                    Dim item As Control = _
                       Me.Panel_AllSettings.Controls(i).Controls(j)

                    Select Case item.Name
                        Case "Vehicle", "txtNotes"
                            Continue For
                    End Select

                    If item.GetType.Name = "TextBox" Then
                        ' The value is written untrimmed, exactly as it was entered.
                        item.Text = Value
                    End If
                Next
            End If
        Next

    End Sub


    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, tsbSave.Click
        cmdHide.Focus()

        'Verifies data on screen
        If Verify_VehicleData() = False Then Exit Sub

        If xF.Ask_EditMultipleVehicles(cmbMode.Text) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        SaveVehicles(frmMain.lstVehicleData, xD.dbHandlingVC.dtAllVehicles, xD.dbHandlingVC.dtImage)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tsbClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClearForm.Click
        ClearTextBoxes(Me)
    End Sub

    Private Sub tsbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCancel.Click, tsbCancel.Click
        ' Both the menu item and the toolbar button act on the toolbar button's text.
        Select Case tsbCancel.Text
            Case "Cancel"
                Cancel = True
                Exit Sub
            Case "Close"
                Me.Close()
        End Select

    End Sub
    Private Sub cmbMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMode.SelectedIndexChanged
        ' Each text must match an item in cmbMode exactly, or the description is not updated.
        Select Case cmbMode.Text
            Case "Set Values"
                txtNotes.Text = "This is an absolute change! Vehicle difference integrity will be lost for each setting changed using 'Set Values' because there is no opposite to this mode which can exactly undo the changes."
            Case "Increase Values"
                txtNotes.Text = "This is relative change. Vehicle difference integrity will be preserved for each setting changed using 'Increase Values' because the opposite to this mode 'Decrease Values' can exactly undo the changes."
            Case "Decrease Values"
                txtNotes.Text = "This is relative change. Vehicle difference integrity will be preserved for each setting changed using 'Decrease Values' because the opposite to this mode 'Increase Values' can exactly undo the changes."

            Case "Multiply Values"
                txtNotes.Text = "This is relative change. Vehicle difference integrity will be preserved for each setting changed using 'Multiply Values' because the opposite to this mode 'Divide Values' can exactly undo the changes."
            Case "Divide Values"
                txtNotes.Text = "This is relative change. Vehicle difference integrity will be preserved for each setting changed using 'Divide Values' because the opposite to this mode 'Multiply Values' can exactly undo the changes."
        End Select

    End Sub
#End Region

End Class
