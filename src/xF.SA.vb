Partial Module xF

#Region "SA Handling File Parsing"

    ''' <summary>
    ''' Returns True when every vehicle line holds exactly 36 values. Vehicle lines are those the
    ''' SA loaders read: lines without ";" before the line containing "identifies this line". A
    ''' missing file or any error while reading gives False.
    ''' </summary>
    Public Function Verify_SA_ConfigFile(ByVal HandlingFile As String) As Boolean
        Try
            If My.Computer.FileSystem.FileExists(HandlingFile) = False Then Return False

            Using Reader As New FileIO.TextFieldParser(HandlingFile)
                Dim strText As String
                Do Until Reader.EndOfData
                    strText = Reader.ReadLine
                    If InStr(strText, "identifies this line", CompareMethod.Binary) > 0 Then Exit Do
                    If InStr(strText, ";") = 0 And Parse_SA_Vehicle(strText).Length <> 36 Then Return False
                Loop
            End Using

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Splits a line on runs of spaces and tabs and returns its values in file order. A vehicle
    ''' line gives its 36 values.
    ''' </summary>
    Public Function Parse_SA_Vehicle(ByVal strText As String) As String()
        Return strText.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' SA lines start with the handling ID as VC lines do, so Parse_VC_HandlingID reads it.
    ''' </summary>
    Public Function Parse_SA_HandlingID(ByVal strHandlingLine As String) As String
        Return Parse_VC_HandlingID(strHandlingLine)
    End Function

    ''' <summary>
    ''' The SA columns share their codes with VC (DriveType, EngineType, ABS, FrontLights,
    ''' RearLights; ModelFlags and HandlingFlags pass through), so Parse_VC_VehicleOther converts
    ''' them both ways: "4" gives "4WD" and "4WD" gives "4".
    ''' </summary>
    Public Function Parse_SA_VehicleOther(ByVal Setting As String, ByVal Value As String)
        Return Parse_VC_VehicleOther(Setting, Value)
    End Function

    ''' <summary>
    ''' Clears both tables first. Every line goes into dtImage verbatim and in order; lines without
    ''' ";" before the line containing "identifies this line" also go into dtAllVehicles, their
    ''' values placed by column position and flag values upper-cased.
    ''' </summary>
    Public Sub Load_HandlingDataSA(ByVal HandlingFile As String)
        Dim drData As DataRow
        Dim drImage As DataRow
        Dim FoundComment As Boolean = False
        Dim i As Integer

        xD.dbHandlingSA.dtAllVehicles.Rows.Clear()
        xD.dbHandlingSA.dtImage.Rows.Clear()

        Using Reader As New FileIO.TextFieldParser(HandlingFile)
            Dim strText As String

            Do Until Reader.EndOfData
                strText = Reader.ReadLine
                drImage = xD.dbHandlingSA.dtImage.NewRow
                drImage.Item("Data") = strText
                xD.dbHandlingSA.dtImage.Rows.Add(drImage)

                If InStr(strText, "identifies this line", CompareMethod.Binary) > 0 Then FoundComment = True

                If InStr(strText, ";") = 0 And FoundComment = False Then
                    drData = xD.dbHandlingSA.dtAllVehicles.NewRow
                    i = 0
                    For Each strEntry As String In Parse_SA_Vehicle(strText)
                        If drData.Table.Columns(i).ColumnName.Contains("Flags") Then
                            drData.Item(i) = strEntry.ToUpper
                        Else
                            drData.Item(i) = strEntry
                        End If
                        i += 1
                    Next
                    xD.dbHandlingSA.dtAllVehicles.Rows.Add(drData)
                End If
            Loop
        End Using

        xD.dbHandlingSA.dtAllVehicles.AcceptChanges()
        xD.dbHandlingSA.dtImage.AcceptChanges()

        frmMain.SaveDefaultSettings(xD.dbHandlingSA.dtAllVehicles, xD.dbSavedSettingsSA.dtVehicles)
        Save_SavedSettings_ToFile()
    End Sub

#End Region

#Region "SA Vehicle Data Grid"

    ''' <summary>
    ''' Rebuilds the columns of List, one per column of dtAllVehicles with the column name as header
    ''' text, then adds one row per vehicle. Each subitem is named after its column so the editors
    ''' can find it by column name.
    ''' </summary>
    Public Sub List_SAData(ByRef List As ListView)
        List_Vehicles(List, xD.dbHandlingSA.dtAllVehicles)
    End Sub

#End Region

#Region "SA Flags"

    ' Flag item names in bit order: item n is bit n of the flags number, so each group of four is
    ' one hex digit, the first group being the rightmost digit. "" marks a bit no item shows.
    ' These are the positions Load_Flags_SA_Model and Load_Flags_SA_Handling read.
    Private ReadOnly SA_ModelFlags() As String = { _
        "IS_VAN", "IS_BUS", "IS_LOW", "IS_BIG", _
        "REVERSE_BONNET", "HANGING_BOOT", "TAILGATE_BOOT", "NOSWING_BOOT", _
        "NO_DOORS", "TANDEM_SEATS", "SIT_IN_BOAT", "CONVERTIBLE", _
        "NO_EXHAUST", "DOUBLE_EXHAUST", "NO1FPS_LOOK_BEHIND", "FORCE_DOOR_CHECK", _
        "AXLE_F_NOTILT", "AXLE_F_SOLID", "AXLE_F_MCPHERSON", "AXLE_F_REVERSE", _
        "AXLE_R_NOTILT", "AXLE_R_SOLID", "AXLE_R_MCPHERSON", "AXLE_R_REVERSE", _
        "IS_BIKE", "IS_HELI", "IS_PLANE", "IS_BOAT", _
        "BOUNCE_PANELS", "DOUBLE_RWHEELS", "FORCE_GROUND_CLEARANCE", "IS_HATCHBACK", _
        "", "", "TORNADO_FLAG"}
    Private ReadOnly SA_HandlingFlags() As String = { _
        "1G_BOOST", "2G_BOOST", "NPC_ANTI_ROLL", "NPC_NEUTRAL_HANDL", _
        "NO_HANDBRAKE", "STEER_REARWHEELS", "HB_REARWHEEL_STEER", "ALT_STEER_OPT", _
        "WHEEL_F_NARROW2", "WHEEL_F_NARROW", "WHEEL_F_WIDE", "WHEEL_F_WIDE2", _
        "WHEEL_R_NARROW2", "WHEEL_R_NARROW", "WHEEL_R_WIDE", "WHEEL_R_WIDE2", _
        "HYDRAULIC_GEOM", "HYDRAULIC_INST", "HYDRAULIC_NONE", "NOS_INST", _
        "OFFROAD_ABILITY", "OFFROAD_ABILITY2", "HALOGEN_LIGHTS", "PROC_REARWHEEL_1ST", _
        "USE_MAXSP_LIMIT", "LOW_RIDER", "STREET_RACER", "", _
        "SWINGING_CHASSIS"}

    ''' <summary>
    ''' Copies each item's Tag into its Name so the flag routines can find items by key. It returns
    ''' False at the first Tag that is not an SA model or handling flag.
    ''' </summary>
    Public Function SetupFlagListSA(ByRef List As ListView) As Boolean
        For Each Item As ListViewItem In List.Items
            If Array.IndexOf(SA_ModelFlags, Item.Tag) < 0 And Array.IndexOf(SA_HandlingFlags, Item.Tag) < 0 Then
                MsgBox("'" & Item.Tag & "' is not a GTA San Andreas flag.", MsgBoxStyle.Critical, "SetupFlagListItemSA")
                Return False
            End If
            Item.Name = Item.Tag
        Next
        Return True
    End Function

    ''' <summary>
    ''' The reverse of Load_Flags_SA_Model: the ticked model flags as hex without leading zeros,
    ''' "0" when none is ticked.
    ''' </summary>
    Public Function Get_Flags_SA_Model(ByRef List As ListView) As String
        Return Get_Flags_FromNames(List, SA_ModelFlags)
    End Function

    ''' <summary>
    ''' The reverse of Load_Flags_SA_Handling, in the same form as Get_Flags_SA_Model.
    ''' </summary>
    Public Function Get_Flags_SA_Handling(ByRef List As ListView) As String
        Return Get_Flags_FromNames(List, SA_HandlingFlags)
    End Function

    ''' <summary>
    ''' Item n of Names is bit n of the flags (VC and SA); the ticked ones are summed and written in
    ''' hex without leading zeros.
    ''' </summary>
    Private Function Get_Flags_FromNames(ByRef List As ListView, ByVal Names() As String) As String
        Dim Flags As Long = 0
        For Bit As Integer = 0 To Names.Length - 1
            If Names(Bit) <> "" AndAlso List.Items(Names(Bit)).Checked Then Flags += CLng(1) << Bit
        Next
        Return Hex(Flags)
    End Function

#End Region

End Module
