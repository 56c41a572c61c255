''' <summary>
''' Lists failures per column from batch edits and default restores: vehicle, column name and
''' exception message.
''' </summary>
Public Class frmErrorBatch

End Class
