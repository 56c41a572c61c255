''' <summary>
''' Lists, adds, edits, deletes, reorders and launches startup programs kept as rows in one of three
''' DataTables, chosen by xS.Mode (III, VC or SA). The ListView is filled from the chosen table
''' sorted by Order. Each ListViewItem's Tag holds its row's ID primary key, which the edit, delete
''' and reorder paths pass to Rows.Find to reach the row again. After an add, edit or move,
''' SaveProgramOrder copies list positions into the Order column and the table is written with its
''' schema to xD.fiGTAStartupDatabase; a delete only writes. Running starts each row whose file
''' exists and whose executable name doesn't match a process that is already running.
''' </summary>
Public Class frmStartupPrograms
    ''' <summary>
    ''' Set to True before each Process.Start and set back to False by TimerWait_Tick.
    ''' </summary>
    Private bWait As Boolean = True
    ''' <summary>
    ''' Size captured when a resize or move begins. ResizeEnd also fires after a plain move, so
    ''' comparing against this tells a real resize from a move.
    ''' </summary>
    Dim pbSize As Size
    Dim pbResizeFromCenter As Boolean
    Private Sub Form_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        pbSize = Me.Size
        pbResizeFromCenter = False
        ' The form counts as centered when Left is within 50 px either side of the centered x, and
        ' Top is between 23 px above and 33 px below the centered y. Example: a 1280-wide working
        ' area and a 600-wide form give a centered Left of 340, so any Left from 290 to 390
        ' counts.
        If Me.Left >= (My.Computer.Screen.WorkingArea.Width - Width) * 0.5 - 50 _
            And Me.Left <= (My.Computer.Screen.WorkingArea.Width - Width) * 0.5 + 50 _
            And Me.Top >= (My.Computer.Screen.WorkingArea.Height - Height) * 0.5 - 23 _
            And Me.Top <= (My.Computer.Screen.WorkingArea.Height - Height) * 0.5 + 33 _
            Then pbResizeFromCenter = True
    End Sub
    Private Sub Form_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' A move that keeps the size never recenters the form; it only gets the clamping below.
        If (Me.Size <> pbSize) Then
            'window has been resized
            'only center it if it was previously centered
            If (pbResizeFromCenter) Then
                Call Me.CenterToScreen()
            End If
        End If
        ' Runs after both moves and resizes, so the form ends up back inside the working area
        ' either way.
        EnsureVisible_Border()
    End Sub
    ''' <summary>
    ''' The right and bottom clamps run before the left and top clamps, so a form larger than the
    ''' screen keeps its left and top edges visible. Example: a 1400-wide form in a 1280-wide area
    ''' first gets Left = -120, then Left = WorkingArea.Left, and the extra width hangs off the
    ''' right.
    ''' </summary>
    Private Sub EnsureVisible_Border()
        'ensure the form is within screen parameters
        If Me.Left + Me.Width > My.Computer.Screen.WorkingArea.Width Then Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        If Me.Top + Me.Height > My.Computer.Screen.WorkingArea.Height Then Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
        If Me.Left < My.Computer.Screen.WorkingArea.Left Then Me.Left = My.Computer.Screen.WorkingArea.Left
        If Me.Top < My.Computer.Screen.WorkingArea.Top Then Me.Top = My.Computer.Screen.WorkingArea.Top
    End Sub
