Imports System.IO
Imports System.IO.StringReader
Imports Microsoft.VisualBasic.FileIO.TextFieldParser

Partial Module xF

#Region "xD.dbHandlingSA"

    ''' <summary>
    ''' Builds the tab-separated line for one vehicle from Row. It replaces the matching line in the
    ''' SA file image, so all other lines keep their place.
    ''' </summary>
    Public Sub SaveVehicleSettings_ToImage_SA(ByRef Vehicle As ListViewItem, ByRef Row As DataRow)
        Dim strRow As String = ""
        Dim blFound As Boolean = False

        'Data Format:  X.XXXXXX (Numeric up to single precision)

        If Vehicle.Text.Length < 8 Then
            ' An ID shorter than 8 characters gets a second tab before the first value. A longer
            ' ID is followed by one tab.
            strRow = Row("Vehicle") & vbTab
        Else
            strRow = Row("Vehicle")
        End If

        ' 0.0###### keeps at least one and at most seven decimals. 1700 becomes "1700.0", 0.35
        ' stays "0.35", and 1.23456789 rounds to "1.2345679".
        strRow = strRow & vbTab & Format(Row("Mass"), "0.0######")
        strRow = strRow & vbTab & Format(Row("TurnMass"), "0.0######")
        strRow = strRow & vbTab & Format(Row("DragMultiplier"), "0.0######")
        strRow = strRow & vbTab & Format(Row("MassX"), "0.0######")
        strRow = strRow & vbTab & Format(Row("MassY"), "0.0######")
        strRow = strRow & vbTab & Format(Row("MassZ"), "0.0######")
        ' Whole-number and coded columns are written as stored, without formatting.
        strRow = strRow & vbTab & Row("PercentSubmerged")
        strRow = strRow & vbTab & Format(Row("TractionMultiplier"), "0.0######")
        strRow = strRow & vbTab & Format(Row("TractionLoss"), "0.0######")
        strRow = strRow & vbTab & Format(Row("TractionBias"), "0.0######")
        strRow = strRow & vbTab & Row("Gears")
        strRow = strRow & vbTab & Format(Row("MaximumVelocity"), "0.0######")
        strRow = strRow & vbTab & Format(Row("EngineAcceleration"), "0.0######")
        strRow = strRow & vbTab & Format(Row("EngineInertia"), "0.0######")
        strRow = strRow & vbTab & Row("DriveType")
        strRow = strRow & vbTab & Row("EngineType")
        strRow = strRow & vbTab & Format(Row("BrakeDeceleration"), "0.0######")
        strRow = strRow & vbTab & Format(Row("BrakeBias"), "0.0######")
        strRow = strRow & vbTab & Row("ABS")
        strRow = strRow & vbTab & Format(Row("SteeringLock"), "0.0######")
        strRow = strRow & vbTab & Format(Row("SuspensionForceLevel"), "0.0######")
        strRow = strRow & vbTab & Format(Row("SuspensionDampingLevel"), "0.0######")
        strRow = strRow & vbTab & Format(Row("SuspensionHighSpdComDamp"), "0.0######")
        strRow = strRow & vbTab & Format(Row("SuspensionUpperLimit"), "0.0######")
        strRow = strRow & vbTab & Format(Row("SuspensionLowerLimit"), "0.0######")
        strRow = strRow & vbTab & Format(Row("SuspensionBias"), "0.0######")
        strRow = strRow & vbTab & Format(Row("SuspensionAntidiveMultiplier"), "0.0######")
        strRow = strRow & vbTab & Format(Row("SeatOffsetDistance"), "0.0######")
        strRow = strRow & vbTab & Format(Row("CollisionDamageMultiplier"), "0.0######")
        strRow = strRow & vbTab & Row("MonetaryValue")
        strRow = strRow & vbTab & Row("ModelFlags")
        strRow = strRow & vbTab & Row("HandlingFlags")
        strRow = strRow & vbTab & Row("FrontLights")
        strRow = strRow & vbTab & Row("RearLights")
        strRow = strRow & vbTab & Row("AnimationGroup")

        ' Only the first line whose handling ID equals the vehicle's text is replaced. Lines
        ' containing ";" anywhere are never matched.
        For i As Integer = 0 To xD.dbHandlingSA.dtImage.Rows.Count - 1
            Dim strImageLine As String = xD.dbHandlingSA.dtImage.Rows(i).Item(0)
            If strImageLine.Contains(";") Then Continue For
            If Parse_SA_HandlingID(strImageLine) = Vehicle.Text Then
                xD.dbHandlingSA.dtImage.Rows(i).Item(0) = strRow
                blFound = True
                Exit For
            End If
        Next

        ' When no line matched, the image is left unchanged and the user is told.
        If blFound = False Then
            'Ooops...
            MsgBox("An error occured during data manipulation so vehicle information was NOT changed.", MsgBoxStyle.Critical, "Error")
        End If
    End Sub

