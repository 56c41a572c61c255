Imports GTA_Setting_Manager.My

Public Class EditorSaveRowTests
    <Theory>
    <InlineData(III_Line)>
    <InlineData(VC_Line)>
    Public Sub Save_LeavesTheRowAsTheListShowsIt(ByVal line As String)
        OnUi(Sub()
                 Answer("OK")
                 Dim main As frmMain = StartProgram(MakeGame(line))
                 Dim isIII As Boolean = main.tsbMode.Text = "GTA III"
                 Dim save As ToolStripItem = If(isIII, MyProject.Forms.frmEdit_III_Handling.tsbSave, MyProject.Forms.frmEdit_VC_Handling.tsbSave)
                 AddHandler save.Owner.FindForm.Shown, Sub() save.PerformClick()
                 main.lstVehicleData.Items(0).Selected = True
                 main.tsbEdit.PerformClick()
                 Dim saved As String() = RowTexts(main.lstVehicleData)
                 If isIII Then xF.List_IIIData(main.lstVehicleData) Else xF.List_VCData(main.lstVehicleData)
                 Assert.Equal(RowTexts(main.lstVehicleData), saved)
             End Sub)
    End Sub

    Private Function RowTexts(ByVal list As ListView) As String()
        Return list.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray
    End Function
End Class
