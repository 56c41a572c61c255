''' <summary>
''' Checks that starting the program reopens the remembered game folder, lists its vehicles and
''' shows its edition and path, with the splash screen gone.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_ReopensTheRememberedFolderIntoTheList()
        OnUi(Sub()
                 ' A blank line is no vehicle: it stays in the file as it is.
                 Dim game As String = MakeGame("; a comment", III_Line, "", III_Line.Replace("LANDSTAL", "IDAHO"))
                 Answer("OK")
                 Dim main As frmMain = StartProgram(game)
                 ' There are two items because the comment line isn't listed either.
                 Assert.Equal(2, main.lstVehicleData.Items.Count)
                 Assert.NotNull(main.lstVehicleData.FindItemWithText("IDAHO"))
                 Assert.Equal("GTA III", main.tsbMode.Text)
                 Assert.Equal(game, main.lblDatabase.Text)
                 Assert.False(GTA_Setting_Manager.My.MyProject.Forms.frmSplash.Visible)
             End Sub)
    End Sub
End Class

''' <summary>
''' Verify_GTA_Installation refuses a folder without a handling file or with a line it cannot read.
''' For a read-only file, it asks whether to make the file writable.
''' </summary>
Public Class OpenFolderTests
    <Fact>
    Public Sub Verify_RefusesMissingOrForeignFiles_AndOffersToMakeReadOnlyWritable()
        OnUi(Sub()
                 Assert.False(xF.Verify_GTA_Installation(Path.GetTempPath))
                 Assert.False(xF.Verify_GTA_Installation(MakeGame("not a handling line")))
                 Dim game As String = MakeGame(III_Line)
                 Dim cfg As New FileInfo(Path.Combine(game, "data", "handling.cfg"))
                 cfg.IsReadOnly = True
                 Answer("No")
                 Assert.False(xF.Verify_GTA_Installation(game))
                 Answer("Yes")
                 Assert.True(xF.Verify_GTA_Installation(game))
                 ' FileInfo caches attributes, so Refresh is needed to see the change that Yes
                 ' made.
                 cfg.Refresh()
                 Assert.False(cfg.IsReadOnly)
             End Sub)
    End Sub
End Class
