''' <summary>
''' Opened only by the editors' Paste > Select... item, which every editor keeps hidden.
''' </summary>
Public Class frmSelectPasteVehicle
    Inherits System.Windows.Forms.Form
End Class
