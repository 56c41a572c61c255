Partial Module xF
    ' PLACEHOLDER: filled in by issue 3
    Public Function Verify_SA_ConfigFile(ByVal HandlingFile As String) As Boolean
        Return False
    End Function
    Public Function Parse_SA_Vehicle(ByVal strText As String) As String()
        Throw New NotImplementedException
    End Function
    Public Function Parse_SA_HandlingID(ByVal strHandlingLine As String) As String
        Throw New NotImplementedException
    End Function
    Public Function Parse_SA_VehicleOther(ByVal Setting As String, ByVal Value As String)
        Throw New NotImplementedException
    End Function
    Public Sub Load_HandlingDataSA(ByVal HandlingFile As String)
        Throw New NotImplementedException
    End Sub
    Public Sub List_SAData(ByRef List As ListView)
        Throw New NotImplementedException
    End Sub
    Public Function SetupFlagListSA(ByRef List As ListView) As Boolean
        Return True
    End Function
    Public Function Get_Flags_SA_Model(ByRef List As ListView) As String
        Throw New NotImplementedException
    End Function
    Public Function Get_Flags_SA_Handling(ByRef List As ListView) As String
        Throw New NotImplementedException
    End Function
End Module
