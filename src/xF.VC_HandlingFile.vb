' Reads and converts a handling file in which each vehicle line holds 33 values separated by
' spaces or tabs. Verify_VC_ConfigFile checks every non-comment line with Verify_VC_Vehicle, which
' also writes the reason for a rejection to errVehicle.Description. The two Load routines filter
' lines the same way, and Parse_VC_Vehicle then splits each accepted line into values that fill
' the xD tables by column position. Parse_VC_Vehicle must only get lines that passed
' Verify_VC_Vehicle. Parse_VC_VehicleOther turns coded settings into readable words and back, and
' SaveItem_Vehicle_ToDatabase_III copies an edited ListView row back into a DataRow.
Imports System.Data.OleDb

Partial Module xF

    ''' <summary>
    ''' Column 0 takes the item's main text, and each later column reads the subitem keyed by that
    ''' column's name, so the ListView subitems must use the table's column names as keys. On any
    ''' error the handler reports the column at index i, and the columns after it are left
    ''' unwritten.
    ''' </summary>
    Public Sub SaveItem_Vehicle_ToDatabase_III(ByRef Vehicle As ListViewItem, ByRef Row As DataRow)
        On Error GoTo Err_Handler
        Dim i As Integer = 0

        For i = 0 To Row.Table.Columns.Count - 1
            If i = 0 Then 'Vehicle ID
                Row(Row.Table.Columns(i).ColumnName) = Parse_III_VehicleOther(Row.Table.Columns(i).ColumnName, Vehicle.Text)
            Else
                Row(Row.Table.Columns(i).ColumnName) = Parse_III_VehicleOther(Row.Table.Columns(i).ColumnName, Vehicle.SubItems(Row.Table.Columns(i).ColumnName).Text)
            End If

        Next
        Exit Sub

Err_Handler:
        ' The ?. keeps the message itself from failing when no subitem has that column's name; the
        ' value then shows as empty quotes.
        MsgBox("Setting:" & vbTab & "'" & Row.Table.Columns(i).ColumnName & "'" & vbCrLf & _
        "Value:" & vbTab & "'" & Vehicle.SubItems(Row.Table.Columns(i).ColumnName)?.Text & "'")
    End Sub

    Public Function Verify_VC_ConfigFile(ByVal HandlingFile As String) As Boolean
        On Error GoTo Err_Handler

        If My.Computer.FileSystem.FileExists(HandlingFile) = False Then
            Return False
        End If

        Dim bGoodFile As Boolean = False

        Dim tfpHandlingData As New Microsoft.VisualBasic.FileIO.TextFieldParser(HandlingFile)

        Dim strLineofData As String = ""

        Using tfpHandlingData

            Do Until tfpHandlingData.EndOfData
                strLineofData = tfpHandlingData.ReadLine

                ' A line is checked only if its first character is not ;, %, !, $ or whitespace.
                ' An empty line is also skipped, because Left of "" is "".
                If Not Left(strLineofData, 1) = ";" And Not Trim(Left(strLineofData, 1)) = "" And Not _
                    Left(strLineofData, 1) = "%" And Not Left(strLineofData, 1) = "!" And Not Left(strLineofData, 1) = "$" Then

                    ' The first bad line ends the scan with False, and errVehicle.Description then
                    ' holds the reason.
                    If Verify_VC_Vehicle(strLineofData) = False Then Return False
                End If
            Loop
        End Using

        Return True
