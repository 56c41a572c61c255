Imports GTA_Setting_Manager.My

Public Class SavedSettingsTests
    ''' <summary>The saved settings as the .veh file beside the program holds them.</summary>
    Private Shared Function Kept() As DataTable
        Dim t As DataTable = xDeclare.xD.dbSavedSettingsIII.dtVehicles.Clone
        t.ReadXml(Path.Combine(MyProject.Application.Info.DirectoryPath, "GTA3 Settings.veh"))
        Return t
    End Function

    <Fact>
    Public Sub Editor_SavesReplacesLoadsAndDeletesANamedSetting_KeptInTheVehFile()
        OnUi(Sub()
                 Dim main As frmMain = StartProgram(MakeGame(III_Line))
                 main.lstVehicleData.Items(0).Selected = True
                 Dim ed As frmEdit_III_Handling = MyProject.Forms.frmEdit_III_Handling
                 WhenReady(Function() ed.Visible, Sub()
                                                      ed.Mass.Text = "1800"
                                                      ed.mnuSaveSettings.PerformClick()
                                                      ed.SettingName.Text = "Heavy"
                                                      ed.btnSaveSettings.PerformClick()
                                                      Assert.Equal(1800.0, Kept.Select("SettingName = 'Heavy'")(0)("Mass"))
                                                      ' Going back to a value leaves the settings list, which closes it.
                                                      ed.Mass.Focus()
                                                      Application.DoEvents()
                                                      ed.Mass.Text = "1900"
                                                      ed.mnuSettings.PerformClick()
                                                      ed.lstSettings.FindItemWithText("Heavy").Selected = True
                                                      ed.mnuSettings_Replace.PerformClick()
                                                      Assert.True(ed.btnSaveSettings.Visible)
                                                      ed.SettingDescription.Text = "heavier"
                                                      ed.btnSaveSettings.PerformClick()
                                                      Assert.Equal(1900.0, Kept.Select("SettingName = 'Heavy' AND SettingDescription = 'heavier'")(0)("Mass"))
                                                      ed.cmbSettings.SelectedItem = "Default"
                                                      Assert.Equal("1700", ed.Mass.Text)
                                                      ed.cmbSettings.SelectedItem = "Heavy"
                                                      Assert.Equal("1900", ed.Mass.Text)
                                                      ed.lstSettings.FindItemWithText("Heavy").Selected = True
                                                      Answer("Yes")
                                                      ed.mnuSettings_Delete.PerformClick()
                                                      Assert.Empty(Kept.Select("SettingName = 'Heavy'"))
                                                      Assert.Single(Kept.Select("SettingName = 'Default'"))
                                                      ed.tsbCancel.PerformClick()
                                                  End Sub)
                 main.tsbEdit.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub Default_RestoresTheSelectedVehiclesFromTheirDefaultSetting()
        OnUi(Sub()
                 Dim main As frmMain = StartProgram(MakeGame(III_Line, III_Line.Replace("LANDSTAL", "IDAHO"), III_Line.Replace("LANDSTAL", "STINGER")))
                 For Each row As DataRow In xDeclare.xD.dbSavedSettingsIII.dtVehicles.Rows
                     row("Mass") = 1234
                 Next
                 main.lstVehicleData.FindItemWithText("IDAHO").Selected = True
                 main.lstVehicleData.FindItemWithText("STINGER").Selected = True
                 Dim dlg As frmRestoreDefaultHandling = MyProject.Forms.frmRestoreDefaultHandling
                 WhenReady(Function() dlg.Visible AndAlso Not dlg.RestoreInProgress, AddressOf dlg.Close)
                 Answer("Yes")
                 main.tsbDefault.PerformClick()
                 For Each name As String In {"IDAHO", "STINGER", "LANDSTAL"}
                     Dim restored As Boolean = name <> "LANDSTAL"
                     Assert.Equal(If(restored, "1234", "1700"), main.lstVehicleData.FindItemWithText(name).SubItems("Mass").Text)
                     Assert.Equal(restored, xDeclare.xD.dbHandlingIII.dtImage.Select().Any(Function(r) r(0).ToString.StartsWith(name) AndAlso r(0).ToString.Contains("1234.0")))
                 Next
                 Assert.True(xDeclare.xS.FileChanged)
             End Sub)
    End Sub
End Class
