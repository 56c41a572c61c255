' Shared helpers for the editor. LogError appends timestamped entries to a text log and builds a
' framed header when the file is new. The Verify and Validate functions check a saved-settings XML
' file, a game folder and a startup-programs XML file, returning False rather than throwing.
' SetMode writes the mode to xS.Mode, which Verify_SavedSettings later reads to choose a schema.
' The image routines format one vehicle's DataRow as a tab-separated line and put it in place of
' that vehicle's row in the matching dtImage table.
Imports System.io
Imports Microsoft.Win32
Partial Module xF
#Region "Main-Functions"

    Public errVehicle As ItemError

    ''' <summary>
    ''' Only ex.Message is read from the exception. Returns False only when a new log file cannot be
    ''' created; a failed append still returns True after a message box, and the outer catch also
    ''' falls through to True.
    ''' </summary>
    Public Function LogError(ByRef ex As Exception, ByVal strLogFile As String, _
                      Optional ByVal strObject As String = "", _
                      Optional ByVal strMessage As String = "The following error has occured") As Boolean
        Try
            Dim intCnt As Integer = 0
            Dim objWriter As StreamWriter
            Dim strAppTitle As String = My.Application.Info.Title & " Error Log"

            Try
                ' Create log file with title and etcetera
                If Not My.Computer.FileSystem.FileExists(strLogFile) Then
                    ' Passing False for append creates the file, so this branch runs once per log
                    ' file. Each CreateLogFileTitle call already returns a bordered title, so the
                    ' header shows the title three times.
                    objWriter = My.Computer.FileSystem.OpenTextFileWriter(strLogFile, False)
                    objWriter.WriteLine(CreateLogFileTitle(strAppTitle))
                    objWriter.WriteLine(strAppTitle)
                    objWriter.WriteLine(CreateLogFileTitle(strAppTitle))
                    objWriter.Flush()
                    objWriter.Close()
                End If
            Catch objErr As Exception
                MsgBox("Error creating error log file" & vbCrLf & "Description: " + objErr.Message, MsgBoxStyle.Critical, "Create Error Log")
                Return False
            End Try

            ' This step reopens the file in append mode, so an entry is added whether the file
            ' existed before or was just created above.
            Try
                ' Write to error log file
                objWriter = My.Computer.FileSystem.OpenTextFileWriter(strLogFile, True)
                ' The blank line separates this entry from the previous one, or from the header on
                ' the first write.
                objWriter.WriteLine()
                ' Both parts use the current culture's short date and long time formats, separated
                ' by a tab.
                objWriter.WriteLine(FormatDateTime(Date.Today, DateFormat.ShortDate) + vbTab _
                                    + FormatDateTime(DateTime.Now, DateFormat.LongTime))
                objWriter.WriteLine("Message:" + vbTab + strMessage)
                objWriter.WriteLine("Source:" + vbTab + vbTab + strObject)
                objWriter.WriteLine("Description:" + vbTab + ex.Message)

                objWriter.Flush()
                objWriter.Close()
            Catch objErr As Exception
                MsgBox("Error writing to log file" & vbCrLf & "Description: " + objErr.Message, MsgBoxStyle.Critical, "Log Error")
                Return True
            End Try
        Catch exp As Exception
            MsgBox("The following error occured" & vbCrLf & "Description:" + exp.Message, MsgBoxStyle.Critical, "Log Error")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns a border line, the title and a second border line joined by CRLF, with no trailing
    ''' newline because the callers use WriteLine.
    ''' </summary>
    Private Function CreateLogFileTitle(ByVal strAppTitle As String, Optional ByVal strBorder As String = "-") As String
        ' An empty border would make the division below produce Infinity, and CInt would then
        ' overflow.
        If strBorder = "" Then strBorder = "-"
        ' The / operator divides as Double and CInt rounds to even. For a 13-character title and
        ' border "ab", 6.5 becomes 6.
        Dim intLength As Integer = CInt(strAppTitle.Length / strBorder.Length)
        Dim strTitle As String = ""
        ' The loop is inclusive, so the border repeats intLength + 1 times. A 13-character title
        ' with "-" gets 14 dashes.
        For intCnt As Integer = 0 To intLength
            strTitle &= strBorder
        Next
        strTitle &= vbCrLf & strAppTitle & vbCrLf
        For intCnt As Integer = 0 To intLength
            strTitle &= strBorder
        Next

        Return strTitle
    End Function

    ''' <summary>
    ''' A missing file, an XML read failure, or a null that cannot be replaced with 0 all give
    ''' False. Only a temporary copy is filled, so the live saved-settings tables are never changed.
    ''' </summary>
    Public Function Verify_SavedSettings(ByVal FileName As String) As Boolean
        Try
            If Not My.Computer.FileSystem.FileExists(FileName) Then
                Return False
            End If
            Dim column As DataColumn
            Dim row As DataRow
            Dim dtTempSavedSettings As DataTable

            ' Any mode other than III or VC falls to the SA schema.
            If xS.Mode = GTAMode.III Then
                ' Clone copies the column structure without rows, so ReadXml loads the file
                ' against the current mode's schema.
                dtTempSavedSettings = xD.dbSavedSettingsIII.dtVehicles.Clone
            ElseIf xS.Mode = GTAMode.VC Then
                dtTempSavedSettings = xD.dbSavedSettingsVC.dtVehicles.Clone
            Else
                dtTempSavedSettings = xD.dbSavedSettingsSA.dtVehicles.Clone
            End If
            dtTempSavedSettings.ReadXml(FileName)

            ' The first pass fills null cells with 0. If a column rejects that value, the
            ' assignment throws and the file is refused.
            For Each row In dtTempSavedSettings.Rows
                For Each column In dtTempSavedSettings.Columns
                    Try
                        If IsDBNull(row(column.ColumnName)) Then
                            row(column.ColumnName) = 0
                        End If
                    Catch ex As Exception
                        Return False
                    End Try
                Next
            Next

            ' The second pass confirms that no null survived the first pass.
            For Each row In dtTempSavedSettings.Rows
                For Each column In dtTempSavedSettings.Columns
                    If IsDBNull(row(column.ColumnName)) Then
                        Return False
                    End If
                Next
            Next
            dtTempSavedSettings.RejectChanges()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The folder must contain data\handling.cfg. A read-only file is accepted only if the user
    ''' agrees and the attribute can be cleared.
    ''' </summary>
    Public Function Verify_GTA_Installation(ByVal Directory As String) As Boolean
        Dim strError As String
        Try
            If Not My.Computer.FileSystem.FileExists(Directory & "\data\handling.cfg") Then
                Return False
            End If
            Dim objInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Directory & "\data\handling.cfg")

            If objInfo.IsReadOnly Then
                If Ask_ChangeReadOnly() = MsgBoxResult.Yes Then
                    Try
                        ' The attribute is cleared on disk before the content checks below, so it
                        ' stays cleared even if those checks then reject the file.
                        objInfo.IsReadOnly = False
                    Catch ex As Exception
                        strError = "Cannot change file attribute."
                        MsgBox(strError & vbCrLf & "Description:" + ex.Message, _
                               MsgBoxStyle.Critical, "Unsuccessful")
                        Return False
                    End Try
                Else
                    Return False
                End If
            End If

            ' The folder passes if any one of the three format checks accepts the file. And does
            ' not short-circuit, so all three checks always run.
            If Not Verify_III_ConfigFile(objInfo.FullName) And _
                    Not Verify_VC_ConfigFile(objInfo.FullName) And _
                    Not Verify_SA_ConfigFile(objInfo.FullName) Then
                Return False
            End If

            Return True
        Catch exp As Exception
            ' After this message the function ends with no Return, so it yields the Boolean
            ' default, False.
            strError = "Error choosing this folder."
            MsgBox(strError & vbCrLf & "Description:" + exp.Message, _
                   MsgBoxStyle.Critical, "Verify Installation Files")
        End Try
    End Function

    ''' <summary>
    ''' Accepts the XML file only if its table is named GTAStartupPrograms and has all seven
    ''' expected columns.
    ''' </summary>
    Public Function ValidateDatabase_GTAStartupPrograms(ByVal strFile As String) As Boolean
        Try
            If My.Computer.FileSystem.FileExists(strFile) = False Then
                Return False
            End If
            Dim dtGtaStartupPrograms As New DataTable
            Dim strCol As String = ""
            dtGtaStartupPrograms.ReadXml(strFile)
            If dtGtaStartupPrograms.TableName <> "GTAStartupPrograms" Then
                dtGtaStartupPrograms.RejectChanges()
                Return False
            End If
            ' Columns(name) returns Nothing for a missing column, so reading ColumnName throws and
            ' the catch returns False. The assignments work only as existence checks, and strCol
            ' is never used.
            strCol = dtGtaStartupPrograms.Columns("Order").ColumnName
            strCol = dtGtaStartupPrograms.Columns("Title").ColumnName
            strCol = dtGtaStartupPrograms.Columns("FileName").ColumnName
            strCol = dtGtaStartupPrograms.Columns("WorkingDirectory").ColumnName
            strCol = dtGtaStartupPrograms.Columns("Arguments").ColumnName
            strCol = dtGtaStartupPrograms.Columns("ShellExecute").ColumnName
            strCol = dtGtaStartupPrograms.Columns("WindowState").ColumnName
            dtGtaStartupPrograms.RejectChanges()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets the shared mode and the toolbar button's label and icon together. A value outside the
    ''' three cases changes nothing.
    ''' </summary>
    Public Sub SetMode(ByVal Mode As GTAMode)
        Select Case Mode
            Case GTAMode.III
                xS.Mode = GTAMode.III
                frmMain.tsbMode.Text = "GTA III"
                frmMain.tsbMode.Image = My.Resources.GTA_III_24
            Case GTAMode.VC
                xS.Mode = GTAMode.VC
                frmMain.tsbMode.Text = "GTA Vice City"
                frmMain.tsbMode.Image = My.Resources.GTA_Vice_City_24
            Case GTAMode.SA
                xS.Mode = GTAMode.SA
                frmMain.tsbMode.Text = "GTA San Andreas"
                frmMain.tsbMode.Image = My.Resources.GTA_San_Andreas_24
        End Select
    End Sub

#End Region

#Region "Image"

    ''' <summary>
    ''' Builds the vehicle's handling line in a fixed column order, then replaces the first
    ''' non-comment image row whose parsed ID equals the list item's text.
    ''' </summary>
    Public Sub SaveVehicleSettings_ToImage_III(ByRef Vehicle As ListViewItem, ByRef Row As DataRow)
        Dim dt As DataTable = xD.dbHandlingIII.dtAllVehicles
        Dim intRow As Integer

        Dim strVehicleLine As String = ""
        Dim blnSuccessful As Boolean = False

        ' The length is measured on the list item's text, but the value written comes from
        ' Row("Vehicle"). Names shorter than eight characters get a second tab.
        If Vehicle.Text.Length < 8 Then
            strVehicleLine &= Row("Vehicle") & vbTab
        Else
            strVehicleLine &= Row("Vehicle")
        End If
        ' The format keeps at least one and up to seven decimals, so 1500 becomes "1500.0" and
        ' 0.35 stays "0.35". Fields without Format are concatenated as their default string form.
        strVehicleLine &= vbTab & Format(Row("Mass"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("DimX"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("DimY"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("DimZ"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("MassX"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("MassY"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("MassZ"), "0.0######")
        strVehicleLine &= vbTab & Row("PercentSubmerged")
        strVehicleLine &= vbTab & Format(Row("TractionMultiplier"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("TractionLoss"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("TractionBias"), "0.0######")
        strVehicleLine &= vbTab & Row("Gears")
        strVehicleLine &= vbTab & Format(Row("MaximumVelocity"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("EngineAcceleration"), "0.0######")
        strVehicleLine &= vbTab & Row("DriveType")
        strVehicleLine &= vbTab & Row("EngineType")
        strVehicleLine &= vbTab & Format(Row("BrakeDeceleration"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("BrakeBias"), "0.0######")
        strVehicleLine &= vbTab & Row("ABS")
        strVehicleLine &= vbTab & Format(Row("SteeringLock"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SuspensionForceLevel"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SuspensionDampingLevel"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SeatOffsetDistance"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("CollisionDamageMultiplier"), "0.0######")
        strVehicleLine &= vbTab & Row("MonetaryValue")
        strVehicleLine &= vbTab & Format(Row("SuspensionUpperLimit"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SuspensionLowerLimit"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SuspensionBias"), "0.0######")
        strVehicleLine &= vbTab & Row("Flags")
        strVehicleLine &= vbTab & Row("FrontLights")
        strVehicleLine &= vbTab & Row("RearLights")

        ' Save info to data table
        For intRow = 0 To xD.dbHandlingIII.dtImage.Rows.Count - 1
            ' Skip this row if it is a comment row
            Dim strCurHandling As String = xD.dbHandlingIII.dtImage.Rows(intRow).Item(0)
            ' Any row containing a semicolon anywhere is treated as a comment row and never
            ' matched.
            If strCurHandling.Contains(";") Then Continue For

            ' Only the first matching row is replaced, because Exit For stops the search.
            If Parse_III_HandlingID(strCurHandling) = Vehicle.Text Then

                ' Update info
                xD.dbHandlingIII.dtImage.Rows(intRow).Item(0) = strVehicleLine
                blnSuccessful = True
                Exit For
            End If
        Next

        ' If no row matched, the image is left unchanged and the user is told.
        If Not blnSuccessful Then _
            MsgBox("An error occured during data manipulation so vehicle information was NOT changed for '" & Vehicle.Text & "'", _
                   vbCritical, "Error")
    End Sub

    ''' <summary>
    ''' Works like the III version but writes SuspensionAntidiveMultiplier after SuspensionBias and
    ''' matches rows with the VC parser.
    ''' </summary>
    Public Sub SaveVehicleSettings_ToImage_VC(ByRef Vehicle As ListViewItem, ByRef Row As DataRow)
        Dim dt As DataTable = xD.dbHandlingVC.dtAllVehicles
        Dim intRow As Integer

        Dim strVehicleLine As String = ""
        Dim blnSuccessful As Boolean = False

        ' The same eight-character rule as the III version decides whether a second tab follows
        ' the name.
        If Vehicle.Text.Length < 8 Then
            strVehicleLine &= Row("Vehicle") & vbTab
        Else
            strVehicleLine &= Row("Vehicle")
        End If
        ' The same seven-decimal format applies here, so 1500 becomes "1500.0".
        strVehicleLine &= vbTab & Format(Row("Mass"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("DimX"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("DimY"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("DimZ"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("MassX"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("MassY"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("MassZ"), "0.0######")
        strVehicleLine &= vbTab & Row("PercentSubmerged")
        strVehicleLine &= vbTab & Format(Row("TractionMultiplier"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("TractionLoss"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("TractionBias"), "0.0######")
        strVehicleLine &= vbTab & Row("Gears")
        strVehicleLine &= vbTab & Format(Row("MaximumVelocity"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("EngineAcceleration"), "0.0######")
        strVehicleLine &= vbTab & Row("DriveType")
        strVehicleLine &= vbTab & Row("EngineType")
        strVehicleLine &= vbTab & Format(Row("BrakeDeceleration"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("BrakeBias"), "0.0######")
        strVehicleLine &= vbTab & Row("ABS")
        strVehicleLine &= vbTab & Format(Row("SteeringLock"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SuspensionForceLevel"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SuspensionDampingLevel"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SeatOffsetDistance"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("CollisionDamageMultiplier"), "0.0######")
        strVehicleLine &= vbTab & Row("MonetaryValue")
        strVehicleLine &= vbTab & Format(Row("SuspensionUpperLimit"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SuspensionLowerLimit"), "0.0######")
        strVehicleLine &= vbTab & Format(Row("SuspensionBias"), "0.0######")
        ' This column is the only field the III line does not have.
        strVehicleLine &= vbTab & Format(Row("SuspensionAntidiveMultiplier"), "0.0######")
        strVehicleLine &= vbTab & Row("Flags")
        strVehicleLine &= vbTab & Row("FrontLights")
        strVehicleLine &= vbTab & Row("RearLights")

        ' Save info to data table
        For intRow = 0 To xD.dbHandlingVC.dtImage.Rows.Count - 1
            ' Skip this row if it is a comment row
            Dim strCurHandling As String = xD.dbHandlingVC.dtImage.Rows(intRow).Item(0)
            ' Rows containing a semicolon are skipped as comment rows.
            If strCurHandling.Contains(";") Then Continue For

            ' The first row whose parsed ID equals the list item's text is replaced, and the loop
            ' then stops.
            If Parse_VC_HandlingID(strCurHandling) = Vehicle.Text Then

                ' Update info
                xD.dbHandlingVC.dtImage.Rows(intRow).Item(0) = strVehicleLine
                blnSuccessful = True
                Exit For
            End If
        Next

        ' Unlike the III version, this message does not name the vehicle.
        If Not blnSuccessful Then _
            MsgBox("An error occured during data manipulation so vehicle information was NOT changed.", _
                   vbCritical, "Error")
    End Sub

#End Region

End Module
