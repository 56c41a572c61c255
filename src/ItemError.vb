''' <summary>
''' The reason the last verified line was refused (see Verify_III_Vehicle, Verify_VC_Vehicle).
''' </summary>
Public Structure ItemError
    Public Description As String
End Structure
