Imports System.Threading
Imports GTA_Setting_Manager.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a UI thread of its own per test (so My.Forms starts fresh), game folders
''' made on disk, and answers to the program's message boxes.
''' </summary>
Module TestKit
    Public Const III_Line As String = "LANDSTAL 1700.0 2.2 5.0 2.0 0.0 0.0 -0.2 75 0.75 0.85 0.5 4 160.0 22.0 4 D 5.5 0.5 0 35.0 1.0 0.1 0.44 0.6 20000 0.35 -0.15 0.5 20 1 1"
    Public Const VC_Line As String = "LANDSTAL 1700.0 2.2 4.4 1.8 0.0 0.0 -0.3 85 0.75 0.85 0.5 5 160.0 25.0 4 D 8.5 0.45 0 30.0 1.2 0.1 0.0 0.3 10000 0.3 -0.2 0.5 0.0 4011 0 1"

    ''' <summary>The stand-ins folder, stubs/ at the repository's root.</summary>
    Public ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../stubs"))

    Private ReadOnly Answers As New Queue(Of String)
    Private Unanswered As String

    ''' <summary>Runs a test body on a new STA thread and hands back its failure.</summary>
    Public Sub OnUi(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim tick As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler tick.Tick, AddressOf AnswerOpenBox
                                tick.Start()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    tick.Stop()
                                    For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        Answers.Clear()
        If Unanswered IsNot Nothing AndAlso failure Is Nothing Then failure = New Exception("Unexpected message: " & Unanswered)
        Unanswered = Nothing
        If failure IsNot Nothing Then Throw New Exception(failure.ToString, failure)
    End Sub

    ''' <summary>The next message boxes are answered with these buttons, in order ("Yes", "No", "OK"...).</summary>
    Public Sub Answer(ByVal ParamArray buttons() As String)
        For Each b As String In buttons
            Answers.Enqueue(b)
        Next
    End Sub

    Private Sub AnswerOpenBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.GetType.Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Dim wanted As String = If(Answers.Count > 0, Answers.Dequeue, "OK")
            For Each c As Control In f.Controls
                If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = wanted Then
                    CType(c, Button).PerformClick()
                    Exit Sub
                End If
            Next
            Unanswered = f.Text & " (no button " & wanted & ")"
            f.Close()
            Exit Sub
        Next
    End Sub

    ''' <summary>A new game folder whose data\handling.cfg holds the lines.</summary>
    Public Function MakeGame(ByVal ParamArray lines() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath, "gsm-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "data"))
        File.WriteAllLines(Path.Combine(dir, "data", "handling.cfg"), lines)
        Return dir
    End Function

    ''' <summary>Starts the main window as the program does, on the folder remembered in the registry.</summary>
    Public Function StartProgram(ByVal gameFolder As String) As frmMain
        For Each veh As String In {"GTA3 Settings.veh", "GTAVC Settings.veh", "GTASA Settings.veh"}
            File.Delete(Path.Combine(MyProject.Application.Info.DirectoryPath, veh))
        Next
        MyProject.Computer.Registry.CurrentUser.CreateSubKey("Software\Fabrikam Labs\" & MyProject.Application.Info.Title & "\Settings").SetValue("CurrentFolder", gameFolder)
        Dim main As frmMain = MyProject.Forms.frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function
End Module
