' PLACEHOLDER: filled in by issue 5
Public Class frmEdit_III_Handling_Batch
    Inherits System.Windows.Forms.Form
End Class
