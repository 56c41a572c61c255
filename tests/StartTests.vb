Public Class StartTests
    <Fact>
    Public Sub Start_ReopensTheRememberedFolderIntoTheList()
        OnUi(Sub()
                 Dim game As String = MakeGame("; a comment", III_Line, III_Line.Replace("LANDSTAL", "IDAHO"))
                 Answer("OK")
                 Dim main As frmMain = StartProgram(game)
                 Assert.Equal(2, main.lstVehicleData.Items.Count)
                 Assert.NotNull(main.lstVehicleData.FindItemWithText("IDAHO"))
                 Assert.Equal("GTA III", main.tsbMode.Text)
                 Assert.Equal(game, main.lblDatabase.Text)
                 Assert.False(GTA_Setting_Manager.My.MyProject.Forms.frmSplash.Visible)
             End Sub)
    End Sub
End Class
