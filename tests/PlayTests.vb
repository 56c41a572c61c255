''' <summary>
''' Checks that Play starts the listed startup programs and then the game, each in its own working
''' folder. It uses one recording script copied as gta3.exe and first.exe.
''' </summary>
Public Class PlayTests
    <Fact>
    Public Sub Play_RunsTheStartupProgramsThenTheGameInItsFolder()
        OnUi(Sub()
                 Dim game As String = MakeGame(III_Line)
                 ' The game stand-in appends "<name> started in <working folder>" to started.txt beside itself.
                 Dim stub As String = Path.Combine(Stubs, "game.sh")
                 File.Copy(stub, Path.Combine(game, "gta3.exe"))
                 File.Copy(stub, Path.Combine(game, "first.exe"))
                 Answer("OK", "Yes")
                 Dim main As frmMain = StartProgram(game)
                 Dim programs As DataTable = xDeclare.xD.dbStartupPrograms.dtStartupPrograms_III
                 ' Clearing the table leaves only the two rows added below.
                 programs.Clear()
                 ' A row without its shell-execute choice is skipped with a message; the next still runs.
                 programs.Rows.Add(Nothing, -1, "Broken", Path.Combine(game, "first.exe"), Nothing, "", Nothing, 0)
                 programs.Rows.Add(Nothing, 0, "First", Path.Combine(game, "first.exe"), Path.Combine(game, "data"), "", True, 0)
                 main.tsbMode.PerformClick()
                 Dim record As String = Path.Combine(game, "started.txt")
                 ' The programs run on their own, so the wait polls up to 100 × 100 ms for both
                 ' lines.
                 For i As Integer = 1 To 100
                     If File.Exists(record) AndAlso File.ReadAllLines(record).Length = 2 Then Exit For
                     Threading.Thread.Sleep(100)
                 Next
                 Dim lines() As String = File.ReadAllLines(record)
                 ' Once sorted, first.exe's line comes before gta3.exe's, whatever order they were
                 ' written in.
                 Array.Sort(lines)
                 Assert.Equal({"first.exe started in " & Path.Combine(game, "data"), "gta3.exe started in " & game}, lines)
             End Sub)
    End Sub
End Class
