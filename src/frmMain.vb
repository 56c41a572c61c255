' Runs the main window of a handling editor for three game editions (III, Vice City, San Andreas).
' It loads a game folder's data\handling.cfg into shared data tables and shows them in
' lstVehicleData. The open, close, save and play commands work through the shared state in
' xDeclare: FileOpen and FileChanged decide which menus are enabled and when to ask about unsaved
' edits, and xS.Mode chooses which edition's tables are used. Open_GTA must run after dirGTA and
' fiHandlingFile are set and after Close_GTA has emptied the previous tables. Searches colour
' matching rows blue and then re-apply the last column sort.
Imports System.IO
Imports Microsoft.Win32
Public Class frmMain
    ''' <summary>
    ''' Column index and direction of the last header click, kept so that loading and searching can
    ''' re-sort the list the same way.
    ''' </summary>
    Private LastColumnSort As Integer = 0
    Private LastColumnOrder As System.Windows.Forms.SortOrder = SortOrder.Ascending
#Region "Vars"
    ''' <summary>
    ''' Window size when a drag-resize starts; ResizeEnd compares against it to tell a real resize
    ''' from a plain move.
    ''' </summary>
    Private pbSize As System.Drawing.Size
    ''' <summary>
    ''' Set when a resize starts while the window is close to screen centre, so the window is
    ''' centred again afterwards.
    ''' </summary>
    Private pbResizeFromCenter As Boolean
#End Region