#End Region

#Region "III Handling File Parsing"

    ''' <summary>
    ''' Returns True only when every checked line holds exactly 32 values. A missing file or any
    ''' error while reading gives False.
    ''' </summary>
    Public Function Verify_III_ConfigFile(ByVal HandlingFile As String) As Boolean
        On Error GoTo err_Verify_III_ConfigFile

        If My.Computer.FileSystem.FileExists(HandlingFile) = False Then Return False
        Dim strText As String = ""
        Dim blReturn As Boolean = False

        Using TextFileReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(HandlingFile)
            strText = ""
            Do While TextFileReader.EndOfData = False
                strText = TextFileReader.ReadLine()
                ' Only lines whose first character is ";" count as comments here. Lines that are
                ' empty or start with a space are skipped. Checking stops at the first invalid
                ' line, and errVehicle then holds the reason.
                If Left(strText, 1) <> ";" And Trim(Left(strText, 1)) <> "" Then
                    If Verify_III_Vehicle(strText) = False Then
                        'Invalid Line
                        Return False
                    End If
                End If
            Loop
        End Using

        Return True
        Exit Function

err_Verify_III_ConfigFile:
        Return False
    End Function

    ''' <summary>
    ''' Counts blank-separated values after tabs become spaces. Exactly 32 passes. On failure the
    ''' count is written to errVehicle.Description.
    ''' </summary>
    Public Function Verify_III_Vehicle(ByVal strText As String) As Boolean
        'Should verify that the text line has 32 vehicle values (On one line anyway)

        'Check for empty string
        If strText = "" Then Return False

        Dim i As Integer = 1
        Dim w As Integer = 1
        Dim x As Integer = 1
        ' z starts at -1, so it ends as the index of the last value: 32 values leave z at 31. A
        ' line of blanks leaves it at -1 and is reported as 0 values.
        Dim z As Integer = -1

        'Create array
        Dim varHandlingLine(31) As String

        'Convert Tabs to Spaces
        strText = Replace(strText, vbTab, " ")
        ' After trimming, the last value ends at Length + 1, which ends the outer loop.
        strText = Trim(strText)

        'Everything handling.cfg uses one space between columns
        While x <= strText.Length
            'Increment i until a non-space char is found
            While Mid(strText, i, 1) = " "
                i += 1
            End While

            x = i
            'Increment x until end of value
            While Mid(strText, x, 1) <> " " And x <= strText.Length
                x += 1
            End While
            w = x - i

            z += 1

            ' i moves to the blank after the value, and the next pass skips the whole blank run.
            ' "1  2" finds values at positions 1 and 4, leaving z at 1.
            i += w
        End While
        If z < 31 Then
            errVehicle.Description = "Vehicle line does not contain 32 values." & _
            "  Only " & z + 1 & " values were detected."
            Return False
        ElseIf z > 31 Then
            errVehicle.Description = "Vehicle line exceeds 32 values." & _
            "  " & z + 1 & " values were detected."
            Return False
        Else
            i = 1
            w = 1
            x = 1
            z = -1
            Return True
        End If
    End Function

    ''' <summary>
    ''' Splits a line the same way Verify_III_Vehicle counts it and returns the values in file
    ''' order. The array has 32 slots: a 33rd value throws, and a shorter line leaves the remaining
    ''' slots Nothing. Lines should therefore pass Verify_III_Vehicle first.
    ''' </summary>
    Public Function Parse_III_Vehicle(ByVal strText As String) As String()
        Dim i As Integer = 1
        Dim w As Integer = 1
        Dim x As Integer = 1
        Dim z As Integer = -1

        'Create array
        Dim varHandlingLine(31) As String

        'Convert Tabs to Spaces
        strText = Replace(strText, vbTab, " ")
        strText = Trim(strText)

        'Everything handling.cfg uses one space between columns
        While x <= strText.Length
            'Increment i until a non-space char is found
            While Mid(strText, i, 1) = " "
                i += 1
            End While

            x = i
            'Increment x until end of value
            While Mid(strText, x, 1) <> " " And x <= strText.Length
                x += 1
            End While
            w = x - i

            z += 1
            varHandlingLine(z) = Mid(strText, i, w)

            i += w
        End While
        Return varHandlingLine

    End Function

    ''' <summary>
    ''' Converts a coded setting to its readable form, or a readable one back to its code; the input
    ''' decides the direction. DriveType "F" gives "FWD", and "fwd" gives "F".
    ''' </summary>
    Public Function Parse_III_VehicleOther(ByVal Setting As String, ByVal Value As String) As Object
        'Returns value based on setting

        Select Case Setting
            ' Flag values are returned untouched, so they never reach the numeric conversion
            ' below.
            Case "Flags"
                Return Value
            Case "ModelFlags"
                Return Value
            Case "HandlingFlags"
                Return Value
            Case "DriveType"
                If UCase(Value) = "FWD" Then
                    Return "F"
                ElseIf UCase(Value) = "RWD" Then
                    Return "R"
                ElseIf UCase(Value) = "4WD" Then
                    Return "4"
                ElseIf UCase(Value) = "F" Then
                    Return "FWD"
                ElseIf UCase(Value) = "R" Then
                    Return "RWD"
                ElseIf UCase(Value) = "4" Then
                    Return "4WD"
                End If
            Case "EngineType"
                If UCase(Value) = "PETROL" Then
                    Return "P"
                ElseIf UCase(Value) = "DIESEL" Then
                    Return "D"
                ElseIf UCase(Value) = "ELECTRIC" Then
                    Return "E"
                ElseIf UCase(Value) = "P" Then
                    Return "Petrol"
                ElseIf UCase(Value) = "D" Then
                    Return "Diesel"
                ElseIf UCase(Value) = "E" Then
                    Return "Electric"
                End If
            ' ABS matching is case-sensitive. "Yes"/"No" give numbers, while "1"/"0" give text.
            Case "ABS"
                If Value = "Yes" Then
                    Return 1
                ElseIf Value = "No" Then
                    Return 0
                ElseIf Value = "1" Then
                    Return "Yes"
                ElseIf Value = "0" Then
                    Return "No"
                End If
            Case "FrontLights"
                ' Digits give a name, and names in any case give the number. RearLights uses the
                ' same table.
                If Value = "0" Then
                    Return "Long"
                ElseIf Value = "1" Then
                    Return "Small"
                ElseIf Value = "2" Then
                    Return "Big"
                ElseIf Value = "3" Then
                    Return "Tall"
                ElseIf LCase(Value) = "long" Then
                    Return 0
                ElseIf LCase(Value) = "small" Then
                    Return 1
                ElseIf LCase(Value) = "big" Then
                    Return 2
                ElseIf LCase(Value) = "tall" Then
                    Return 3
                End If
            Case "RearLights"
                If Value = "0" Then
                    Return "Long"
                ElseIf Value = "1" Then
                    Return "Small"
                ElseIf Value = "2" Then
                    Return "Big"
                ElseIf Value = "3" Then
                    Return "Tall"
                ElseIf LCase(Value) = "long" Then
                    Return 0
                ElseIf LCase(Value) = "small" Then
                    Return 1
                ElseIf LCase(Value) = "big" Then
                    Return 2
                ElseIf LCase(Value) = "tall" Then
                    Return 3
                End If
        End Select
        ' Any value no case above matched ends here, including an unknown code for a named
        ' setting. Whole numbers go through Int, decimals get the 0.0###### format ("0.35000"
        ' gives "0.35"), and anything else is returned as given.
        If IsNumeric(Value) And Not Value.Contains(".") Then
            Return Int(Value)
        ElseIf IsNumeric(Value) Then
            Return Format(CSng(Value), "0.0######")
        Else
            Return Value
        End If
    End Function

    Public Function Parse_III_HandlingID(ByVal strHandlingLine As String) As String
        Dim handlingID As String

        Try
            ' A line starting with whitespace gives "" because Split yields an empty first
            ' element. Nothing throws and also gives "".
            handlingID = Trim(strHandlingLine.Split()(0))
        Catch exp As Exception
            handlingID = ""
        End Try
        Return handlingID
    End Function

    ''' <summary>
    ''' Reloads both tables from the file. Every line, comments included, goes to dtImage so the
    ''' file can be written back in order. Only lines without ";" that hold all 32 values also
    ''' become vehicle rows, so blank lines stay in the image only.
    ''' </summary>
    Public Sub Load_HandlingDataIII(ByVal HandlingFile As String)
        Dim drNew As DataRow
        Dim blLineFound As Boolean = False

        xD.dbHandlingIII.dtAllVehicles.Rows.Clear()
        xD.dbHandlingIII.dtImage.Rows.Clear()

        Using TextFileReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(HandlingFile)
            Dim strText As String = ""
            Dim strRowData() As String

            Do While TextFileReader.EndOfData = False
                'Import Txt file into a datatable
                'Create Original data table
                strText = TextFileReader.ReadLine()
                drNew = xD.dbHandlingIII.dtImage.NewRow
                drNew.Item("Data") = strText
                xD.dbHandlingIII.dtImage.Rows.Add(drNew)

                If InStr(strText, ";", CompareMethod.Text) = 0 And Verify_III_Vehicle(strText) Then
                    'Convert string to data row
                    strRowData = Parse_III_Vehicle(strText)

                    drNew = xD.dbHandlingIII.dtAllVehicles.NewRow
                    Dim intCol As Integer = 0
                    Dim str As String
                    ' Values are placed by position, so the column order of dtAllVehicles must
                    ' match the file's. Columns whose name contains "Flags" are upper-cased.
                    For Each str In strRowData
                        If drNew.Table.Columns(intCol).ColumnName.Contains("Flags") Then
                            drNew.Item(intCol) = str.ToUpper
                        Else
                            drNew.Item(intCol) = str
                        End If
                        intCol += 1
                    Next
                    xD.dbHandlingIII.dtAllVehicles.Rows.Add(drNew)
                End If
            Loop
        End Using
        ' Marks the loaded rows as unchanged before defaults are saved from them.
        xD.dbHandlingIII.dtAllVehicles.AcceptChanges()
        xD.dbHandlingIII.dtImage.AcceptChanges()

        frmMain.SaveDefaultSettings(xD.dbHandlingIII.dtAllVehicles, xD.dbSavedSettingsIII.dtVehicles)
        Save_SavedSettings_ToFile()
    End Sub

    ''' <summary>
    ''' Loads only vehicle rows into dbOriginalDataIII. Unlike Load_HandlingDataIII, it keeps no
    ''' image and does not upper-case flag values.
    ''' </summary>
    Public Sub Load_OriginalDataIII(ByVal HandlingFile As String)
        Dim drNew As DataRow
        Dim blLineFound As Boolean = False

        xD.dbOriginalDataIII.dtHandling_VehicleData.Rows.Clear()

        Using TextFileReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(HandlingFile)
            Dim strText As String = ""
            Dim strRowData() As String
            Dim strValue As String
            Dim dtNew As DataTable = xD.dbOriginalDataIII.dtHandling_VehicleData
            Do While TextFileReader.EndOfData = False
                'Import Txt file into a datatable
                'Create Original data table
                strText = TextFileReader.ReadLine()
                If InStr(strText, ";", CompareMethod.Text) = 0 And Verify_III_Vehicle(strText) Then
                    strRowData = Parse_III_Vehicle(strText)

                    drNew = dtNew.NewRow
                    Dim intCol As Integer = 0
                    For Each strValue In strRowData
                        drNew.Item(intCol) = strValue
                        intCol += 1
                    Next
                    dtNew.Rows.Add(drNew)
                End If
            Loop
            dtNew.AcceptChanges()
            ' Only the local reference is dropped; the table stays in xD.dbOriginalDataIII.
            dtNew = Nothing
        End Using
    End Sub
#End Region

End Module
