Imports GTA_Setting_Manager.My

Public Class SavedSettingsTests
    ''' <summary>The saved settings as the edition's .veh file beside the program holds them.</summary>
    Private Shared Function Kept(ByVal edition As String) As DataTable
        Dim d As xDeclare.Application_Data = xDeclare.xD
        ' Clone copies the columns without rows, so ReadXml fills it from the file alone and the
        ' asserts see what reached disk.
        Dim t As DataTable = If(edition = "III", d.dbSavedSettingsIII.dtVehicles, If(edition = "VC", d.dbSavedSettingsVC.dtVehicles, d.dbSavedSettingsSA.dtVehicles)).Clone
        ' The file is GTA3 Settings.veh for III and GTAVC or GTASA Settings.veh otherwise, in the
        ' program's folder.
        t.ReadXml(Path.Combine(MyProject.Application.Info.DirectoryPath, If(edition = "III", "GTA3", "GTA" & edition) & " Settings.veh"))
        Return t
    End Function

    ''' <summary>The setting's name holds an apostrophe, which each row filter must quote.</summary>
    <Theory>
    <InlineData("III", III_Line)>
    <InlineData("VC", VC_Line)>
    <InlineData("SA", SATests.SA_Line)>
    Public Sub Editor_SavesReplacesLoadsAndDeletesANamedSetting_KeptInTheVehFile(ByVal edition As String, ByVal line As String)
        OnUi(Sub()
                 Answer("OK")
                 Dim main As frmMain = StartProgram(MakeGame(line))
                 main.lstVehicleData.Items(0).Selected = True
                 Dim f As MyProject.MyForms = MyProject.Forms
                 ' The editor is held as Object so its members bind at run time. Casting the VC
                 ' form to Form gives the nested If a common type.
                 Dim ed As Object = If(edition = "III", f.frmEdit_III_Handling, If(edition = "VC", CType(f.frmEdit_VC_Handling, Form), f.frmEdit_SA_Handling))
                 Dim kept = Function() SavedSettingsTests.Kept(edition)
                 ' The editor's controls and menu items, by name (they are Friend, out of late binding's reach).
                 Dim c = Function(name As String) ed.GetType.GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ed)
                 ' This is set up before the edit click, since that click shows the editor and
                 ' this code runs inside it.
                 WhenReady(Function() ed.Visible, Sub()
                                                      c("Mass").Text = "1800"
                                                      c("mnuSaveSettings").PerformClick()
                                                      c("SettingName").Text = "Bob's"
                                                      c("btnSaveSettings").PerformClick()
                                                      ' Select quotes an apostrophe by doubling it, and
                                                      ' the row read back from the .veh file holds Mass
                                                      ' 1800.
                                                      Assert.Equal(1800.0, kept().Select("SettingName = 'Bob''s'")(0)("Mass"))
                                                      c("tsbSave").PerformClick()
                                                  End Sub)
                 main.tsbEdit.PerformClick()
                 ' Opened again, the editor finds the saved setting its values match: Bob's, not Default.
                 WhenReady(Function() ed.Visible, Sub()
                                                      ' Mass 1800 matches Bob's, so the reopened editor
                                                      ' names that setting.
                                                      Assert.Equal("Bob's", c("cmbSettings").Text)
                                                      c("Mass").Text = "1900"
                                                      c("mnuSettings").PerformClick()
                                                      c("lstSettings").FindItemWithText("Bob's").Selected = True
                                                      c("mnuSettings_Replace").PerformClick()
                                                      ' Replace shows the save button again so the chosen
                                                      ' setting can be rewritten.
                                                      Assert.True(c("btnSaveSettings").Visible)
                                                      c("SettingDescription").Text = "heavier"
                                                      c("btnSaveSettings").PerformClick()
                                                      ' Bob's now holds Mass 1900 with the description
                                                      ' written by the replace.
                                                      Assert.Equal(1900.0, kept().Select("SettingName = 'Bob''s' AND SettingDescription = 'heavier'")(0)("Mass"))
                                                      ' Picking a setting fills the fields from it:
                                                      ' Default gives back 1700, and Bob's gives 1900.
                                                      c("cmbSettings").SelectedItem = "Default"
                                                      Assert.Equal("1700", c("Mass").Text)
                                                      c("cmbSettings").SelectedItem = "Bob's"
                                                      Assert.Equal("1900", c("Mass").Text)
                                                      c("lstSettings").FindItemWithText("Bob's").Selected = True
                                                      Answer("Yes")
                                                      c("mnuSettings_Delete").PerformClick()
                                                      ' Delete, confirmed with Yes, removes only Bob's,
                                                      ' and Default is still there exactly once.
                                                      Assert.Empty(kept().Select("SettingName = 'Bob''s'"))
                                                      Assert.Single(kept().Select("SettingName = 'Default'"))
                                                      ' Cancel ends this opening of the editor.
                                                      c("tsbCancel").PerformClick()
                                                  End Sub)
                 main.tsbEdit.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub Default_RestoresTheSelectedVehiclesFromTheirDefaultSetting()
        OnUi(Sub()
                 Dim main As frmMain = StartProgram(MakeGame(III_Line, III_Line.Replace("LANDSTAL", "IDAHO"), III_Line.Replace("LANDSTAL", "STINGER")))
                 ' Every saved row, LANDSTAL's too, gets 1234, so an unchanged LANDSTAL shows that
                 ' only the selected vehicles were restored.
                 For Each row As DataRow In xDeclare.xD.dbSavedSettingsIII.dtVehicles.Rows
                     row("Mass") = 1234
                 Next
                 main.lstVehicleData.FindItemWithText("IDAHO").Selected = True
                 main.lstVehicleData.FindItemWithText("STINGER").Selected = True
                 Dim dlg As frmRestoreDefaultHandling = MyProject.Forms.frmRestoreDefaultHandling
                 ' The window is closed only once it is visible and no longer restoring, so the
                 ' close cannot cut the restore short.
                 WhenReady(Function() dlg.Visible AndAlso Not dlg.RestoreInProgress, AddressOf dlg.Close)
                 Answer("Yes")
                 main.tsbDefault.PerformClick()
                 For Each name As String In {"IDAHO", "STINGER", "LANDSTAL"}
                     Dim restored As Boolean = name <> "LANDSTAL"
                     Assert.Equal(If(restored, "1234", "1700"), main.lstVehicleData.FindItemWithText(name).SubItems("Mass").Text)
                     ' A restored vehicle's image line starts with its name and contains 1234.0.
                     Assert.Equal(restored, xDeclare.xD.dbHandlingIII.dtImage.Select().Any(Function(r) r(0).ToString.StartsWith(name) AndAlso r(0).ToString.Contains("1234.0")))
                 Next
                 ' The restore marks the file changed, as an editor save does.
                 Assert.True(xDeclare.xS.FileChanged)
             End Sub)
    End Sub
End Class
