Imports GTA_Setting_Manager.My

Public Class BatchTests
    ''' <summary>Opens a game holding the line twice (LANDSTAL and IDAHO) and selects both vehicles.</summary>
    Private Sub StartWithBothSelected(ByVal line As String)
        Dim main As frmMain = StartProgram(MakeGame(line, line.Replace("LANDSTAL", "IDAHO")))
        For Each v As ListViewItem In main.lstVehicleData.Items
            v.Selected = True
        Next
    End Sub

    ''' <summary>Both vehicles' Mass is doubled in the list and in the image; DimX is left alone.</summary>
    Private Sub AssertMassDoubled(ByVal image As DataTable)
        ' Both counts are checked first, so neither loop below can pass on an empty collection.
        Assert.Equal(2, image.Rows.Count)
        Assert.Equal(2, MyProject.Forms.frmMain.lstVehicleData.Items.Count)
        For Each v As ListViewItem In MyProject.Forms.frmMain.lstVehicleData.Items
            Assert.Equal("3400", v.SubItems("Mass").Text)
            Assert.Equal("2.2", v.SubItems("DimX").Text)
        Next
        ' In the image, Mass 1700.0 × 2 = 3400.0 must sit tab-separated directly before the
        ' untouched DimX 2.2.
        For Each r As DataRow In image.Rows
            Assert.Contains(vbTab & "3400.0" & vbTab & "2.2" & vbTab, CStr(r(0)))
        Next
    End Sub

    <Fact>
    Public Sub III_MultiplyDoublesMassOfEverySelectedVehicle()
        OnUi(Sub()
                 StartWithBothSelected(III_Line)
                 Dim f As New frmEdit_III_Handling_Batch
                 f.Show()
                 ' In Multiply Values the Mass text is a factor, so 1700 becomes 3400.
                 f.cmbMode.SelectedItem = "Multiply Values"
                 f.Mass.Text = "2"
                 ' The reply is set before Save because the click asks for it while it runs.
                 Answer("Yes")
                 f.tsbSave.PerformClick()
                 AssertMassDoubled(xD.dbHandlingIII.dtImage)
             End Sub)
    End Sub

    <Fact>
    Public Sub VC_MultiplyDoublesMassOfEverySelectedVehicle()
        OnUi(Sub()
                 ' Inserting 0.3 before " 20 1 1" makes the line one value longer, so it opens as
                 ' VC data with the same Mass and DimX.
                 StartWithBothSelected(III_Line.Replace(" 20 1 1", " 0.3 20 1 1"))
                 Dim f As New frmEdit_VC_Handling_Batch
                 f.Show()
                 f.cmbMode.SelectedItem = "Multiply Values"
                 f.Mass.Text = "2"
                 Answer("Yes")
                 f.tsbSave.PerformClick()
                 AssertMassDoubled(xD.dbHandlingVC.dtImage)
             End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_WhileTheLastVehicleIsEdited_KeepsTheFinishedPass()
        OnUi(Sub()
                 StartWithBothSelected(III_Line)
                 Dim f As New frmEdit_III_Handling_Batch
                 f.Show()
                 f.cmbMode.SelectedItem = "Multiply Values"
                 f.Mass.Text = "2"
                 ' Cancel is pressed once the status reports the second and last vehicle. The
                 ' asserts show that the pass still finishes both vehicles, accepts its changes so
                 ' GetChanges is Nothing, and marks the file changed.
                 AddHandler f.lblStatus.TextChanged, Sub() If f.lblStatus.Text.StartsWith("Editing vehicle 2 of 2") Then f.tsbCancel.PerformClick()
                 Answer("Yes")
                 f.tsbSave.PerformClick()
                 AssertMassDoubled(xD.dbHandlingIII.dtImage)
                 Assert.Null(xD.dbHandlingIII.dtImage.GetChanges)
                 Assert.True(xDeclare.xS.FileChanged)
             End Sub)
    End Sub

    <Fact>
    Public Sub Apply_RefusesALetterWithoutAsking()
        OnUi(Sub()
                 StartWithBothSelected(III_Line)
                 Dim f As New frmEdit_III_Handling_Batch
                 f.Show()
                 ' 2x is not a number, so Save activates the tooltip and changes nothing, with no
                 ' prompt to answer.
                 f.Mass.Text = "2x"
                 f.tsbSave.PerformClick()
                 Assert.True(f.ToolTip1.Active)
                 Assert.Equal("1700", MyProject.Forms.frmMain.lstVehicleData.Items(0).SubItems("Mass").Text)
             End Sub)
    End Sub
End Class