#Region "CreateDatabase"
    ''' <summary>
    ''' Builds an empty startup table with its schema, writes it to strFile and returns it. On any
    ''' failure it shows a message box and returns Nothing, so callers must check for Nothing.
    ''' </summary>
    Public Function CreateDatabase_GTAStartupPrograms(ByVal strFile As String) As DataTable
        Try
            Dim dtStartupPrograms As New DataTable
            With dtStartupPrograms
                Dim dcID As DataColumn
                dtStartupPrograms = New DataTable
                dtStartupPrograms.TableName = "GTAStartupPrograms"

                With dtStartupPrograms.Columns
                    ' ID auto-increments from the DataColumn default seed and is the primary key,
                    ' which lets Rows.Find look rows up by the ID stored in each ListViewItem.Tag.
                    dcID = .Add("ID", Type.GetType("System.Int32"))
                    With dcID
                        .AllowDBNull = False
                        .AutoIncrement = True
                    End With
                    dtStartupPrograms.PrimaryKey = New DataColumn() {dcID}
                    ' Order holds the row's list position as written by SaveProgramOrder; loading
                    ' and running both sort by it.
                    .Add("Order", Type.GetType("System.Int32"))
                    .Add("Title", Type.GetType("System.String"))
                    .Add("FileName", Type.GetType("System.String"))
                    .Add("WorkingDirectory", Type.GetType("System.String"))
                    .Add("Arguments", Type.GetType("System.String"))
                    .Add("ShellExecute", Type.GetType("System.Boolean"))
                    ' Stored as an integer and converted to ProcessWindowStyle when the program is
                    ' launched. AddProgram stores the combo box SelectedIndex, so the combo items
                    ' must be in enum order (Normal, Hidden, Minimized, Maximized).
                    .Add("WindowState", Type.GetType("System.Int32"))
                    .Add("RunDifferentUser", Type.GetType("System.Boolean"))
                    .Add("UserName", Type.GetType("System.String"))
                    .Add("Password", Type.GetType("System.String"))
                    .Add("Notes", Type.GetType("System.String"))
                End With
                ' Makes string comparisons in Select filters on this table ignore case.
                dtStartupPrograms.CaseSensitive = False
                ' Leaves the new empty table with no pending row changes before it is saved.
                dtStartupPrograms.AcceptChanges()
                ' WriteSchema puts the column types and key into the file, so reading it back
                ' restores the same structure.
                dtStartupPrograms.WriteXml(strFile, XmlWriteMode.WriteSchema)
                Return dtStartupPrograms
            End With
        Catch ex As Exception
            Dim strError As String = "Error creating default GTA Startup Programs for '" & strFile & "'"
            MsgBox(strError & vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical, "CreateDatabase_GTAStartupPrograms")
        End Try
        Return Nothing
    End Function
