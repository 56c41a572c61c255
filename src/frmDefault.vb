''' <summary>
''' A window that keeps itself on screen and manages focus among three text boxes. When the user
''' closes it, it hides instead. Switching tabs focuses the text box tied to the tab index, and
''' double-clicking a box selects all its text. ResizeBegin records the starting size and whether
''' the window sat near the screen's center. ResizeEnd then re-centers a window that changed size
''' and clamps it inside the working area.
''' </summary>
Public Class frmDefault

  Private pbSize As Size
  Private pbResizeFromCenter As Boolean

  Private Sub Form_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
    pbSize = Me.Size
    pbResizeFromCenter = False
    ' The window counts as centered when Left is within 50 pixels of the centered position and Top
    ' is from 23 above to 33 below it. For example, a working width of 1920 and a form width of
    ' 800 give a centered Left of 560, so Left 510 to 610 qualifies.
    If Me.Left >= ((My.Computer.Screen.WorkingArea.Width - Me.Width) * 0.5) - 50 And _
       Me.Left <= ((My.Computer.Screen.WorkingArea.Width - Me.Width) * 0.5) + 50 And _
       Me.Top >= ((My.Computer.Screen.WorkingArea.Height - Me.Height) * 0.5) - 23 And _
       Me.Top <= ((My.Computer.Screen.WorkingArea.Height - Me.Height) * 0.5) + 33 Then pbResizeFromCenter = True
  End Sub

  Private Sub Form_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
    ' Only a real size change re-centers, so a plain drag, which also ends in ResizeEnd, leaves
    ' the window where it was dropped.
    If Not pbSize = Me.Size AndAlso pbResizeFromCenter Then Me.CenterToScreen()
    EnsureVisible_Border()
  End Sub

  Private Sub EnsureVisible_Border()
    ' Right and bottom are clamped before left and top, so a window larger than the working area
    ' ends pinned at the top-left corner.
    If Me.Left + Me.Width > My.Computer.Screen.WorkingArea.Right Then Me.Left = My.Computer.Screen.WorkingArea.Right - Me.Width
    If Me.Top + Me.Height > My.Computer.Screen.WorkingArea.Bottom Then Me.Top = My.Computer.Screen.WorkingArea.Bottom - Me.Height
    If Me.Left < My.Computer.Screen.WorkingArea.Left Then Me.Left = My.Computer.Screen.WorkingArea.Left
    If Me.Top < My.Computer.Screen.WorkingArea.Top Then Me.Top = My.Computer.Screen.WorkingArea.Top
  End Sub

  Private Sub frmDefault_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Select(0, 0) puts the caret at the start with no text selected.
    txtHandlingSA.Select(0, 0)
    txtHandlingVC.Select(0, 0)
    txtHandlingIII.Select(0, 0)
  End Sub

  Private Sub frmDefault_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    ' Runs the tab handler directly so the starting tab's text box gets focus without waiting for
    ' a tab change; the handler ignores e, so Nothing is fine.
    TabControl1_SelectedIndexChanged(TabControl1, Nothing)
  End Sub

  Private Sub frmDefault_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Only the user's own close hides the window; a shutdown or the program's exit closes it.
    If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
    ' Cancelling keeps the form and its contents alive so it can be shown again.
    e.Cancel = True
    Me.Hide()
  End Sub

  Private Sub txtHandlingVC_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHandlingVC.MouseDoubleClick
    txtHandlingVC.SelectAll()
  End Sub

  Private Sub txtHandlingSA_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHandlingSA.MouseDoubleClick
    txtHandlingSA.SelectAll()
  End Sub

  Private Sub txtHandlingIII_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHandlingIII.MouseDoubleClick
    txtHandlingIII.SelectAll()
  End Sub

  Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
    ' Index -1 or any index above 2 matches no case and changes nothing; any exception from Focus
    ' is discarded.
    Try
      Select Case TabControl1.SelectedIndex
        Case 0
          txtHandlingIII.Focus()
        Case 1
          txtHandlingVC.Focus()
        Case 2
          txtHandlingSA.Focus()
      End Select
    Catch ex As Exception
    End Try
  End Sub
End Class
