Imports GTA_Setting_Manager.My

Public Class EditorSaveRowTests
    <Theory>
    <InlineData("III", III_Line)>
    <InlineData("VC", VC_Line)>
    <InlineData("SA", SATests.SA_Line)>
    Public Sub Save_LeavesTheRowAsTheListShowsIt(ByVal edition As String, ByVal line As String)
        OnUi(Sub()
                 Answer("OK")
                 Dim main As frmMain = StartProgram(MakeGame(line))
                 Dim f As MyProject.MyForms = MyProject.Forms
                 ' The edition picks which editor's Save button is pressed.
                 Dim save As ToolStripItem = If(edition = "III", f.frmEdit_III_Handling.tsbSave, If(edition = "VC", f.frmEdit_VC_Handling.tsbSave, f.frmEdit_SA_Handling.tsbSave))
                 ' The handler is attached before tsbEdit is clicked because the editor is shown
                 ' inside that click. Pressing Save as soon as it appears lets the click return
                 ' with the row saved.
                 AddHandler save.Owner.FindForm.Shown, Sub() save.PerformClick()
                 main.lstVehicleData.Items(0).Selected = True
                 main.tsbEdit.PerformClick()
                 ' The row is read as the save left it, and then the edition's List_ method runs
                 ' on the same list. Every subitem text, the name first, must match, so Save
                 ' writes each field in the listing's format.
                 Dim saved As String() = RowTexts(main.lstVehicleData)
                 Select Case edition
                     Case "III" : xF.List_IIIData(main.lstVehicleData)
                     Case "VC" : xF.List_VCData(main.lstVehicleData)
                     Case "SA" : xF.List_SAData(main.lstVehicleData)
                 End Select
                 Assert.Equal(RowTexts(main.lstVehicleData), saved)
             End Sub)
    End Sub

    Private Function RowTexts(ByVal list As ListView) As String()
        ' The item text comes first, as SubItems(0), followed by each column's text in column
        ' order.
        Return list.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray
    End Function
End Class
