' Reloads the vehicle handling table from a text file, turning each data line before the marker
' line into a row via Parse_SA_Vehicle.
Option Compare Text

Partial Module xF

    Public Sub Load_OriginalDataSA(ByVal HandlingFile As String)

        Dim dr As DataRow
        Dim i As Integer
        Dim strValues() As String
        Dim strValue As String
        Dim FoundComment As Boolean = False

        ' Clears existing rows first, so each load replaces the table's contents.
        xD.dbOriginalDataSA.dtHandling_VehicleData.Rows.Clear()
        Using Reader As New FileIO.TextFieldParser(HandlingFile)

            Dim line_Text As String = ""

            With xD.dbOriginalDataSA.dtHandling_VehicleData
                Do Until Reader.EndOfData
                    line_Text = Reader.ReadLine

                    ' This match is case-sensitive despite Option Compare Text. Once the flag is
                    ' set it never resets, so the marker line and every later line are skipped.
                    If InStr(line_Text, "identifies this line", CompareMethod.Binary) > 0 Then FoundComment = True

                    ' Any line containing a semicolon anywhere is skipped, and so is a blank one.
                    If InStr(line_Text, ";") = 0 And FoundComment = False And Parse_SA_Vehicle(line_Text).Length > 0 Then

                        strValues = Parse_SA_Vehicle(line_Text)
                        dr = .NewRow
                        i = 0
                        For Each strValue In strValues
                            ' Parsed fields fill the columns by position.
                            dr(i) = strValue
                            i = i + 1
                        Next

                        .Rows.Add(dr)
                    End If
                Loop

                ' Marks the loaded rows as unchanged.
                .AcceptChanges()
            End With
        End Using

    End Sub

End Module
