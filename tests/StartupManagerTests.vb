Imports GTA_Setting_Manager.My

Public Class StartupManagerTests
    <Fact>
    Public Sub Manager_AddsEditsDeletesAndReorders_KeptInTheGsmFileAndReadBack()
        OnUi(Sub()
                 ' Deleting the III startup file keeps programs saved by earlier runs out of the
                 ' manager.
                 File.Delete(Path.Combine(MyProject.Application.Info.DirectoryPath, "GTA3 Startup.gsm"))
                 Dim game As String = MakeGame(III_Line)
                 Dim main As frmMain = StartProgram(game)
                 Dim manager As frmStartupPrograms = MyProject.Forms.frmStartupPrograms
                 Dim program As frmStartupProgram = MyProject.Forms.frmStartupProgram
                 ' Fills in the program window the next time the manager opens it, and presses OK.
                 Dim fill = Sub(title As String) WhenReady(Function() program.Visible, Sub()
                                                                                          program.txtTitle.Text = title
                                                                                          ' Only an empty file name is filled in, so an edit
                                                                                          ' keeps the existing one.
                                                                                          If program.txtFileName.Text = "" Then program.txtFileName.Text = Path.Combine(game, "data", "handling.cfg")
                                                                                          program.cmdOK.PerformClick()
                                                                                      End Sub)
                 ' The manager's steps run from the timer while OptionsToolStripMenuItem's click
                 ' below is showing the manager.
                 WhenReady(Function() manager.Visible, Sub()
                                                           For Each title As String In {"A", "B", "C"}
                                                               fill(title)
                                                               manager.tsbAdd.PerformClick()
                                                           Next
                                                           manager.lstStartupPrograms.Focus()
                                                           ' The edit turns A, B, C into A2, B, C. Deleting row
                                                           ' 1 leaves A2, C, and moving C up gives C, A2.
                                                           manager.lstStartupPrograms.Items(0).Selected = True
                                                           fill("A2")
                                                           manager.tsbEdit.PerformClick()
                                                           manager.lstStartupPrograms.Items(1).Selected = True
                                                           Answer("Yes")
                                                           manager.tsbDelete.PerformClick()
                                                           manager.lstStartupPrograms.Items(1).Selected = True
                                                           manager.tsbUp.PerformClick()
                                                           manager.cmdOK.PerformClick()
                                                       End Sub)
                 main.OptionsToolStripMenuItem.PerformClick()
                 ' Reading the file back into the table shows the order was saved, not only held
                 ' in the open manager.
                 main.Load_GTAStartupPrograms(xDeclare.xD.fiGTAStartupDatabase.FullName)
                 Dim kept = xDeclare.xD.dbStartupPrograms.dtStartupPrograms_III.Select("", "Order ASC")
                 ' Sorted by Order, the rows read back as C, then A2.
                 Assert.Equal({"C", "A2"}, kept.Select(Function(r) r("Title").ToString))
             End Sub)
    End Sub
End Class
