' Declares a Windows Forms dialog for editing handling settings, made up of text boxes, labels,
' menu items, tooltips and a timer held as fields. The constructor runs InitializeComponent first,
' and Dispose releases the shared components container. A private FormLoaded flag records whether
' loading has finished.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEdit_SA_Handling
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent runs before any other setup, so later code can rely on what it creates.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' This only runs when disposing is True, which means Dispose was called directly rather
        ' than from finalization. The Nothing check covers a form that never registered any
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Friend access lets other code in the
    ''' same assembly reach them.
    ''' </summary>
    Friend WithEvents SettingNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents SettingDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents SettingName As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer_DeactivateToolTip As System.Windows.Forms.Timer
    Friend WithEvents btnCancelSaveSettings As System.Windows.Forms.Button
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompareToOriginalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents HandlingFlags As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EngineInertia As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SuspensionHighSpdComDamp As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents AnimationGroup As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' There are two separate ToolTip components, ToolTip1 and ToolTipInfo, so each can keep its
    ''' own settings.
    ''' </summary>
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' This field starts as False, the default for a Boolean. The cmbSettings and lstFlags
    ''' handlers act only while it is True.
    ''' </summary>
    Private FormLoaded As Boolean
End Class