Err_Handler:
        ' Any exception, such as an unreadable file, reports the file as invalid instead of being
        ' raised.
        Return False
    End Function

    Public Function Verify_VC_Vehicle(ByVal strText As String) As Boolean


        If strText = "" Then Return False

        Dim CurrentPosition As Int32 = 1
        Dim SpacePosition As Int32 = 1
        Dim TextMarker As Int32 = -1
        Dim aryText(32) As String 'There are/should be 33 settings per vehicle.
        Dim ARRAY_SETTING As Int32 = 0
        Dim CharCount As Int32 = 1
        Dim CurrentLetter As Int32 = 1


        ' Tabs count as separators, and runs of separators are collapsed by the skip loop below.
        ' For example, "A" tab tab "1" gives two values.
        strText = Replace(strText, vbTab, " ")
        strText = Trim(strText)
        ' Each pass skips spaces, then advances SpacePosition to the next space or past the end,
        ' so CharCount is the token's length. TextMarker ends one below the token count; for "A 1
        ' 2" it ends at 2.
        Do While CurrentLetter <= strText.Length
            Do While Mid(strText, CurrentLetter, 1) = " "
                CurrentLetter += 1
            Loop
            SpacePosition = CurrentLetter
            Do While Mid(strText, SpacePosition, 1) <> " " And SpacePosition <= strText.Length
                SpacePosition += 1
            Loop
            CharCount = SpacePosition - CurrentLetter
            TextMarker += 1
            CurrentLetter += CharCount
        Loop

        ' A line of only spaces passes the empty check but trims to "", so the loop never runs,
        ' TextMarker stays -1 and the message reports 0 values.
        If TextMarker < 32 Then 'Too few settings
            errVehicle.Description = "Vehicle line does not contain 33 values.  Only " & TextMarker + 1 & " values were detected."
            Return False
        End If
        If TextMarker > 32 Then 'Too many settings
            errVehicle.Description = "Vehicle line exceeds 33 values.  " & TextMarker + 1 & " values were detected."
            Return False
        End If
        CurrentPosition = 1
        CharCount = 1
        CurrentLetter = 1
        TextMarker = -1
        Return True
    End Function

    ''' <summary>
    ''' The array has slots 0 to 32, so a line with 34 or more tokens would raise an index error;
    ''' callers run Verify_VC_Vehicle first. With fewer tokens, the trailing slots stay Nothing.
    ''' </summary>
    Public Function Parse_VC_Vehicle(ByVal strText As String) As String()

        Dim CurrentPosition As Int32 = 1
        Dim SpacePosition As Int32 = 1
        Dim TextMarker As Int32 = -1
        Dim aryText(32) As String
        Dim ARRAY_SETTING As Int32 = 0
        Dim CharCount As Int32 = 1
        Dim CurrentLetter As Int32 = 1


        strText = Replace(strText, vbTab, " ")
        strText = Trim(strText)
        Do While CurrentLetter <= strText.Length
            Do While Mid(strText, CurrentLetter, 1) = " "
                CurrentLetter += 1
            Loop
            SpacePosition = CurrentLetter
            Do While Mid(strText, SpacePosition, 1) <> " " And SpacePosition <= strText.Length
                SpacePosition += 1
            Loop
            CharCount = SpacePosition - CurrentLetter
            TextMarker += 1
            ' The token is the CharCount characters starting at CurrentLetter, using Mid's 1-based
            ' position.
            aryText(TextMarker) = Mid(strText, CurrentLetter, CharCount)
            CurrentLetter += CharCount
        Loop
        Return aryText

    End Function

    ''' <summary>
    ''' No return type is declared, so the result is an Object: a string for mapped words or
    ''' formatted decimals, and a number for Int results and for the ABS and light codes.
    ''' </summary>
    Public Function Parse_VC_VehicleOther(ByVal Setting As String, ByVal Value As String)

        Select Case Setting
            ' Flag values return early so they never reach the numeric branch, where Int would
            ' drop leading zeros from a digits-only flag.
            Case "Flags"
                Return Value
            Case "ModelFlags"
                Return Value
            Case "HandlingFlags"
                Return Value
            Case "DriveType"
                ' Both directions share one Select, and UCase makes matching case-insensitive:
                ' "fwd" gives "F" and "f" gives "FWD". Unmatched values fall through to the
                ' numeric check.
                Select Case UCase(Value)
                    Case "FWD" : Return "F"
                    Case "RWD" : Return "R"
                    Case "4WD" : Return "4"
                    Case "F" : Return "FWD"
                    Case "R" : Return "RWD"
                    Case "4" : Return "4WD"
                End Select
            Case "EngineType"
                Select Case UCase(Value)
                    Case "PETROL" : Return "P"
                    Case "DIESEL" : Return "D"
                    Case "ELECTRIC" : Return "E"
                    Case "P" : Return "Petrol"
                    Case "D" : Return "Diesel"
                    Case "E" : Return "Electric"
                End Select
            Case "ABS"
                ' This match is case-sensitive, so "yes" falls through and is returned unchanged.
                Select Case Value
                    Case "Yes" : Return 1
                    Case "No" : Return 0
                    Case "1" : Return "Yes"
                    Case "0" : Return "No"
                End Select
            Case "FrontLights"
                ' Digits are tried first and give names; only if that fails are names matched
                ' case-insensitively and turned into integers, so "BIG" gives 2.
                Select Case Value
                    Case "0" : Return "Long"
                    Case "1" : Return "Small"
                    Case "2" : Return "Big"
                    Case "3" : Return "Tall"
                End Select
                Select Case LCase(Value)
                    Case "long" : Return 0
                    Case "small" : Return 1
                    Case "big" : Return 2
                    Case "tall" : Return 3
                End Select
            Case "RearLights"
                Select Case Value
                    Case "0" : Return "Long"
                    Case "1" : Return "Small"
                    Case "2" : Return "Big"
                    Case "3" : Return "Tall"
                End Select
                Select Case LCase(Value)
                    Case "long" : Return 0
                    Case "small" : Return 1
                    Case "big" : Return 2
                    Case "tall" : Return 3
                End Select
        End Select
        ' Values that are numeric and have no dot go through Int, so "12" becomes the number 12.
        ' Numeric values with a dot are reformatted through Single with at least one decimal
        ' place, so "1.50" becomes "1.5".
        If IsNumeric(Value) And Not Value.Contains(".") Then
            Return Int(Value)
        ElseIf IsNumeric(Value) Then
            Return Format(CSng(Value), "0.0######")
        End If
        Return Value
    End Function

    ''' <summary>
    ''' Split() with no arguments splits on whitespace, so "BUS 1 2" gives "BUS". A line with
    ''' leading whitespace gives an empty first token, and a Nothing line throws and returns "".
    ''' </summary>
    Public Function Parse_VC_HandlingID(ByVal strHandlingLine As String) As String
        Try
            Return Trim(strHandlingLine.Split()(0))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Clears both tables first. Every line goes into dtImage verbatim and in order; lines without
    ''' ";" before the marker that hold all 33 values also go into dtAllVehicles.
    ''' </summary>
    Public Sub Load_HandlingDataVC(ByVal HandlingFile As String)
        Dim drData As DataRow
        Dim drImage As DataRow
        Dim IsCustom As Boolean = False
        Dim i As Integer

        xD.dbHandlingVC.dtAllVehicles.Rows.Clear()
        xD.dbHandlingVC.dtImage.Rows.Clear()

        Dim tfpHandlingData As New Microsoft.VisualBasic.FileIO.TextFieldParser(HandlingFile)

        Dim strLineofData As String = ""

        Using tfpHandlingData
            Do Until tfpHandlingData.EndOfData
                strLineofData = tfpHandlingData.ReadLine
                drImage = xD.dbHandlingVC.dtImage.NewRow
                drImage.Item("Data") = strLineofData
                xD.dbHandlingVC.dtImage.Rows.Add(drImage)


                ' Once set, IsCustom stays True for the rest of the file, so the marker line and
                ' every line after it go only into dtImage.
                If InStr(strLineofData, "identifies this line") > 0 Then IsCustom = True

                ' A ";" anywhere in the line excludes it, including trailing comments.
                If InStr(strLineofData, ";", CompareMethod.Text) = 0 And Not IsCustom And Verify_VC_Vehicle(strLineofData) Then
                    Dim strEntry As String
                    Dim strValues() As String = Parse_VC_Vehicle(strLineofData)
                    drData = xD.dbHandlingVC.dtAllVehicles.NewRow
                    i = 0
                    For Each strEntry In strValues
                        ' Values are assigned by index, so dtAllVehicles' column order must match
                        ' the order of values on the line. Columns whose names contain "Flags" are
                        ' stored in upper case.
                        If drData.Table.Columns(i).ColumnName.Contains("Flags") Then
                            drData.Item(i) = strEntry.ToUpper
                        Else
                            drData.Item(i) = strEntry
                        End If
                        i += 1
                    Next
                    xD.dbHandlingVC.dtAllVehicles.Rows.Add(drData)
                End If

            Loop
        End Using

        ' AcceptChanges marks the loaded rows as Unchanged, so later edits show up as changes
        ' against the file's contents.
        xD.dbHandlingVC.dtAllVehicles.AcceptChanges()
        xD.dbHandlingVC.dtImage.AcceptChanges()

        ' This runs after AcceptChanges, so SaveDefaultSettings receives the vehicles exactly as
        ' they were read from the file.
        frmMain.SaveDefaultSettings(xD.dbHandlingVC.dtAllVehicles, xD.dbSavedSettingsVC.dtVehicles)
        Save_SavedSettings_ToFile()
    End Sub


    ''' <summary>
    ''' Uses the same line filter as Load_HandlingDataVC but fills dtHandling_VehicleData only. It
    ''' keeps no line image, does not uppercase flag columns and does not save settings.
    ''' </summary>
    Public Sub Load_OriginalDataVC(ByVal HandlingFile As String)
        Dim drData As DataRow
        Dim IsCustom As Boolean = False
        Dim i As Integer

        xD.dbOriginalDataVC.dtHandling_VehicleData.Rows.Clear()

        Dim tfpHandlingData As New Microsoft.VisualBasic.FileIO.TextFieldParser(HandlingFile)

        Dim strLineofData As String = ""

        Using tfpHandlingData

            Dim tableData As DataTable = xD.dbOriginalDataVC.dtHandling_VehicleData

            Do Until tfpHandlingData.EndOfData
                strLineofData = tfpHandlingData.ReadLine
                If InStr(strLineofData, "identifies this line") > 0 Then IsCustom = True

                If InStr(strLineofData, ";", CompareMethod.Text) = 0 And Not IsCustom And Verify_VC_Vehicle(strLineofData) Then
                    Dim strEntry As String
                    Dim strValues() As String = Parse_VC_Vehicle(strLineofData)
                    drData = tableData.NewRow
                    i = 0
                    For Each strEntry In strValues
                        drData.Item(i) = strEntry
                        i += 1
                    Next
                    tableData.Rows.Add(drData)
                End If
            Loop

            tableData.AcceptChanges()
            ' This only drops the local reference; the table itself stays in xD.dbOriginalDataVC.
            tableData = Nothing

        End Using

    End Sub

End Module