#End Region
    ''' <summary>
    ''' FileName, ShellExecute and WindowState are read without a DBNull check, so a null in any of
    ''' them throws; the Catch then shows a message box and the function returns Nothing. A null
    ''' WorkingDirectory or Arguments leaves that property at its default.
    ''' </summary>
    Public Function GetProcessStartInfo_FromProgramDataRow(ByRef Row As DataRow) As ProcessStartInfo
        Try
            Dim pStartInfo As New ProcessStartInfo
            With pStartInfo
                .FileName = Row("FileName")
                If Not IsDBNull(Row("WorkingDirectory")) Then .WorkingDirectory = Row("WorkingDirectory")
                If Not IsDBNull(Row("Arguments")) Then .Arguments = Row("Arguments")
                .UseShellExecute = Row("ShellExecute")
                ' The stored integer becomes a ProcessWindowStyle; for example, 2 gives Minimized.
                .WindowStyle = Row("WindowState")
            End With
            Return pStartInfo
        Catch ex As Exception
            Dim strError As String = "Error getting process start information for a startup program."
            MsgBox(strError & vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical, "GetProcessStartInfo_FromProgramDataRow")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Starts the rows in the order given; the toolbar handler passes them sorted by Order.
    ''' </summary>
    Public Overloads Function RunStartupPrograms(ByRef drRows() As DataRow) As Boolean
        Try
            Dim drStartupProgram As DataRow
            ' The process list is read once, before the loop, so a program started earlier in this
            ' loop is not in it.
            Dim pProcessList() As Process = Process.GetProcesses
            Dim i As Integer
            For Each drStartupProgram In drRows
                ' Rows whose file doesn't exist on disk are skipped without any message; the list
                ' shows these rows in red.
                If My.Computer.FileSystem.FileExists(drStartupProgram("FileName")) Then
                    Dim bAlreadyRunning As Boolean = False
                    Dim pStartInfo As ProcessStartInfo = GetProcessStartInfo_FromProgramDataRow(drStartupProgram)

                    If Not pStartInfo Is Nothing Then
                        For i = 0 To pProcessList.Length - 1
                            ' The match uses only the file name without its extension. Example:
                            ' "C:\Tools\Trainer.exe" becomes "Trainer", which matches any running
                            ' process named Trainer, whatever its path.
                            If System.IO.Path.GetFileNameWithoutExtension(pStartInfo.FileName) = pProcessList(i).ProcessName Then
                                bAlreadyRunning = True
                                Exit For
                            End If
                        Next
                    End If

                    If Not pStartInfo Is Nothing And bAlreadyRunning = False Then
                        bWait = True
                        ' Each program is started without waiting for it. An exception here jumps
                        ' to the Catch outside the loop, so the rows after it are not started.
                        Process.Start(pStartInfo)
                    End If
                End If
            Next
            pProcessList = Nothing
        Catch ex As Exception
            MsgBox("An error has occurred while running startup programs." & _
                vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical, "GTA Startup Programs")
        End Try
    End Function
    ''' <summary>
    ''' An empty filter selects every row, sorted by Order. The list is rebuilt from scratch each
    ''' time.
    ''' </summary>
    Public Sub Load_GTAStartup(ByRef dtStartupPrograms As DataTable)
        lstStartupPrograms.Items.Clear()
        Dim drStartupProgram As DataRow
        For Each drStartupProgram In dtStartupPrograms.Select("", "Order ASC")
            lstStartupPrograms.Items.Add(DataRowToListItem(drStartupProgram))
        Next
    End Sub
    ''' <summary>
    ''' Builds a new list item. The Tag holds the row ID that the edit, delete and reorder code uses
    ''' to find the row. The item turns red when its file is missing.
    ''' </summary>
    Public Function DataRowToListItem(ByRef drRow As DataRow) As ListViewItem
        Dim liItem As New ListViewItem
        liItem.Tag = drRow("ID")
        liItem.Text = drRow("Title")
        If Not IsDBNull(drRow("FileName")) Then
            liItem.SubItems.Add(drRow("FileName"))
        Else : liItem.SubItems.Add("")
        End If
        If Not My.Computer.FileSystem.FileExists(drRow("FileName")) Then
            liItem.ForeColor = Color.Red
            liItem.ToolTipText = "File not found"
        End If
        Return liItem
    End Function
    ''' <summary>
    ''' Updates an existing item in place. SubItems(1) must already exist, which holds for items
    ''' built by the other overload. Returns False if anything throws.
    ''' </summary>
    Public Function DataRowToListItem(ByRef drRow As DataRow, ByRef lstItem As ListViewItem) As Boolean
        Try
            lstItem.Text = drRow("Title")
            If Not IsDBNull(drRow("FileName")) Then
                lstItem.SubItems(1).Text = drRow("FileName")
            Else : lstItem.SubItems(1).Text = ""
            End If
            ' Color and tooltip are reset in the Else branch because an edited item may have been
            ' red before its path was corrected.
            If Not My.Computer.FileSystem.FileExists(drRow("FileName")) Then
                lstItem.ForeColor = Color.Red
                lstItem.ToolTipText = "File not found"
            Else
                lstItem.ForeColor = Color.Black
                lstItem.ToolTipText = ""
            End If
            Return True
        Catch ex As Exception
            'oh well, guess everything is preset
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Refreshes the button states before any item exists, which disables them, then reloads the
    ''' data and fills the list from the table for the current mode. A mode other than the three
    ''' cases leaves the list empty.
    ''' </summary>
    Private Sub frmStartupPrograms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            lstStartupPrograms_SelectedIndexChanged(Me, Nothing) 'Sets proper enabled state for Edit and Delete buttons

            frmMain.Load_GTAStartupPrograms(xD.fiGTAStartupDatabase.FullName)
            Select Case xS.Mode
                Case GTAMode.III : Load_GTAStartup(xD.dbStartupPrograms.dtStartupPrograms_III)
                Case GTAMode.VC : Load_GTAStartup(xD.dbStartupPrograms.dtStartupPrograms_VC)
                Case GTAMode.SA : Load_GTAStartup(xD.dbStartupPrograms.dtStartupPrograms_SA)
            End Select
            Cursor = Cursors.Default
        Catch ex As Exception
            Dim strError As String = "Error Loading Options"
            MsgBox(strError & vbNewLine & "Description:" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "frmOptions.frmOptions_Load")
            Call xF.LogError(ex, "frmOptions.frmOptions_Load", strError, "The following error has occured")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the shared frmStartupProgram instance, cleared first. A Cancel result adds nothing. On
    ''' OK, a new row is built from the dialog fields, added and saved.
    ''' </summary>
    Private Sub AddProgram(ByRef dtStartupPrograms As DataTable)
        Cursor = Cursors.WaitCursor
        With frmStartupProgram
            .Text = "Add Startup Program"
            .ClearForm()
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                Dim drRowNew As DataRow = dtStartupPrograms.NewRow
                drRowNew.Item("Title") = .txtTitle.Text
                drRowNew.Item("FileName") = .txtFileName.Text
                drRowNew.Item("WorkingDirectory") = .txtWorkingDirectory.Text
                drRowNew.Item("Arguments") = .txtArguments.Text
                drRowNew.Item("ShellExecute") = .cbShellExecute.Checked
                drRowNew.Item("WindowState") = .cmbWindowState.SelectedIndex
                ' The row gets its ID from the auto-increment before the list item is built, so
                ' the item's Tag holds a valid key.
                dtStartupPrograms.Rows.Add(drRowNew)
                dtStartupPrograms.AcceptChanges()
                Try
                    ' The item must be in the list before SaveProgramOrder runs, because Order
                    ' comes from list positions; the new row gets the last index.
                    lstStartupPrograms.Items.Add(DataRowToListItem(drRowNew))
                    SaveProgramOrder(dtStartupPrograms)
                    dtStartupPrograms.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
                Catch ex As Exception
                    MsgBox("Error saving startup programs." & vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical)
                End Try
                Cursor = Cursors.Default
            End If
        End With
    End Sub
    ''' <summary>
    ''' The dialog is filled from the row found by the item's Tag, so Tag must hold an ID present in
    ''' this table. Title, FileName and WorkingDirectory are assigned directly; only Arguments is
    ''' checked for DBNull. Cancel leaves the row unchanged.
    ''' </summary>
    Private Sub EditProgram(ByRef dtStartupPrograms As DataTable, ByRef liProgram As ListViewItem)
        Cursor = Cursors.WaitCursor
        With frmStartupProgram
            Dim drRow = dtStartupPrograms.Rows.Find(liProgram.Tag)
            .Text = "Edit Startup Program"
            .ClearForm()
            .txtTitle.Text = drRow("Title")
            .txtFileName.Text = drRow("FileName")
            .txtWorkingDirectory.Text = drRow("WorkingDirectory")
            If Not IsDBNull(drRow("Arguments")) Then .txtArguments.Text = drRow("Arguments")
            .cbShellExecute.Checked = drRow("ShellExecute")
            .cmbWindowState.SelectedIndex = drRow("WindowState")
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                drRow.Item("Title") = .txtTitle.Text
                drRow.Item("FileName") = .txtFileName.Text
                drRow.Item("WorkingDirectory") = .txtWorkingDirectory.Text
                drRow.Item("Arguments") = .txtArguments.Text
                drRow.Item("ShellExecute") = .cbShellExecute.Checked
                drRow.Item("WindowState") = .cmbWindowState.SelectedIndex
                dtStartupPrograms.AcceptChanges()
                Try
                    ' Refreshes the same list item instead of rebuilding it, so its position and
                    ' Tag stay the same.
                    DataRowToListItem(drRow, liProgram)
                    SaveProgramOrder(dtStartupPrograms)
                    dtStartupPrograms.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
                Catch ex As Exception
                    MsgBox("Error saving startup programs." & vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical)
                End Try
                Cursor = Cursors.Default
            End If
        End With
    End Sub
    ''' <summary>
    ''' Calling AcceptChanges after Delete removes the row from the table. The other rows keep their
    ''' Order values, so gaps can appear: deleting Order 1 from 0, 1, 2 leaves 0, 2, which still
    ''' sorts in the same sequence.
    ''' </summary>
    Private Sub DeleteProgram(ByRef dtStartupPrograms As DataTable, ByRef liProgram As ListViewItem)
        Cursor = Cursors.WaitCursor
        Dim drRow = dtStartupPrograms.Rows.Find(liProgram.Tag)
        drRow.Delete()
        dtStartupPrograms.AcceptChanges()
        liProgram.Remove()
        Try
            dtStartupPrograms.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
        Catch ex As Exception
            MsgBox("Error saving startup programs." & vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical)
        End Try
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Sets each row's Order to its item's current index. Example: after the item at index 2 moves
    ''' up, the two rows involved swap Order values 1 and 2. Every item's Tag must match a row in
    ''' the table.
    ''' </summary>
    Private Sub SaveProgramOrder(ByRef dtStartupPrograms As DataTable)
        Dim liProgram As ListViewItem
        Dim drRow As DataRow
        For Each liProgram In lstStartupPrograms.Items
            drRow = dtStartupPrograms.Rows.Find(liProgram.Tag)
            drRow("Order") = liProgram.Index()
        Next
        dtStartupPrograms.AcceptChanges()
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Setting DialogResult closes the form when it is shown modally.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        Try
        Catch ex As Exception
            Dim strError As String = "An error occured while applying options.  Some changes may not have been saved."
            MsgBox(strError & vbNewLine & "Description:" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "frmOptions.cmdApply_Click")
            Call xF.LogError(ex, "frmOptions.cmdApply_Click", strError, "The following error has occured")
        End Try
        Cursor = Cursors.Default
    End Sub
    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        Cursor = Cursors.WaitCursor
        Select Case xS.Mode
            Case GTAMode.III : Call AddProgram(xD.dbStartupPrograms.dtStartupPrograms_III)
            Case GTAMode.VC : Call AddProgram(xD.dbStartupPrograms.dtStartupPrograms_VC)
            Case GTAMode.SA : Call AddProgram(xD.dbStartupPrograms.dtStartupPrograms_SA)
        End Select
        Cursor = Cursors.Default
    End Sub
    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' Works on exactly one selected item; the Edit button is also disabled otherwise by the
        ' selection handler.
        If lstStartupPrograms.SelectedItems.Count <> 1 Then Exit Sub
        Cursor = Cursors.WaitCursor
        Select Case xS.Mode
            Case GTAMode.III : EditProgram(xD.dbStartupPrograms.dtStartupPrograms_III, lstStartupPrograms.SelectedItems.Item(0))
            Case GTAMode.VC : EditProgram(xD.dbStartupPrograms.dtStartupPrograms_VC, lstStartupPrograms.SelectedItems.Item(0))
            Case GTAMode.SA : EditProgram(xD.dbStartupPrograms.dtStartupPrograms_SA, lstStartupPrograms.SelectedItems.Item(0))
        End Select
        Cursor = Cursors.Default
    End Sub
    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        If lstStartupPrograms.SelectedItems.Count <> 1 Then Exit Sub
        ' A No answer to xF.Ask_DeleteStartupProgram cancels before anything changes.
        If xF.Ask_DeleteStartupProgram = vbNo Then Exit Sub
        Cursor = Cursors.WaitCursor
        Select Case xS.Mode
            Case GTAMode.III : DeleteProgram(xD.dbStartupPrograms.dtStartupPrograms_III, lstStartupPrograms.SelectedItems.Item(0))
            Case GTAMode.VC : DeleteProgram(xD.dbStartupPrograms.dtStartupPrograms_VC, lstStartupPrograms.SelectedItems.Item(0))
            Case GTAMode.SA : DeleteProgram(xD.dbStartupPrograms.dtStartupPrograms_SA, lstStartupPrograms.SelectedItems.Item(0))
        End Select
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Toolbar Run handler. It passes the current mode's rows sorted by Order, so programs start in
    ''' list order.
    ''' </summary>
    Public Overloads Sub RunStartupPrograms(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRun.Click
        Select Case xS.Mode
            Case GTAMode.III : RunStartupPrograms(xD.dbStartupPrograms.dtStartupPrograms_III.Select("", "Order ASC"))
            Case GTAMode.VC : RunStartupPrograms(xD.dbStartupPrograms.dtStartupPrograms_VC.Select("", "Order ASC"))
            Case GTAMode.SA : RunStartupPrograms(xD.dbStartupPrograms.dtStartupPrograms_SA.Select("", "Order ASC"))
        End Select
    End Sub
    Private Sub lstStartupPrograms_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStartupPrograms.GotFocus
        ' The Up and Down buttons depend on whether the list has focus, so a focus change re-runs
        ' the button-state logic.
        lstStartupPrograms_SelectedIndexChanged(Me, Nothing)
    End Sub
    Private Sub lstStartupPrograms_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStartupPrograms.LostFocus
        lstStartupPrograms_SelectedIndexChanged(Me, Nothing)
    End Sub

    ''' <summary>
    ''' With one item selected, Edit and Delete are enabled, Up is enabled unless the item is first,
    ''' and Down is enabled unless it is last. Example: with three items and index 2 selected, Up is
    ''' on and Down is off.
    ''' </summary>
    Private Sub lstStartupPrograms_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStartupPrograms.SelectedIndexChanged
        If lstStartupPrograms.SelectedItems.Count = 1 Then
            tsbEdit.Enabled = True
            tsbDelete.Enabled = True

            'Selected item is not first item
            If Not lstStartupPrograms.SelectedItems(0).Index = 0 Then
                tsbUp.Enabled = True
            Else : tsbUp.Enabled = False
            End If

            'Selected item is not last item
            If Not lstStartupPrograms.SelectedItems(0).Index = lstStartupPrograms.Items.Count - 1 Then
                tsbDown.Enabled = True
            Else : tsbDown.Enabled = False
            End If

        Else
            tsbEdit.Enabled = False
            tsbDelete.Enabled = False
            tsbUp.Enabled = False
            tsbDown.Enabled = False
        End If
        ' This check runs last, so it overrides the Up and Down states set above.
        If lstStartupPrograms.Focused = False Then 'Up and down arrow do not work well when another control has focus
            tsbUp.Enabled = False
            tsbDown.Enabled = False
        End If
    End Sub

    Private Sub tsbUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUp.Click
        If Not lstStartupPrograms.SelectedItems.Count = 1 Then Exit Sub
        Cursor = Cursors.WaitCursor
        Try
            Dim liSelected As ListViewItem = lstStartupPrograms.SelectedItems(0)
            ' At index 0 nothing moves, but the order is still saved and the file is still written
            ' below.
            If Not liSelected.Index = 0 Then
                Dim iIndex As Integer = liSelected.Index
                ' The item is removed before it is inserted one place higher, because a
                ' ListViewItem can't be in the list twice.
                liSelected.Remove()
                lstStartupPrograms.Items.Insert(iIndex - 1, liSelected)
            End If
            Select Case xS.Mode
                Case GTAMode.III : SaveProgramOrder(xD.dbStartupPrograms.dtStartupPrograms_III) : xD.dbStartupPrograms.dtStartupPrograms_III.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
                Case GTAMode.VC : SaveProgramOrder(xD.dbStartupPrograms.dtStartupPrograms_VC) : xD.dbStartupPrograms.dtStartupPrograms_VC.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
                Case GTAMode.SA : SaveProgramOrder(xD.dbStartupPrograms.dtStartupPrograms_SA) : xD.dbStartupPrograms.dtStartupPrograms_SA.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
            End Select

        Catch ex As Exception
            MsgBox("The following error has occured" & vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub tsbDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDown.Click
        If Not lstStartupPrograms.SelectedItems.Count = 1 Then Exit Sub
        Cursor = Cursors.WaitCursor
        Try
            Dim liSelected As ListViewItem = lstStartupPrograms.SelectedItems(0)
            ' Mirrors tsbUp_Click: the last item stays in place, and the order is saved and
            ' written in either case.
            If Not liSelected.Index = lstStartupPrograms.Items.Count - 1 Then
                Dim iIndex As Integer = liSelected.Index
                liSelected.Remove()
                ' Reinserting at the old index + 1 after the removal puts the item one place
                ' lower. Example: the item at 1 goes to 2.
                lstStartupPrograms.Items.Insert(iIndex + 1, liSelected)
            End If
            Select Case xS.Mode
                Case GTAMode.III : SaveProgramOrder(xD.dbStartupPrograms.dtStartupPrograms_III) : xD.dbStartupPrograms.dtStartupPrograms_III.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
                Case GTAMode.VC : SaveProgramOrder(xD.dbStartupPrograms.dtStartupPrograms_VC) : xD.dbStartupPrograms.dtStartupPrograms_VC.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
                Case GTAMode.SA : SaveProgramOrder(xD.dbStartupPrograms.dtStartupPrograms_SA) : xD.dbStartupPrograms.dtStartupPrograms_SA.WriteXml(xD.fiGTAStartupDatabase.FullName, XmlWriteMode.WriteSchema)
            End Select

        Catch ex As Exception
            MsgBox("The following error has occured" & vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub TimerWait_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        bWait = False
    End Sub
End Class
