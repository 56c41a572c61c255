Imports GTA_Setting_Manager.My

''' <summary>
''' What these tests add to TestKit: work done inside a window the program shows with ShowDialog.
''' </summary>
Module WhenKit
    ''' <summary>Runs act once, on the first timer tick at which ready() holds.</summary>
    Public Sub WhenReady(ByVal ready As Func(Of Boolean), ByVal act As Action)
        ' A Windows Forms timer ticks on the UI thread, and a ShowDialog window's message loop
        ' handles those ticks too. So act can work inside a modal window while the click that
        ' opened it has not returned. If ready never holds, the ticking goes on.
        Dim tick As New Timer With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  If Not ready() Then Exit Sub
                                  ' Stopping first keeps act to one run even if act pumps
                                  ' messages, as a button that opens or closes a window does.
                                  tick.Stop()
                                  act()
                              End Sub
        tick.Start()
    End Sub
End Module

Public Class MainWindowTests
    Private Shared Function Names(ByVal main As frmMain) As String
        Return String.Join(" ", main.lstVehicleData.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Function

    Private Shared Function Marked(ByVal main As frmMain) As String
        Return String.Join(" ", main.lstVehicleData.Items.Cast(Of ListViewItem).Where(Function(i) i.ForeColor = Drawing.Color.Blue).Select(Function(i) i.Text))
    End Function

    <Fact>
    Public Sub Search_FindMarksRowsContainingTheText_TypingMarksNamesStartingWithIt()
        OnUi(Sub()
                 ' STINGER also has 45000 where the others have 20000, which gives one row a
                 ' unique field value.
                 Dim main As frmMain = StartProgram(MakeGame(III_Line, III_Line.Replace("LANDSTAL", "STINGER").Replace(" 20000 ", " 45000 "), III_Line.Replace("LANDSTAL", "IDAHO")))
                 Assert.True(main.txtFind.Width >= 150)
                 ' Typing alone marks names that start with the text: "st" takes STINGER but not
                 ' LANDSTAL.
                 main.txtFind.Text = "st"
                 Assert.Equal("STINGER", Marked(main))
                 Assert.Equal(" 1 Result", main.lblResults.Text)
                 ' The button marks rows containing the text anywhere, which adds LANDSTAL, and
                 ' the label turns plural.
                 main.tsbSearch.PerformClick()
                 Assert.Equal("LANDSTAL STINGER", Marked(main))
                 Assert.Equal(" 2 Results", main.lblResults.Text)
                 ' 45000 is only in STINGER's fields, so the button search reads values as well as
                 ' names.
                 main.txtFind.Text = "45000"
                 main.tsbSearch.PerformClick()
                 Assert.Equal("STINGER", Marked(main))
                 main.txtFind.Text = ""
                 Assert.Equal("", Marked(main) & main.lblResults.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Sort_SecondHeaderClickReverses_ResizeChoiceIsRememberedAtStart()
        OnUi(Sub()
                 ' Masses of 1700, 1300 and 3800 put column 1 in ascending order as IDAHO,
                 ' LANDSTAL, LINERUN.
                 Dim game As String = MakeGame(III_Line, III_Line.Replace("LANDSTAL 1700.0", "IDAHO 1300.0"), III_Line.Replace("LANDSTAL 1700.0", "LINERUN 3800.0"))
                 Dim main As frmMain = StartProgram(game)
                 ' OnColumnClick is protected, so reflection raises ColumnClick as a header click
                 ' would.
                 Dim click = Sub(col As Integer) GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.lstVehicleData, {New ColumnClickEventArgs(col)})
                 click(1)
                 Assert.Equal("IDAHO LANDSTAL LINERUN", Names(main))
                 click(1)
                 Assert.Equal("LINERUN LANDSTAL IDAHO", Names(main))
                 main.ResizeListToContentToolStripMenuItem.PerformClick()
                 main.Close()
                 ' Setting None before the restart proves that the ColumnContent seen afterwards
                 ' was read back at start.
                 xDeclare.xO.ColumnResizeStyle = ColumnHeaderAutoResizeStyle.None
                 main = StartProgram(game)
                 Assert.Equal(ColumnHeaderAutoResizeStyle.ColumnContent, xDeclare.xO.ColumnResizeStyle)
                 main.ResizeListToColumnsToolStripMenuItem.PerformClick()
                 ' The fit-to-columns choice is stored as HeaderSize, whose
                 ' ColumnHeaderAutoResizeStyle value is 1.
                 Assert.Equal(1, xDeclare.xS.RegOptions.GetValue("ColumnResizeStyle"))
             End Sub)
    End Sub

    <Fact>
    Public Sub Save_RewritesTheFileKeepingTheFirstBak_CloseAndExitAskFirst()
        OnUi(Sub()
                 Dim game As String = MakeGame(III_Line)
                 Dim cfg As String = Path.Combine(game, "data", "handling.cfg")
                 Dim main As frmMain = StartProgram(game)
                 ' An edit changes the file image and marks the file changed, as the editor's Save does.
                 Dim edit = Sub(mass As String)
                                xDeclare.xD.dbHandlingIII.dtImage.Rows(0)(0) = III_Line.Replace("1700.0", mass)
                                xDeclare.xS.FileChanged = True
                                main.mnuSaveChanges.Enabled = True
                            End Sub
                 edit("1800.0")
                 main.mnuSaveChanges.PerformClick()
                 edit("1900.0")
                 main.tsbSaveChanges.PerformClick()
                 Assert.Equal(III_Line.Replace("1700.0", "1900.0"), File.ReadAllLines(cfg)(0))
                 ' The backup still holds 1700.0, not the 1800.0 of the first save, so the second
                 ' save left the existing .bak alone.
                 Assert.Equal(III_Line, File.ReadAllLines(Path.ChangeExtension(cfg, ".bak"))(0))
                 Assert.False(main.mnuSaveChanges.Enabled)
                 edit("2000.0")
                 ' One Cancel answers the close prompt and one answers the exit prompt. Each
                 ' leaves the program open with the unsaved 2000.0.
                 Answer("Cancel", "Cancel")
                 main.mnuCloseDatabase.PerformClick()
                 Assert.True(xDeclare.xS.FileOpen)
                 main.mnuExit.PerformClick()
                 Assert.False(main.IsDisposed)
                 ' Yes, but the save fails (the folder is gone): the window stays open with the edit.
                 Directory.Move(game, game & ".away")
                 Answer("Yes", "OK")
                 main.mnuExit.PerformClick()
                 Assert.False(main.IsDisposed)
                 ' With the folder back, Yes saves and closes, and the 2000.0 kept through the
                 ' refused exits reaches the file.
                 Directory.Move(game & ".away", game)
                 Answer("Yes")
                 main.mnuExit.PerformClick()
                 Assert.True(main.IsDisposed)
                 Assert.Equal(III_Line.Replace("1700.0", "2000.0"), File.ReadAllLines(cfg)(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub ViewOriginalData_AndAbout_Open()
        OnUi(Sub()
                 Dim main As frmMain = StartProgram(MakeGame(III_Line))
                 main.mnuViewOriginalData.PerformClick()
                 Assert.True(MyProject.Forms.frmDefault.Visible)
                 Assert.NotEqual("", MyProject.Forms.frmDefault.txtHandlingIII.Text)
                 Dim about As frmAbout = MyProject.Forms.frmAbout
                 Dim title As String = Nothing
                 ' The assert after the About click relies on that click returning only once the
                 ' window has closed, so the title is read and OK is pressed from the timer.
                 WhenReady(Function() about.Visible, Sub()
                                                         title = about.lblTitle.Text
                                                         about.btnOK.PerformClick()
                                                     End Sub)
                 main.mnuAbout.PerformClick()
                 Assert.Equal(MyProject.Application.Info.Title, title)
                 ' The program's exit (as a shutdown) closes the original data window instead of hiding it.
                 Dim quit As New ComponentModel.CancelEventArgs
                 ' This overload raises FormClosing on every open form and reports any cancel.
                 ' False means no window, including the original data one, held the exit back.
                 System.Windows.Forms.Application.Exit(quit)
                 Assert.False(quit.Cancel)
             End Sub)
    End Sub

    <Fact>
    Public Sub StatusBar_LeftClickOpensTheFolder_RightClickOpensTheHandlingFile()
        OnUi(Sub()
                 ' The explorer.exe and notepad.exe stand-ins append the argument they got to /tmp/<name>.txt.
                 Environment.SetEnvironmentVariable("PATH", Stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
                 Dim records() As String = {"/tmp/explorer.exe.txt", "/tmp/notepad.exe.txt"}
                 ' Records from an earlier run would satisfy the wait below, so they are deleted
                 ' first.
                 For Each record As String In records
                     File.Delete(record)
                 Next
                 Dim game As String = MakeGame(III_Line)
                 Dim main As frmMain = StartProgram(game)
                 ' A click on the status strip over the label, as the mouse gives it.
                 Dim at As Drawing.Point = main.lblDatabase.Bounds.Location + New Drawing.Size(5, 5)
                 Dim click = Sub(button As MouseButtons)
                                 ' The three calls follow a real click's order: move over the
                                 ' label, press, release. Each is a protected ToolStrip method
                                 ' reached by reflection.
                                 For Each name As String In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
                                     GetType(ToolStrip).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.SB1, {New MouseEventArgs(button, 1, at.X, at.Y, 0)})
                                 Next
                             End Sub
                 click(MouseButtons.Left)
                 click(MouseButtons.Right)
                 ' The launched programs run on their own, so the test polls up to 50 × 100 ms,
                 ' about 5 seconds.
                 For i As Integer = 1 To 50
                     If records.All(AddressOf File.Exists) Then Exit For
                     Threading.Thread.Sleep(100)
                 Next
                 Assert.Equal({game}, File.ReadAllLines(records(0)))
                 ' The right click's path is the folder plus \Data\Handling.cfg, with exactly that
                 ' spelling and separator.
                 Assert.Equal({game & "\Data\Handling.cfg"}, File.ReadAllLines(records(1)))
             End Sub)
    End Sub
End Class
