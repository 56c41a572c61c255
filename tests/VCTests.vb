Imports GTA_Setting_Manager.My

Public Class VCTests
    <Fact>
    Public Sub Open_DetectsVC_AndListsItsVehicles()
        OnUi(Sub()
                 ' The one box expected is the note that default settings were saved, as at any
                 ' first start.
                 Answer("OK")
                 ' Only the two vehicle lines should be listed; the comments, the blank line and
                 ' the line starting with % must not count.
                 Dim main As frmMain = StartProgram(MakeGame("; a comment", VC_Line, "", VC_Line.Replace("LANDSTAL", "IDAHO"), "; the letter A identifies this line", "% BOAT 1 2 3"))
                 Assert.Equal("GTA Vice City", main.tsbMode.Text)
                 Assert.Equal(2, main.lstVehicleData.Items.Count)
                 Assert.Equal("4WD", main.lstVehicleData.FindItemWithText("IDAHO").SubItems("DriveType").Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Editor_TicksTheHexFlags_AndSavesTheTickedOnesAsHex()
        OnUi(Sub()
                 Dim game As String = MakeGame(VC_Line)
                 Answer("OK")
                 Dim main As frmMain = StartProgram(game)
                 Dim ed As frmEdit_VC_Handling = MyProject.Forms.frmEdit_VC_Handling
                 Dim ticked As String = ""
                 ' The handler records the flags ticked from the file before ticking one more and
                 ' saving, so it must be attached before Edit is clicked.
                 AddHandler ed.Shown, Sub()
                                          For Each item As ListViewItem In ed.lstFlags.CheckedItems
                                              ticked &= item.Tag & " "
                                          Next
                                          ed.lstFlags.Items("DBL_EXHAUST").Checked = True
                                          ed.tsbSave.PerformClick()
                                      End Sub
                 main.lstVehicleData.Items(0).Selected = True
                 main.tsbEdit.PerformClick()
                 ' Writes the edited list back to data\handling.cfg.
                 main.mnuSaveChanges.PerformClick()
                 Assert.Equal("1G_BOOST IS_BIG NO_DOORS ", ticked)
                 ' The file's flags 4011 plus the DBL_EXHAUST bit give 4111, shown in hex.
                 Assert.Equal("4111", main.lstVehicleData.Items(0).SubItems("Flags").Text)
                 ' Tabs around the value show it was saved as its own field.
                 Assert.Contains(vbTab & "4111" & vbTab, File.ReadAllText(Path.Combine(game, "data", "handling.cfg")))
             End Sub)
    End Sub
End Class
