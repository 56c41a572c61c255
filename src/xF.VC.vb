Partial Module xF
    ' PLACEHOLDER: filled in by issue 4
    Public Sub List_VCData(ByRef List As ListView)
        Throw New NotImplementedException
    End Sub
    Public Function SetupFlagListVC(ByRef List As ListView) As Boolean
        Return True
    End Function
    Public Function Get_Flags_VC(ByRef List As ListView) As String
        Throw New NotImplementedException
    End Function
End Module
