<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefault
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDefault))
    Me.txtHandlingVC = New System.Windows.Forms.TextBox()
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.TabPage1 = New System.Windows.Forms.TabPage()
    Me.TabPage2 = New System.Windows.Forms.TabPage()
    Me.txtHandlingSA = New System.Windows.Forms.TextBox()
    Me.TabPage3 = New System.Windows.Forms.TabPage()
    Me.txtHandlingIII = New System.Windows.Forms.TextBox()
    Me.TabControl1.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    Me.TabPage2.SuspendLayout()
    Me.TabPage3.SuspendLayout()
    Me.SuspendLayout()
    '
    'txtHandlingVC
    '
    Me.txtHandlingVC.AcceptsReturn = True
    Me.txtHandlingVC.AcceptsTab = True
    Me.txtHandlingVC.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtHandlingVC.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtHandlingVC.Location = New System.Drawing.Point(3, 3)
    Me.txtHandlingVC.Multiline = True
    Me.txtHandlingVC.Name = "txtHandlingVC"
    Me.txtHandlingVC.ReadOnly = True
    Me.txtHandlingVC.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.txtHandlingVC.Size = New System.Drawing.Size(572, 324)
    Me.txtHandlingVC.TabIndex = 0
    Me.txtHandlingVC.Text = resources.GetString("txtHandlingVC.Text")
    Me.txtHandlingVC.WordWrap = False
    '
    'TabControl1
    '
    Me.TabControl1.Controls.Add(Me.TabPage3)
    Me.TabControl1.Controls.Add(Me.TabPage1)
    Me.TabControl1.Controls.Add(Me.TabPage2)
    Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControl1.ItemSize = New System.Drawing.Size(110, 22)
    Me.TabControl1.Location = New System.Drawing.Point(4, 4)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(586, 360)
    Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
    Me.TabControl1.TabIndex = 1
    '
    'TabPage1
    '
    Me.TabPage1.Controls.Add(Me.txtHandlingVC)
    Me.TabPage1.Location = New System.Drawing.Point(4, 26)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage1.Size = New System.Drawing.Size(578, 330)
    Me.TabPage1.TabIndex = 0
    Me.TabPage1.Text = "GTA Vice City"
    Me.TabPage1.UseVisualStyleBackColor = True
    '
    'TabPage2
    '
    Me.TabPage2.Controls.Add(Me.txtHandlingSA)
    Me.TabPage2.Location = New System.Drawing.Point(4, 26)
    Me.TabPage2.Name = "TabPage2"
    Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage2.Size = New System.Drawing.Size(578, 330)
    Me.TabPage2.TabIndex = 1
    Me.TabPage2.Text = "GTA San Andreas"
    Me.TabPage2.UseVisualStyleBackColor = True
    '
    'txtHandlingSA
    '
    Me.txtHandlingSA.AcceptsReturn = True
    Me.txtHandlingSA.AcceptsTab = True
    Me.txtHandlingSA.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtHandlingSA.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtHandlingSA.Location = New System.Drawing.Point(3, 3)
    Me.txtHandlingSA.Multiline = True
    Me.txtHandlingSA.Name = "txtHandlingSA"
    Me.txtHandlingSA.ReadOnly = True
    Me.txtHandlingSA.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.txtHandlingSA.Size = New System.Drawing.Size(572, 324)
    Me.txtHandlingSA.TabIndex = 2
    Me.txtHandlingSA.Text = resources.GetString("txtHandlingSA.Text")
    Me.txtHandlingSA.WordWrap = False
    '
    'TabPage3
    '
    Me.TabPage3.Controls.Add(Me.txtHandlingIII)
    Me.TabPage3.Location = New System.Drawing.Point(4, 26)
    Me.TabPage3.Name = "TabPage3"
    Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage3.Size = New System.Drawing.Size(578, 330)
    Me.TabPage3.TabIndex = 2
    Me.TabPage3.Text = "GTA III"
    Me.TabPage3.UseVisualStyleBackColor = True
    '
    'txtHandlingIII
    '
    Me.txtHandlingIII.AcceptsReturn = True
    Me.txtHandlingIII.AcceptsTab = True
    Me.txtHandlingIII.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtHandlingIII.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtHandlingIII.Location = New System.Drawing.Point(3, 3)
    Me.txtHandlingIII.Multiline = True
    Me.txtHandlingIII.Name = "txtHandlingIII"
    Me.txtHandlingIII.ReadOnly = True
    Me.txtHandlingIII.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.txtHandlingIII.Size = New System.Drawing.Size(572, 324)
    Me.txtHandlingIII.TabIndex = 0
    Me.txtHandlingIII.Text = resources.GetString("txtHandlingIII.Text")
    Me.txtHandlingIII.WordWrap = False
    '
    'frmDefault
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(592, 366)
    Me.Controls.Add(Me.TabControl1)
    Me.MinimumSize = New System.Drawing.Size(250, 128)
    Me.Name = "frmDefault"
    Me.Padding = New System.Windows.Forms.Padding(4, 4, 2, 2)
    Me.ShowIcon = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "GTA Original Handling"
    Me.TabControl1.ResumeLayout(False)
    Me.TabPage1.ResumeLayout(False)
    Me.TabPage1.PerformLayout()
    Me.TabPage2.ResumeLayout(False)
    Me.TabPage2.PerformLayout()
    Me.TabPage3.ResumeLayout(False)
    Me.TabPage3.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents txtHandlingVC As System.Windows.Forms.TextBox
  Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
  Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
  Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
  Friend WithEvents txtHandlingSA As System.Windows.Forms.TextBox
  Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
  Friend WithEvents txtHandlingIII As System.Windows.Forms.TextBox
End Class
