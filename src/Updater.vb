Imports System.IO
Imports System.Net
Imports System.ComponentModel

Public Class Updater
    ''' <summary>
    ''' Runs the check off the calling thread; the completion handler then prompts the user and
    ''' downloads.
    ''' </summary>
    Private Shared WithEvents bwUpdater As New BackgroundWorker
    Private Shared WithEvents dlgSave As New SaveFileDialog
    ''' <summary>
    ''' These fields are filled in DoWork from the update file and read after completion to build
    ''' the prompt, the download and the cancel cleanup.
    ''' </summary>
    Private Shared strUpdateAppName As String
    Private Shared strUpdateURL As String
    Private Shared strUpdateVersion As String
    Private Shared strUpdateSaveFile As String

    Public Shared Sub CheckUpdates(Optional ByVal intWait As Integer = 0)
        ' A request made while a check is running is ignored rather than queued.
        If Not bwUpdater.IsBusy Then bwUpdater.RunWorkerAsync(intWait)
    End Sub

    Private Shared Sub bwUpdater_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwUpdater.DoWork
        ' Locations are tried in order, and the first whose file names this application ends the
        ' search.
        Dim arrstrURL() As String = New String() {"http://www.fenritia.110mb.com/download/", "http://www.fenritia.com/download/"}
        Dim strURL As String

        ' The argument is a delay in milliseconds; 0 or less starts the check immediately.
        If e.Argument > 0 Then Threading.Thread.Sleep(e.Argument)

        For Each strURL In arrstrURL
            Try
                ' Appends a per-application file name: a title "My App" becomes "My_App.txt".
                strURL = strURL & My.Application.Info.Title.Replace(" ", "_") & ".txt"
                Dim rqRequest As WebRequest = WebRequest.Create(strURL)
                ' The file must start with three lines: application name, download address and
                ' version. A missing line makes ReadLine return Nothing, Trim then throws, and the
                ' next location is tried.
                Using rsResponse As WebResponse = rqRequest.GetResponse, stmReader As Stream = rsResponse.GetResponseStream, srRead As StreamReader = New StreamReader(stmReader)
                    strUpdateAppName = srRead.ReadLine.Trim
                    strUpdateURL = srRead.ReadLine.Trim
                    strUpdateVersion = srRead.ReadLine.Trim
                End Using
                If My.Application.Info.Title = strUpdateAppName Then
                    If Not My.Application.Info.Version.ToString(4) = strUpdateVersion Then
                        e.Result = True
                    End If
                    Exit For
                End If
            Catch ex As Exception

            End Try
        Next

    End Sub

    Private Shared Sub bwUpdater_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bwUpdater.RunWorkerCompleted

        ' A Nothing result converts to False, so no prompt appears when no update was found.
        If e.Result Then
            Beep()
            If MsgBox(My.Application.Info.Title & " v" & strUpdateVersion & " is available, would you like to download it?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Update") = MsgBoxResult.Yes Then
                Try
                    dlgSave.Title = "Download " & My.Application.Info.Title & " v" & strUpdateVersion
                    dlgSave.FileName = My.Application.Info.Title & ".zip"
                    dlgSave.Filter = "Zip File (*.zip)|*.zip"
                    If dlgSave.ShowDialog = DialogResult.OK Then
                        ' Kept so a cancelled download can delete the partial file.
                        strUpdateSaveFile = dlgSave.FileName
                        ' No progress dialog (showUI): Mono's throws a NullReferenceException when created.
                        My.Computer.Network.DownloadFile(strUpdateURL, dlgSave.FileName, "", "", False, 30000, True)
                        MsgBox(My.Application.Info.Title & " v" & strUpdateVersion & " was saved to the following location:" & vbNewLine & strUpdateSaveFile, MsgBoxStyle.Information)
                    End If
                Catch ex As Exception
                    ' On cancellation the partial file is removed, and a failed delete is ignored
                    ' so the message still shows.
                    If TypeOf ex Is OperationCanceledException Then
                        Try
                            File.Delete(strUpdateSaveFile)
                        Catch
                        End Try
                        MsgBox("Download cancelled.", MsgBoxStyle.Exclamation, "Update")
                    Else
                        MsgBox("Error downloading update: " & ex.Message, MsgBoxStyle.Critical, "Update")
                    End If
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Validates the chosen path before the dialog closes: setting e.Cancel keeps it open so the
    ''' user can pick another file.
    ''' </summary>
    Private Shared Sub dlgSave_FileOK(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgSave.FileOk
        Try
            If IO.File.Exists(dlgSave.FileName) Then
                If New IO.FileInfo(dlgSave.FileName).IsReadOnly Then
                    MsgBox("Selected file is read only.", MsgBoxStyle.Exclamation, "Save File")
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            MsgBox("Error accessing the selected file: " & ex.Message, MsgBoxStyle.Critical, "Save File")
            e.Cancel = True
        End Try
    End Sub
End Class
