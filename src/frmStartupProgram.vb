' Collects the settings for one program to launch (title, executable, working directory,
' arguments, shell-execute flag and window state) in a modal dialog, with optional user name and
' password fields. Browse buttons open file and folder pickers that start from whatever the user
' has already typed. GetFile lets a caller open the file picker directly and learn whether it was
' cancelled. OK runs Validate_Info and sets DialogResult only when validation passes. Validation
' errors appear as a tooltip balloon, which a timer switches off again after it pops up.
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Public Class frmStartupProgram
    Public intID As Integer
    Public drObject As DataRow

    ''' <summary>
    ''' Resets the form to its defaults: shell execute checked and the first window-state entry
    ''' selected.
    ''' </summary>
    Public Sub ClearForm()
        txtTitle.Text = ""
        txtFileName.Text = ""
        txtWorkingDirectory.Text = ""
        txtArguments.Text = ""
        cbShellExecute.Checked = True
        cmbWindowState.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Checks the title, then the file name, then the working directory, and stops at the first
    ''' failure. A failure shows the tooltip on the offending box, moves focus there and returns
    ''' False. An empty working directory is accepted. Any exception shows a message box and also
    ''' returns False.
    ''' </summary>
    Private Function Validate_Info() As Boolean
        Try

            'Validate Title
            If Trim(txtTitle.Text) = "" Then
                ' Turning the tooltip off and on again brings it back after the timer has
                ' deactivated it, so this balloon can appear.
                ttError.Active = False
                ttError.Active = True
                ttError.ToolTipIcon = ToolTipIcon.Info
                ttError.ToolTipTitle = "Required Property"
                ttError.Show("Please enter the title you would like to use for this program.", txtTitle)
                txtTitle.Focus()
                Return False
            End If

            'Validate File Name
            If Trim(txtFileName.Text) = "" Then
                ttError.Active = False
                ttError.Active = True
                ttError.ToolTipIcon = ToolTipIcon.Info
                ttError.ToolTipTitle = "Required Property"
                ttError.Show("Please enter or choose a valid program to run.", txtFileName)
                txtFileName.Focus()
                Return False
            ElseIf Not My.Computer.FileSystem.FileExists(Trim(txtFileName.Text)) Then
                ttError.Active = False
                ttError.Active = True
                ttError.ToolTipIcon = ToolTipIcon.Error
                ttError.ToolTipTitle = "Invalid Program"
                ttError.Show("Please enter or choose a valid program to run.", txtFileName)
                txtFileName.Focus()
                Return False
            End If

            'Validate Working Directory
            If Trim(txtWorkingDirectory.Text) <> "" Then
                If Not My.Computer.FileSystem.DirectoryExists(Trim(txtWorkingDirectory.Text)) Then
                    ttError.Active = False
                    ttError.Active = True
                    ttError.ToolTipIcon = ToolTipIcon.Error
                    ttError.ToolTipTitle = "Invalid Directory"
                    ttError.Show("Please enter or choose a valid working directory.", txtWorkingDirectory)
                    txtWorkingDirectory.Focus()
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each balloon restarts the timer by disabling and re-enabling it, so the countdown always
    ''' runs from the most recent popup.
    ''' </summary>
    Private Sub ttError_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ttError.Popup
        Timer_DeactivateToolTip.Enabled = False
        Timer_DeactivateToolTip.Enabled = True
        Timer_DeactivateToolTip.Start()
    End Sub

    ''' <summary>
    ''' Deactivating the tooltip hides the balloon. The next Validate_Info failure reactivates it.
    ''' </summary>
    Private Sub Timer_DeactivateToolTip_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_DeactivateToolTip.Tick
        ttError.Active = False
        Timer_DeactivateToolTip.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns False when the user cancels. pbCancelOpen is set True before the dialog opens and is
    ''' cleared only by dlgOpen_FileOk. If Directory is empty, the dialog starts in a particular
    ''' subfolder of Program Files when that folder exists, and otherwise in Program Files itself.
    ''' </summary>
    Public Function GetFile(Optional ByVal Directory As String = "", Optional ByVal FileName As String = "") As Boolean
        Dim bReturn As Boolean = True

        pbCancelOpen = True

        With dlgOpen
            If Directory <> "" Then
                .InitialDirectory = Directory
            Else
                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Rockstar Games") Then
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Rockstar Games"
                Else
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                End If
            End If

            If FileName <> "" Then
                .FileName = FileName
            End If

            ' The text box changes only on OK, so a cancelled dialog leaves the previous path in
            ' place.
            If .ShowDialog = DialogResult.OK Then
                txtFileName.Text = dlgOpen.FileName
            End If

            If pbCancelOpen Then
                bReturn = False
            End If

        End With
        Return bReturn
    End Function

    Private Sub frmStartupProgram_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs the checkbox handler once so the user name and password controls match the
        ' checkbox's initial state.
        cbRunDifferentUser_CheckedChanged(Me, Nothing)
    End Sub

    Private Sub cbRunDifferentUser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbRunDifferentUser.CheckedChanged
        If cbRunDifferentUser.Checked Then
            lblUserName.Enabled = True
            lblPassword.Enabled = True
            txtUserName.Enabled = True
            txtPassword.Enabled = True
        Else
            lblUserName.Enabled = False
            lblPassword.Enabled = False
            txtUserName.Enabled = False
            txtPassword.Enabled = False
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Not Validate_Info() Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' Setting DialogResult on a modal form closes it and returns OK to the caller. An early
        ' exit above keeps the form open.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Cursor = Cursors.WaitCursor
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Picks a starting point in order: the typed file if it exists, then that file's parent
    ''' folder, then the working directory, then Documents. For example, if "C:\Tools\old.exe" is
    ''' missing but "C:\Tools" exists, the dialog opens in "C:\Tools".
    ''' </summary>
    Private Sub cmdFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileName.Click

        Try
            'Start From the Defined File
            If Trim(txtFileName.Text) <> "" And My.Computer.FileSystem.FileExists(txtFileName.Text) Then
                dlgOpen.FileName = txtFileName.Text

                'Start in the file's folder
            ElseIf Trim(txtFileName.Text) <> "" And My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.GetParentPath(txtFileName.Text)) Then
                dlgOpen.InitialDirectory = My.Computer.FileSystem.GetParentPath(txtFileName.Text)

                'Move to the working directory
            ElseIf Trim(txtWorkingDirectory.Text) <> "" And My.Computer.FileSystem.DirectoryExists(txtWorkingDirectory.Text) Then
                dlgOpen.InitialDirectory = txtWorkingDirectory.Text

                'Start in the document folder
            Else
                dlgOpen.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            End If

        Catch ex As Exception
            dlgOpen.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End Try

        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtFileName.Text = dlgOpen.FileName
        End If
    End Sub

    ''' <summary>
    ''' Prefers the folder of an existing program file. For "C:\Tools\app.exe" the picker opens at
    ''' "C:\Tools". Otherwise it uses the typed working directory if that exists, and finally
    ''' Documents.
    ''' </summary>
    Private Sub cmdWorkingDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWorkingDirectory.Click
        Try
            'Start from the file location
            If Trim(txtFileName.Text) <> "" And My.Computer.FileSystem.FileExists(txtFileName.Text) Then
                dlgFolder.SelectedPath = My.Computer.FileSystem.GetParentPath(txtFileName.Text)

                'Start From the Defined Directory
            ElseIf My.Computer.FileSystem.DirectoryExists(txtWorkingDirectory.Text) Then
                dlgFolder.SelectedPath = txtWorkingDirectory.Text

                'Start in the document folder
            Else
                dlgFolder.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            End If

        Catch ex As Exception
            dlgFolder.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End Try

        If dlgFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtWorkingDirectory.Text = dlgFolder.SelectedPath
        End If
    End Sub

    Private Sub dlgOpen_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgOpen.FileOk
        ' A confirmed file tells GetFile that the dialog was not cancelled.
        pbCancelOpen = False
    End Sub

    Private Sub frmStartupProgram_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Selecting the whole title lets the user overwrite it by typing straight away.
        txtTitle.Focus()
        txtTitle.SelectAll()
    End Sub
End Class