#Region "Resize/Move/Position"
    ''' <summary>
    ''' Records the starting size and decides whether the window counts as centred before the user
    ''' drags.
    ''' </summary>
    Private Sub Form_ResizeBegin(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        pbSize = Me.Size
        pbResizeFromCenter = False

        'is form (nearly) centered on the screen
        If (Me.Left >= (My.Computer.Screen.WorkingArea.Width - Me.Width) * 0.5 - 50 And Me.Left <= (My.Computer.Screen.WorkingArea.Width - Me.Width) * 0.5 + 50) And _
            (Me.Top >= (My.Computer.Screen.WorkingArea.Height - Me.Height) * 0.5 - 23 And Me.Top <= (My.Computer.Screen.WorkingArea.Height - Me.Height) * 0.5 + 33) Then
            pbResizeFromCenter = True
        End If
    End Sub

    Private Sub Form_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' A pure move leaves the size unchanged, so only a real resize of a centred window
        ' re-centres it.
        If pbSize <> Me.Size AndAlso pbResizeFromCenter Then
            'just center it again, hard to resize form and keep it center...
            Me.CenterToScreen()
        End If

        EnsureVisible_Border()
    End Sub

    ''' <summary>
    ''' Pulls the window back inside the working area after a resize or move.
    ''' </summary>
    Private Sub EnsureVisible_Border()
        'are we still visible
        If (Me.Left + Me.Width) > My.Computer.Screen.WorkingArea.Width Then
            ' The far-edge checks measure against the working area's width and height.
            Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If

        If (Me.Top + Me.Height) > My.Computer.Screen.WorkingArea.Height Then
            Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
        End If

        'move there using more margin of error
        If Me.Left < My.Computer.Screen.WorkingArea.Left Then
            Me.Left = My.Computer.Screen.WorkingArea.Left
        End If

        If Me.Top < My.Computer.Screen.WorkingArea.Top Then
            Me.Top = My.Computer.Screen.WorkingArea.Top
        End If
    End Sub
#End Region

#Region "File Actions"
    ''' <summary>
    ''' Every menu and list state depends only on FileOpen and FileChanged, so call this after
    ''' either flag changes.
    ''' </summary>
    Sub Validate_FileStatus()
        'check to see if a file is open and whether it has changed
        If xDeclare.xS.FileOpen = False Then
            ToolStrip_ActionMenu.Enabled = False
            mnuSaveChanges.Enabled = False
            mnuCloseDatabase.Enabled = False
            lstVehicleData.Enabled = False
            tsbMode.Visible = False
            OptionsToolStripMenuItem.Enabled = False
        Else
            ToolStrip_ActionMenu.Enabled = True
            If xDeclare.xS.FileChanged Then
                ' Only the menu item is set; mnuSaveChanges_EnabledChanged copies the state to the
                ' toolbar button.
                mnuSaveChanges.Enabled = True
            Else
                mnuSaveChanges.Enabled = False
            End If

            mnuCloseDatabase.Enabled = True
            lstVehicleData.Enabled = True
            tsbMode.Visible = True
            OptionsToolStripMenuItem.Enabled = True
        End If
    End Sub

    Sub Open_GTA()
        ' Shown before it is filled: under Mono a list filled while hidden keeps a blank header that
        ' takes no clicks.
        lstVehicleData.Visible = True

        'Automatically detects the version of GTA 
        If xF.Verify_III_ConfigFile(xDeclare.xD.fiHandlingFile.FullName) Then 'Is this handling a GTA III File?
            ' The mode is set before Load_GTAStartupPrograms, which picks its table from
            ' xDeclare.xS.Mode.
            xF.SetMode(GTAMode.III)
            ' Saved settings and startup-program databases are kept per edition beside the
            ' application, not in the game folder.
            xDeclare.xD.fiSavedSettings = My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath & "\GTA3 Settings.veh")
            xDeclare.xD.fiGTAStartupDatabase = My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath & "\GTA3 Startup.gsm")

            lblDatabase.Text = "Loading GTA III..."
            ' Refreshing the status bar paints the loading text before the slow load blocks the UI
            ' thread.
            SB1.Refresh()

            xDeclare.xD.GTAexe = xDeclare.xD.dirGTA & "\gta3.exe"

            ' Remembers the folder in the registry; mnuOpenDatabase_Click uses this value as a
            ' fallback starting folder.
            xDeclare.xS.RegSettings.SetValue("CurrentFolder", xDeclare.xD.dirGTA)

            Load_GTAStartupPrograms(xDeclare.xD.fiGTAStartupDatabase.FullName)

            ' The schema is set up before saved settings and handling data are read into it, and
            ' the list is filled last from the loaded data.
            xLoad.Initialize_DatabaseSchema()
            xLoad.Load_SavedSettings_FromFile()
            xF.Load_HandlingDataIII(xDeclare.xD.fiHandlingFile.FullName)
            xF.List_IIIData(lstVehicleData)
        ElseIf xF.Verify_VC_ConfigFile(xDeclare.xD.fiHandlingFile.FullName) Then
            xF.SetMode(GTAMode.VC)
            xDeclare.xD.fiSavedSettings = My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath & "\GTAVC Settings.veh")
            xDeclare.xD.fiGTAStartupDatabase = My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath & "\GTAVC Startup.gsm")

            lblDatabase.Text = "Loading GTA Vice City..."
            SB1.Refresh()

            xDeclare.xD.GTAexe = xDeclare.xD.dirGTA & "\gta-vc.exe"

            xDeclare.xS.RegSettings.SetValue("CurrentFolder", xDeclare.xD.dirGTA)

            Load_GTAStartupPrograms(xDeclare.xD.fiGTAStartupDatabase.FullName)
            xLoad.Initialize_DatabaseSchema()
            xLoad.Load_SavedSettings_FromFile()
            xF.Load_HandlingDataVC(xDeclare.xD.fiHandlingFile.FullName)
            xF.List_VCData(lstVehicleData)
        ElseIf xF.Verify_SA_ConfigFile(xDeclare.xD.fiHandlingFile.FullName) Then
            xF.SetMode(GTAMode.SA)
            xDeclare.xD.fiSavedSettings = My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath & "\GTASA Settings.veh")
            xDeclare.xD.fiGTAStartupDatabase = My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath & "\GTASA Startup.gsm")

            lblDatabase.Text = "Loading GTA San Andreas..."
            SB1.Refresh()

            xDeclare.xD.GTAexe = xDeclare.xD.dirGTA & "\gta_sa.exe"
            xDeclare.xS.RegSettings.SetValue("CurrentFolder", xDeclare.xD.dirGTA)

            Load_GTAStartupPrograms(xDeclare.xD.fiGTAStartupDatabase.FullName)
            xLoad.Initialize_DatabaseSchema()
            xLoad.Load_SavedSettings_FromFile()
            xF.Load_HandlingDataSA(xDeclare.xD.fiHandlingFile.FullName)
            xF.List_SAData(lstVehicleData)
        End If
        ' Assigning a comparer sorts the list once by the last clicked column; any failure is
        ' ignored and the list keeps its load order.
        Try
            lstVehicleData.ListViewItemSorter = New ListViewItemComparer(Me.LastColumnSort, Me.LastColumnOrder)
        Catch ex As Exception

        End Try
        ' Clearing the sorter stops the list from re-sorting itself on later item changes; the
        ' order already applied stays.
        lstVehicleData.ListViewItemSorter = Nothing


        ' A freshly loaded file counts as unchanged until an editor marks it.
        xDeclare.xS.FileOpen = True
        xDeclare.xS.FileChanged = False

        lblDatabase.Text = xDeclare.xD.dirGTA

        Validate_FileStatus()
    End Sub
    ''' <summary>
    ''' Empties the tables of all three editions, whatever edition was loaded, so that the next open
    ''' starts with no rows left over.
    ''' </summary>
    Sub Close_GTA()
        ' Resets search colouring and the results label before the items are removed.
        UnColorList(lstVehicleData, lblResults)
        xDeclare.xD.dbHandlingIII.dtAllVehicles.Rows.Clear()
        xDeclare.xD.dbHandlingIII.dtImage.Rows.Clear()
        xDeclare.xD.dbSavedSettingsIII.dtVehicles.Rows.Clear()

        xDeclare.xD.dbHandlingVC.dtAllVehicles.Rows.Clear()
        xDeclare.xD.dbHandlingVC.dtImage.Rows.Clear()
        xDeclare.xD.dbSavedSettingsVC.dtVehicles.Rows.Clear()

        xDeclare.xD.dbHandlingSA.dtAllVehicles.Rows.Clear()
        xDeclare.xD.dbHandlingSA.dtImage.Rows.Clear()
        xDeclare.xD.dbSavedSettingsSA.dtVehicles.Rows.Clear()

        ' With the file reference cleared, the save path has nothing to write to;
        ' Validate_FileStatus below disables save for that reason.
        xDeclare.xD.fiHandlingFile = Nothing
        xDeclare.xD.fiGTAStartupDatabase = Nothing
        xDeclare.xS.FileOpen = False
        xDeclare.xS.FileChanged = False

        lblDatabase.Text = "GTA Not Loaded"
        lstVehicleData.Visible = False
        lstVehicleData.Items.Clear()
        Validate_FileStatus()
        GC.Collect()
        ' Lets pending UI messages run so that the hidden, emptied list repaints before any
        ' following work.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Fills the current edition's startup-program table, either by creating a new database at
    ''' strFile or by reading it back from that XML file.
    ''' </summary>
    Sub Load_GTAStartupPrograms(ByVal strFile As String)
        'check if database already exist

        If xF.ValidateDatabase_GTAStartupPrograms(strFile) = False Then
            'database is missing or not valid
            Select Case xDeclare.xS.Mode
                Case GTAMode.III
                    ' A missing or invalid database is replaced with one created by
                    ' frmStartupPrograms; AcceptChanges marks its rows as unchanged.
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_III = frmStartupPrograms.CreateDatabase_GTAStartupPrograms(strFile)
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_III.AcceptChanges()
                Case GTAMode.VC
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_VC = frmStartupPrograms.CreateDatabase_GTAStartupPrograms(strFile)
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_VC.AcceptChanges()
                Case GTAMode.SA
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_SA = frmStartupPrograms.CreateDatabase_GTAStartupPrograms(strFile)
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_SA.AcceptChanges()
            End Select
        Else
            'read startup programs from database
            Select Case xDeclare.xS.Mode
                Case GTAMode.III
                    ' A new DataTable is made before ReadXml so that rows from an earlier load are
                    ' not merged in.
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_III = New DataTable
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_III.ReadXml(strFile)
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_III.AcceptChanges()
                Case GTAMode.VC
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_VC = New DataTable
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_VC.ReadXml(strFile)
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_VC.AcceptChanges()
                Case GTAMode.SA
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_SA = New DataTable
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_SA.ReadXml(strFile)
                    xDeclare.xD.dbStartupPrograms.dtStartupPrograms_SA.AcceptChanges()

            End Select
        End If

    End Sub
    ''' <summary>
    ''' Adds one "Default" snapshot row per vehicle into dtSavedSettings, copying every vehicle
    ''' column by name, and reports how many were added.
    ''' </summary>
    Sub SaveDefaultSettings(ByRef dtAllVehicles As DataTable, ByRef dtSavedSettings As DataTable)
        Dim Count As Integer = 0
        For Each dr As DataRow In dtAllVehicles.Rows
            ' Vehicles that already have a Default row are skipped, so running this again adds
            ' nothing. Single quotes are doubled for the filter syntax, e.g. O'Neil becomes
            ' 'O''Neil'.
            If dtSavedSettings.Select("Vehicle = '" & dr.Item("Vehicle").ToString.Replace("'", "''") & "' AND SettingName = 'Default'").Length > 0 Then Continue For
            Dim drNew As DataRow = dtSavedSettings.NewRow
            drNew.Item("SettingName") = "Default"
            drNew.Item("SettingDescription") = "Default settings before modified with GTA Setting Manager"
            drNew.Item("SettingNotes") = "Default settings before modified with GTA Setting Manager"
            ' dtSavedSettings must have a column for each caption in dtAllVehicles, or the
            ' assignment fails.
            For Each dc As DataColumn In dtAllVehicles.Columns
                drNew.Item(dc.Caption) = dr.Item(dc.Caption)
            Next
            dtSavedSettings.Rows.Add(drNew)
            Count += 1
        Next
        ' Example: 3 vehicles with 1 already saved gives Count = 2 and a message naming 2
        ' vehicles; when Count is 0 no message is shown.
        dtSavedSettings.AcceptChanges()
        If Count > 0 Then
            ' The splash screen drops out of topmost while the message box is up, so the box is
            ' not hidden behind it.
            frmSplash.TopMost = False
            MsgBox("Default settings have been saved for " & Count & " vehicles.", MsgBoxStyle.Information, "Default Settings")
            frmSplash.TopMost = True
        End If
    End Sub
#End Region

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The splash is shown and painted before the option and data loading that follows.
        frmSplash.Show()
        frmSplash.Refresh()

        Me.Text = My.Application.Info.Title


        ' The loader steps run in a fixed order: initialisation, then options, data variables and
        ' image lists.
        xLoad.Initialize()
        xLoad.Load_Options()
        xLoad.Load_MyDataVariables()
        xLoad.Load_ImageLists()

        ' Without a valid game folder only the menu states are updated and the window opens empty;
        ' the update check runs only after a successful load.
        If xF.Verify_GTA_Installation(xDeclare.xD.dirGTA) = False Then
            Validate_FileStatus()
            xDeclare.xS.AppLoaded = True
        Else
            Open_GTA()
            xDeclare.xS.AppLoaded = True
            Updater.CheckUpdates(0)
        End If
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The splash closes once the main window is actually displayed.
        If frmSplash.Visible = True Then
            frmSplash.Close()
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor

        ' Comparison binds tighter than And, so this reads FileOpen And (FileChanged = True).
        Select Case xDeclare.xS.FileOpen And xDeclare.xS.FileChanged = True
            Case True 'a databse is open and it has changed
                Select Case xF.Ask_SaveOpenFile
                    Case MsgBoxResult.Yes 'save changes
                        mnuSaveChanges_Click(Me, Nothing)
                        ' A failed save leaves the file changed: the window stays open with the edits.
                        If xDeclare.xS.FileChanged Then Me.Cursor = Cursors.Default : e.Cancel = True : Exit Sub
                    ' Cancel keeps the window open. A No answer falls through to Close_GTA, which
                    ' discards the edits.
                    Case MsgBoxResult.Cancel
                        Me.Cursor = Cursors.Default
                        e.Cancel = True
                        Exit Sub
                End Select
        End Select

        Close_GTA()
        Me.Cursor = Cursors.Default
    End Sub


#Region "Dialogs"
    ''' <summary>
    ''' Validates the folder picked in FolderBrowser. Setting e.Cancel keeps the dialog open for
    ''' another choice.
    ''' </summary>
    Private Sub dlgOpen_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgOpen.FileOk
        Me.Cursor = Cursors.WaitCursor

        'Verify this is a GTA directory
        If xF.Verify_GTA_Installation(FolderBrowser.SelectedPath) = False Then
            MsgBox("This is not a valid Grand Theft Auto installation directory.  Ensure you choose the root directory", MsgBoxStyle.Exclamation, "Invalid GTA Installation")
            e.Cancel = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Clearing the cancel flag tells the open flow that a valid choice was made.
        xDeclare.pbCancelOpen = False

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub dlgSave_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgSave.FileOk
        Me.Cursor = Cursors.WaitCursor
        ' Clearing the cancel flag tells the save flow that the dialog was confirmed.
        xDeclare.pbCancelSave = False
    End Sub
#End Region

#Region "Menu Item Clicks"
    ''' <summary>
    ''' Asks about unsaved edits, picks a starting folder, loops the folder dialog until a valid
    ''' installation is chosen or the dialog is cancelled, then reloads from the new folder.
    ''' </summary>
    Private Sub mnuOpenDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenDatabase.Click
        Me.Cursor = Cursors.WaitCursor

        'check for open database
        Select Case xDeclare.xS.FileOpen And xDeclare.xS.FileChanged = True
            Case True 'a databse is open and it has changed
                Select Case xF.Ask_SaveOpenFile
                    Case MsgBoxResult.Yes 'save changes
                        mnuSaveChanges_Click(Me, Nothing)
                        ' The save handler leaves FileChanged set when it fails, so the open is
                        ' abandoned and the edits stay in memory.
                        If xDeclare.xS.FileChanged Then Me.Cursor = Cursors.Default : Exit Sub 'the save failed
                    Case MsgBoxResult.Cancel
                        Me.Cursor = Cursors.Default
                        Exit Sub
                End Select

        End Select
        'go ahead and open the database
        Try
            Dim RegistryFolder As String = ""
            Try
                ' Climbs two parent levels from the San Andreas ExePath value after trimming
                ' quotes; e.g. C:\A\B\C becomes C:\A. Any failure leaves the string empty, which
                ' DirectoryExists rejects.
                RegistryFolder = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.GetParentPath(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Rockstar Games\GTA San Andreas\Installation\", "ExePath", "").ToString.Trim(""""c)))
            Catch ex As Exception

            End Try

            ' The starting folder is chosen in priority order: current game folder, stored
            ' CurrentFolder, the folder found in the installation registry, then Program Files.
            If My.Computer.FileSystem.DirectoryExists(xDeclare.xD.dirGTA) = True Then
                FolderBrowser.SelectedPath = xDeclare.xD.dirGTA
            ElseIf My.Computer.FileSystem.DirectoryExists(xDeclare.xS.RegSettings.GetValue("CurrentFolder")) = True Then
                FolderBrowser.SelectedPath = xDeclare.xS.RegSettings.GetValue("CurrentFolder")
            ElseIf My.Computer.FileSystem.DirectoryExists(RegistryFolder) = True Then
                FolderBrowser.SelectedPath = RegistryFolder
            Else
                FolderBrowser.SelectedPath = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
            End If

        Catch ex As Exception
            ' Any error while choosing a folder falls back to Program Files.
            FolderBrowser.SelectedPath = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        End Try

        ' The dialog is shown again after each invalid choice; only Cancel leaves without changes.
        Do
            Select Case FolderBrowser.ShowDialog
                Case Windows.Forms.DialogResult.Cancel
                    Me.Cursor = Cursors.Default
                    Exit Sub
                Case Windows.Forms.DialogResult.OK
                    'ok, we've got our target directory, now select the handling file and verify it.
                    If xF.Verify_GTA_Installation(FolderBrowser.SelectedPath) = True Then
                        Exit Do
                    Else
                        'This is not a valid GTA installation
                        MsgBox("This is not a valid Grand Theft Auto installation directory.  Ensure you choose the root directory", MsgBoxStyle.Exclamation, "Invalid GTA Installation")
                    End If
                ' Other dialog results end the loop and continue with whatever path is selected.
                Case Else
                    Exit Do
            End Select
        Loop


        Me.Cursor = Cursors.WaitCursor
        ' The old data is cleared before dirGTA and fiHandlingFile are replaced, because Open_GTA
        ' reads both.
        Close_GTA()
        xDeclare.xD.dirGTA = FolderBrowser.SelectedPath
        xDeclare.xD.fiHandlingFile = My.Computer.FileSystem.GetFileInfo(xDeclare.xD.dirGTA & "\data\handling.cfg")
        Open_GTA()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rewrites handling.cfg from column 0 of the current edition's dtImage rows, one line per row,
    ''' after making a one-time backup. FileChanged is cleared only on success, and the close, open
    ''' and close-database handlers check that flag.
    ''' </summary>
    Private Sub mnuSaveChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveChanges.Click, tsbSaveChanges.Click
        On Error GoTo SaveError
        Me.Cursor = Cursors.WaitCursor

        ' Example: ...\data\handling.cfg gives ...\data\handling.bak, written beside the original.
        Dim bak As String = xDeclare.xD.fiHandlingFile.FullName.Replace(xDeclare.xD.fiHandlingFile.Extension, ".bak")

        ' The backup is made only when none exists, so it keeps the first version seen and is
        ' never overwritten by later saves.
        If System.IO.File.Exists(bak) = False Then
            System.IO.File.Copy(xDeclare.xD.fiHandlingFile.FullName, bak)
        End If


        ' False opens the file for overwrite rather than append.
        Dim sw As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(xDeclare.xD.fiHandlingFile.FullName, False)
        Select Case xDeclare.xS.Mode
            Case GTAMode.III
                For i As Integer = 0 To xDeclare.xD.dbHandlingIII.dtImage.Rows.Count - 1
                    sw.WriteLine(xDeclare.xD.dbHandlingIII.dtImage.Rows(i).Item(0))
                Next
            Case GTAMode.VC
                For i As Integer = 0 To xDeclare.xD.dbHandlingVC.dtImage.Rows.Count - 1
                    sw.WriteLine(xDeclare.xD.dbHandlingVC.dtImage.Rows(i).Item(0))
                Next
            Case GTAMode.SA
                For i As Integer = 0 To xDeclare.xD.dbHandlingSA.dtImage.Rows.Count - 1
                    sw.WriteLine(xDeclare.xD.dbHandlingSA.dtImage.Rows(i).Item(0))
                Next
        End Select

        sw.Flush()
        sw.Close()
        ' Reached only when every write succeeded; on error FileChanged stays True.
        xDeclare.xS.FileChanged = False
        mnuSaveChanges.Enabled = False
        Me.Cursor = Cursors.Default
        Exit Sub

SaveError:
        ' A positive Err.Number is shown with its description; otherwise a generic message is
        ' shown.
        Select Case Err.Number
            Case Is > 0
                MsgBox("An error occured while save changes." & vbNewLine & vbNewLine & _
                    "Error Number: " & Err.Number & vbNewLine & _
                    "Error Description:" & vbTab & Err.Description, MsgBoxStyle.Critical, "Error")
            Case Else
                MsgBox("An error occured and the operation did not complete successfully." & vbNewLine & _
                    "Error Number:" & vbTab & "No information is available", MsgBoxStyle.Critical, "Error")
        End Select
        ' The writer is closed even when its flush fails again, so the file is not left open.
        On Error GoTo -1
        On Error Resume Next
        If Not sw Is Nothing Then sw.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuSaveChanges_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSaveChanges.EnabledChanged
        ' Keeps the toolbar save button in step with the menu item, so other code only sets the
        ' menu item.
        tsbSaveChanges.Enabled = mnuSaveChanges.Enabled
    End Sub

    Private Sub mnuSaveDatabaseAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Asks about unsaved edits, unloads the data and forgets the stored folder.
    ''' </summary>
    Private Sub mnuCloseDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloseDatabase.Click
        Me.Cursor = Cursors.WaitCursor
        'check for open database
        Select Case xDeclare.xS.FileOpen And xDeclare.xS.FileChanged = True
            Case True 'a databse is open and it has changed
                Select Case xF.Ask_SaveOpenFile
                    Case MsgBoxResult.Yes 'save changes
                        mnuSaveChanges_Click(Me, Nothing)
                        If xDeclare.xS.FileChanged Then Me.Cursor = Cursors.Default : Exit Sub 'the save failed
                    Case MsgBoxResult.Cancel
                        Me.Cursor = Cursors.Default
                        Exit Sub
                End Select

        End Select
        Close_GTA()
        ' The stored folder is blanked, so the open dialog no longer starts there and falls back
        ' to the next choice.
        xDeclare.xS.RegSettings.SetValue("CurrentFolder", "")
        GC.Collect()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuCenterScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCenterScreen.Click
        Me.CenterToScreen()
    End Sub

    Private Sub mnuCustomize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmDefault.ShowDialog()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Me.Cursor = Cursors.WaitCursor
        frmAbout.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Toolbar Clicks"
    ''' <summary>
    ''' One selected row opens the single-vehicle editor for the current edition and several rows
    ''' open the batch editor; with none selected nothing opens.
    ''' </summary>
    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        Me.Cursor = Cursors.WaitCursor

        Select Case xDeclare.xS.Mode

            Case GTAMode.III
                If lstVehicleData.SelectedItems.Count = 1 Then
                    frmEdit_III_Handling.ShowDialog()
                ElseIf lstVehicleData.SelectedItems.Count > 1 Then
                    frmEdit_III_Handling_Batch.ShowDialog()
                End If
            Case GTAMode.VC
                If lstVehicleData.SelectedItems.Count = 1 Then
                    frmEdit_VC_Handling.ShowDialog()
                ElseIf lstVehicleData.SelectedItems.Count > 1 Then
                    frmEdit_VC_Handling_Batch.ShowDialog()
                End If
            Case GTAMode.SA
                If lstVehicleData.SelectedItems.Count = 1 Then
                    frmEdit_SA_Handling.ShowDialog()
                ElseIf lstVehicleData.SelectedItems.Count > 1 Then
                    frmEdit_SA_Handling_Batch.ShowDialog()
                End If
        End Select


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tsbDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDefault.Click
        ' Nothing happens without a selection or when the user declines the restore question.
        If lstVehicleData.SelectedItems.Count = 0 Then Exit Sub
        If xF.Ask_RestoreDefaultSettings = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        frmRestoreDefaultHandling.ShowDialog()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Optionally saves, checks the game is not already running, runs the edition's startup
    ''' programs in their set order and then launches the game executable from the game folder.
    ''' </summary>
    Private Sub tsbMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMode.Click
        'yes - save changes and play
        'no - play and leave unsaved

        Dim AskRunConfirmation As Boolean = True

        ' AskRunConfirmation is False once the save-before-playing question was asked. That answer then
        ' stands in for the run confirmation below.
        If xDeclare.xS.FileOpen And xDeclare.xS.FileChanged = True Then
            AskRunConfirmation = False
            Select Case xF.Ask_SaveGTABeforePlaying
                ' Yes saves before launching; No launches with the edits unsaved and still in
                ' memory.
                Case MsgBoxResult.Yes 'save changes
                    mnuSaveChanges_Click(Me, Nothing)
                Case MsgBoxResult.Cancel
                    Me.Cursor = Cursors.Default
                    Exit Sub
            End Select
        End If

        If IsGTARunning() = True Then
            MsgBox("GTA is already running", MsgBoxStyle.Exclamation, "GTA Running")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If My.Computer.FileSystem.FileExists(xDeclare.xD.GTAexe) Then
            If AskRunConfirmation = True Then
                If xF.Ask_RunGTA = MsgBoxResult.No Then Exit Sub
            End If

            'RUN GTA NOW
            Select Case xDeclare.xS.Mode
                Case GTAMode.III
                    ' An empty filter returns every startup-program row, sorted by the Order
                    ' column, so the programs start in their configured sequence before the game.
                    frmStartupPrograms.RunStartupPrograms(xDeclare.xD.dbStartupPrograms.dtStartupPrograms_III.Select("", "Order ASC"))
                Case GTAMode.VC
                    frmStartupPrograms.RunStartupPrograms(xDeclare.xD.dbStartupPrograms.dtStartupPrograms_VC.Select("", "Order ASC"))
                Case GTAMode.SA
                    frmStartupPrograms.RunStartupPrograms(xDeclare.xD.dbStartupPrograms.dtStartupPrograms_SA.Select("", "Order ASC"))
            End Select

            Dim GTA As New ProcessStartInfo
            With GTA
                ' Shell execute with the working directory set to the game folder lets the game
                ' find its data files relative to that folder.
                .UseShellExecute = True
                .WorkingDirectory = xDeclare.xD.dirGTA
                .FileName = xDeclare.xD.GTAexe
            End With
            Process.Start(GTA)
        Else
            MsgBox("Can't find file '" & xDeclare.xD.GTAexe & "'", MsgBoxStyle.Exclamation, "Cannot Find File")
        End If
    End Sub

    ''' <summary>
    ''' Reports whether any running process has the game executable's name without extension, e.g.
    ''' ...\gta_sa.exe is matched as gta_sa.
    ''' </summary>
    Function IsGTARunning() As Boolean
        Dim ps() As Process
        Try
            ps = Process.GetProcesses

            For i As Integer = 0 To ps.Length - 1
                If ps(i).ProcessName = Path.GetFileNameWithoutExtension(xDeclare.xD.GTAexe) Then
                    Return True
                End If
            Next

        Catch ex As Exception
            ' If the process list cannot be read, the error is shown and the method reports the
            ' game as not running.
            MsgBox("The following error has occured" & vbNewLine & "Description: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Return False
    End Function

#End Region

#Region "Status and Data"
    Private Sub PB1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB1.VisibleChanged
        ' The status label is shown and hidden together with the progress bar.
        lblStatus.Visible = PB1.Visible
    End Sub
    Private Sub Timer_Memory_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Memory.Tick
        ' Shows the working set in kilobytes with thousands separators, e.g. 52,428,800 bytes is
        ' shown as 51,200 K.
        lblMemory.Text = "Memory Allocation: " & Format(Process.GetCurrentProcess().WorkingSet64 / 1024, "###,###") & " K"
        SB1.Update()
    End Sub
#End Region

#Region "Startup Programs"

#End Region

#Region "List"
    ''' <summary>
    ''' Header-click state used to decide whether a click reverses the current sort or starts a new
    ''' one.
    ''' </summary>
    Dim ColumnSorted As Integer ' Store the index of column being sorted.
    Dim ColumnSortOrder As System.Windows.Forms.SortOrder
    ''' <summary>
    ''' Clicking the same column again flips the direction, and clicking a new column starts
    ''' ascending. Because ColumnSorted starts at 0 and ColumnSortOrder at None, a first click on
    ''' column 0 takes the flip branch and, since the order is not Ascending, lands on Ascending.
    ''' </summary>
    Private Sub lstVehicleData_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstVehicleData.ColumnClick
        Me.Cursor = Cursors.WaitCursor
        If IsNothing(ColumnSorted) Then
            ' No previous column was clicked.
            ColumnSortOrder = SortOrder.Ascending
            ColumnSorted = e.Column
        Else
            ' ColumnSorted stores the 
            ' the index of the column previously 
            ' selected.
            If ColumnSorted = e.Column Then
                ' column that is currently selected
                ' so reverse sort direction
                If ColumnSortOrder = SortOrder.Ascending Then
                    ColumnSortOrder = SortOrder.Descending
                Else
                    ColumnSortOrder = SortOrder.Ascending
                End If
            Else
                ' different column selected 
                ' so start with default sort 
                ' direction, ascending
                ColumnSortOrder = SortOrder.Ascending
                ColumnSorted = e.Column
            End If
        End If

        ' The choice is stored so that Open_GTA and the searches can re-apply it later.
        Me.LastColumnSort = e.Column
        Me.LastColumnOrder = ColumnSortOrder

        ' Replace the current column comparer 
        ' with the new comparer object.
        Me.lstVehicleData.ListViewItemSorter = New ListViewItemComparer(e.Column, ColumnSortOrder)
        ' Reset the ListView control to be 
        ' managed by the Windows control.
        Me.lstVehicleData.ListViewItemSorter = Nothing

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lstVehicleData_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVehicleData.ItemActivate
        ' Double-click or Enter on a row runs the same editor as the toolbar Edit button.
        tsbEdit_Click(Me, Nothing)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuViewOriginalData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewOriginalData.Click
        Me.Cursor = Cursors.WaitCursor

        ' Shown modelessly, so the main list stays usable while it is open.
        frmDefault.Show()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lstVehicleData_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstVehicleData.ItemCheck
    End Sub

    Private Sub lstVehicleData_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles lstVehicleData.ItemMouseHover
    End Sub

    Private Sub lstVehicleData_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVehicleData.MouseEnter
        ' Hovering over the list moves focus to it, except while the find box has focus, so typing
        ' in the search box is not interrupted.
        If txtFind.Focused = False And Me.Focused = True Then
            lstVehicleData.Focus()
        End If
    End Sub

#End Region


    Private Sub HandlingcfgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs the full-text search, then re-sorts by the last column and selects the search text so
    ''' that the next term replaces it.
    ''' </summary>
    Private Sub tsbSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSearch.Click

        Me.Cursor = Cursors.WaitCursor
        SearchList(lstVehicleData, txtFind, lblResults)
        lstVehicleData.ListViewItemSorter = New ListViewItemComparer(Me.LastColumnSort, Me.LastColumnOrder)
        lstVehicleData.ListViewItemSorter = Nothing
        txtFind.SelectAll()
        txtFind.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private LastVehicleSearch As String

    ''' <summary>
    ''' Case-insensitive prefix match on the vehicle name only. Matching rows turn blue, the count
    ''' goes to lblResults, and after re-sorting whichever row is first is selected.
    ''' </summary>
    Private Sub SearchVehicles_ByName(ByRef List As ListView, ByRef txtFindSetting As ToolStripTextBox, ByRef lblResults As ToolStripLabel)
        'uncolor any previous results
        UnColorList(List, lblResults)
        ' A blank or all-space term clears the remembered search and ends after the colouring has
        ' been reset.
        If Trim(txtFindSetting.Text) = "" Then
            txtFindSetting.Focus()
            LastVehicleSearch = ""
            Exit Sub
        End If

        If List.Items.Count = 0 Then Exit Sub

        LastVehicleSearch = Trim(txtFindSetting.Text)
        List.SelectedItems.Clear()
        Dim FoundFirst As Boolean = False
        Dim Results As Integer = 0
        For i As Integer = 0 To List.Items.Count - 1
            If LCase(List.Items.Item(i).Text).StartsWith(LCase(LastVehicleSearch)) Then
                List.Items(i).ForeColor = Color.Blue
                Results += 1
                If FoundFirst = False Then
                    FoundFirst = True
                    ' Painting is suspended only when the first match is found, and the matching
                    ' EndUpdate below runs only in that case.
                    List.BeginUpdate()
                End If
            End If


        Next

        If FoundFirst = True Then
            List.EndUpdate()
            If Results = 1 Then
                lblResults.Text = " 1 Result"
            Else
                lblResults.Text = " " & Results & " Results"
            End If
            Me.Cursor = Cursors.Default
            lstVehicleData.ListViewItemSorter = New ListViewItemComparer(Me.LastColumnSort, Me.LastColumnOrder)
            lstVehicleData.ListViewItemSorter = Nothing
            ' Row 0 is taken after the re-sort, so the selection follows the sort order rather
            ' than the match order.
            List.Items(0).Selected = True
            List.Items(0).EnsureVisible()
        Else
            lblResults.Text = " 0 Results"
        End If

    End Sub

    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.GotFocus
        txtFind.SelectAll()
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        ' Enter runs the full-column search instead of the name-prefix search that typing runs.
        If e.KeyCode = Keys.Enter Then
            SearchList(lstVehicleData, txtFind, lblResults)
            lstVehicleData.ListViewItemSorter = New ListViewItemComparer(Me.LastColumnSort, Me.LastColumnOrder)
            lstVehicleData.ListViewItemSorter = Nothing
            e.Handled = True
        End If
    End Sub

    Private Sub txtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFind.KeyPress
        ' Marking Enter as handled stops the system beep on that key.
        If e.KeyChar = ControlChars.Cr Then 'disable that annoying ding
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Typing runs a live name-prefix search. Text made only of spaces just clears the colouring,
    ''' while fully empty text also re-applies the last sort.
    ''' </summary>
    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        'when the text changes we will immediately clear the last results
        UnColorList(lstVehicleData, lblResults)
        If Trim(txtFind.Text) <> "" Then
            SearchVehicles_ByName(lstVehicleData, txtFind, lblResults)
        Else
            If txtFind.Text = "" Then
                lstVehicleData.ListViewItemSorter = New ListViewItemComparer(Me.LastColumnSort, Me.LastColumnOrder)
                lstVehicleData.ListViewItemSorter = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the results label and resets every row's text colour to black, which removes all
    ''' search marks.
    ''' </summary>
    Private Sub UnColorList(ByRef List As ListView, ByVal lblResults As ToolStripLabel)
        lblResults.Text = ""
        If List.Items.Count = 0 Then Exit Sub
        For i As Integer = 0 To List.Items.Count - 1
            If List.Items(i).ForeColor <> Color.Black Then List.Items(i).ForeColor = Color.Black
        Next
    End Sub

    ''' <summary>
    ''' Last term passed to SearchList, trimmed, or empty when the box was blank.
    ''' </summary>
    Private LastSearch As String

    ''' <summary>
    ''' Case-insensitive substring search over every column. Each matching row turns blue, the first
    ''' marked row is selected and scrolled into view, and the count is reported.
    ''' </summary>
    Private Sub SearchList(ByRef List As ListView, ByRef txtFind As ToolStripTextBox, ByRef lblResults As ToolStripLabel)
        'uncolor any previous results
        UnColorList(List, lblResults)

        If Trim(txtFind.Text) = "" Then
            ' All-space text is emptied so that the box shows nothing was searched.
            txtFind.Text = ""
            txtFind.Focus()
            LastSearch = ""
            Exit Sub
        End If

        If List.Items.Count = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        LastSearch = Trim(txtFind.Text)
        List.SelectedItems.Clear()
        ' Painting is suspended while colours change and resumed after the loop, so each row does
        ' not repaint on its own.
        List.BeginUpdate()

        Dim IsPartofRow As Boolean = False

        Dim itm As ListViewItem
        Dim Results As Integer = 0
        With List
            For i As Integer = 0 To .Items.Count - 1
                For c As Integer = 0 To List.Columns.Count - 1
                    ' Rows with fewer subitems than columns are never matched, because the column
                    ' loop ends before any test.
                    If List.Items(i).SubItems.Count < List.Columns.Count Then Exit For
                    If c = 0 Then 'Main Name
                        ' Both sides are lowercased first, so the binary compare acts
                        ' case-insensitively; e.g. "inf" matches "Infernus".
                        If InStr(LCase(List.Items(i).Text), LCase(LastSearch), CompareMethod.Binary) > 0 Then
                            IsPartofRow = True
                        End If
                    Else 'sub items
                        If InStr(LCase(List.Items(i).SubItems(c).Text), LCase(LastSearch), CompareMethod.Binary) > 0 Then
                            IsPartofRow = True
                        End If
                    End If
                Next

                'item found, so mark it as such
                If IsPartofRow = True Then
                    ' The flag is reset for each matched row, so the next row starts unmarked.
                    IsPartofRow = False
                    itm = List.Items(i)
                    itm.ForeColor = Color.Blue
                    Results += 1
                End If

            Next
        End With

        List.EndUpdate()

        If Results > 0 Then

            ' The first marked row is selected; the callers then sort the marked rows to the top.
            For Each itm In List.Items
                If itm.ForeColor = Color.Blue Then itm.Selected = True : itm.EnsureVisible() : Exit For
            Next

            If Results = 1 Then
                lblResults.Text = " 1 Result"
            Else
                lblResults.Text = " " & Results & " Results"
            End If
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.Default
            lblResults.Text = " 0 Results"
        End If

    End Sub

    ''' <summary>
    ''' Checks columns 31 and 32, which the messages call model and handling flags, and shows one
    ''' message per value longer than 8 characters.
    ''' </summary>
    Private Sub TestFlagsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestFlagsToolStripMenuItem.Click
        For Each itm As ListViewItem In lstVehicleData.Items
            If itm.SubItems(31).Text.Length > 8 Then
                MsgBox(itm.Text & " has " & itm.SubItems(31).Text.Length & " model flag digits.")
            End If

            If itm.SubItems(32).Text.Length > 8 Then
                MsgBox(itm.Text & " has " & itm.SubItems(32).Text.Length & " handling flag digits.")
            End If
        Next
    End Sub

    Private Sub lblDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDatabase.Click
        If xDeclare.xS.FileOpen = True Then
            Try
                ' The folder path is quoted so that spaces in it reach Explorer as one argument;
                ' any launch error is ignored.
                Process.Start("explorer.exe", """" & xDeclare.xD.dirGTA & """")
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub lblDatabase_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDatabase.MouseUp
        ' A right-click opens the folder's handling file in Notepad, only while a game is loaded.
        If xDeclare.xS.FileOpen = True And e.Button = Windows.Forms.MouseButtons.Right Then
            Try
                Process.Start("notepad.exe", """" & xDeclare.xD.dirGTA & "\Data\Handling.cfg""")
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub lstVehicleData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVehicleData.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Stores the header-size style in the registry and in the options, then resizes every column
    ''' except column 0.
    ''' </summary>
    Private Sub ResizeListToColumnsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResizeListToColumnsToolStripMenuItem.Click
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        xDeclare.xS.RegOptions.SetValue("ColumnResizeStyle", CInt(ColumnHeaderAutoResizeStyle.HeaderSize))
        xDeclare.xO.ColumnResizeStyle = ColumnHeaderAutoResizeStyle.HeaderSize
        With Me.lstVehicleData
            .BeginUpdate()
            For i As Integer = 1 To .Columns.Count - 1
                .Columns(i).AutoResize(xDeclare.xO.ColumnResizeStyle)
            Next
            .EndUpdate()
        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same as the header-size command, but sizes columns to their contents and stores that style
    ''' instead.
    ''' </summary>
    Private Sub ResizeListToContentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResizeListToContentToolStripMenuItem.Click
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        xDeclare.xS.RegOptions.SetValue("ColumnResizeStyle", CInt(ColumnHeaderAutoResizeStyle.ColumnContent))
        xDeclare.xO.ColumnResizeStyle = ColumnHeaderAutoResizeStyle.ColumnContent
        With Me.lstVehicleData
            .BeginUpdate()
            For i As Integer = 1 To .Columns.Count - 1
                .Columns(i).AutoResize(xDeclare.xO.ColumnResizeStyle)
            Next
            .EndUpdate()
        End With
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        ' Modal startup-program editor; Validate_FileStatus enables this menu only while a game is
        ' loaded.
        frmStartupPrograms.ShowDialog()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub txtFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.Click
    End Sub
End Class
