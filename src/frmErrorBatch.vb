''' <summary>
''' Lists restore failures per column: vehicle, setting name and exception message.
''' </summary>
Public Class frmErrorBatch

End Class
