Imports System.Net
Imports System.Threading

Public Class UpdateTests
    ''' <summary>
    ''' Mono's WindowsFormsSynchronizationContext hands every post to a control of the first UI thread
    ''' it met: an earlier test's, ended. The program has one UI thread; this context posts to the
    ''' test's own, as that one would.
    ''' </summary>
    Private Class ThisThreadContext
        Inherits SynchronizationContext
        Private ReadOnly Target As New Control

        Public Sub New()
            Target.CreateControl()
        End Sub

        Public Overrides Sub Post(ByVal d As SendOrPostCallback, ByVal state As Object)
            Target.BeginInvoke(d, state)
        End Sub
    End Class

    ''' <summary>
    ''' The program's requests go through a listener on this machine (the test process's proxy), which
    ''' answers each from stubs/update by its path, as the update servers would.
    ''' </summary>
    <Fact>
    Public Sub UpdateCheckAtStart_OffersTheServedVersion_YesAndSaveDownloadIt()
        Dim served As String = Path.Combine(Stubs, "update")
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim server As New HttpListener
        server.Prefixes.Add("http://*:" & port & "/")
        server.Start()
        Dim serve As New Thread(Sub()
                                    Try
                                        Do
                                            Dim request As HttpListenerContext = server.GetContext
                                            Dim file As String = served & request.Request.Url.AbsolutePath
                                            If IO.File.Exists(file) Then
                                                Dim bytes() As Byte = IO.File.ReadAllBytes(file)
                                                request.Response.OutputStream.Write(bytes, 0, bytes.Length)
                                            Else
                                                request.Response.StatusCode = 404
                                            End If
                                            request.Response.Close()
                                        Loop
                                    Catch ex As HttpListenerException
                                    End Try
                                End Sub) With {.IsBackground = True}
        serve.Start()
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
        ' Earlier tests' checks never reported back to their ended threads, so the program's one update
        ' worker still counts as busy; it gets a new one, as at the program's own start.
        GetType(Updater).GetProperty("bwUpdater", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, New ComponentModel.BackgroundWorker)
        Dim saved As String = Path.Combine(MakeGame(), "update.zip")
        Try
            OnUi(Sub()
                     WindowsFormsSynchronizationContext.AutoInstall = False
                     SynchronizationContext.SetSynchronizationContext(New ThisThreadContext)
                     WhenReady(Function() SaveButton() IsNot Nothing,
                               Sub()
                                   Dim save As Button = SaveButton()
                                   Dim name As Control = AllControls(save.FindForm).First(Function(c) TypeOf c Is ComboBox AndAlso c.Text.EndsWith(".zip"))
                                   name.Text = saved
                                   save.PerformClick()
                               End Sub)
                     ' The first is the note that default settings were saved, as at any first start.
                     Answer("OK", "Yes", "OK")
                     StartProgram(MakeGame(III_Line))
                     For i As Integer = 1 To 200
                         If File.Exists(saved) Then Exit For
                         Application.DoEvents()
                         Thread.Sleep(50)
                     Next
                 End Sub)
            Assert.Equal(File.ReadAllBytes(Path.Combine(served, "download", "GTA_Setting_Manager.zip")), File.ReadAllBytes(saved))
        Finally
            WindowsFormsSynchronizationContext.AutoInstall = True
            WebRequest.DefaultWebProxy = proxy
            server.Stop()
        End Try
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>The Save button of the save dialog the program shows, once it is up.</summary>
    Private Shared Function SaveButton() As Button
        For Each f As Form In Application.OpenForms
            If Not f.Visible Then Continue For
            For Each c As Control In AllControls(f)
                If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = "Save" Then Return c
            Next
        Next
        Return Nothing
    End Function
End Class
