Partial Module xF
    ' The 28 Vice City flag keys, lowest bit first: key i has the bit value 2 ^ i, so each run of
    ' four is one hex digit of the flags, as Load_Flags_VC reads them.
    Private ReadOnly FlagsVC() As String = {"1G_BOOST", "2G_BOOST", "REV_BONNET", "HANGING_BOOT", _
        "NO_DOORS", "IS_VAN", "IS_BUS", "IS_LOW", "DBL_EXHAUST", "TAILGATE_BOOT", "NOSWING_BOOT", "NONPLAYER_STABILISER", _
        "NEUTRALHANDLING", "HAS_NO_ROOF", "IS_BIG", "HALOGEN_LIGHTS", "IS_BIKE", "IS_HELI", "IS_PLANE", "IS_BOAT", _
        "NO_EXHAUST", "REARWHEEL_1ST", "HANDBRAKE_TYRE", "SIT_IN_BOAT", "FAT_REARW", "NARROW_FRONTW", "GOOD_INSAND", "SPECIAL_FLIGHT"}

    ''' <summary>
    ''' This is the reverse of Load_Flags_VC. Each ticked item adds its bit value, and the sum is
    ''' written in hex without leading zeros, so only 1G_BOOST and IS_BIG give "4001" and nothing
    ''' ticked gives "0". Like the loader, it needs the names set by SetupFlagListVC.
    ''' </summary>
    Public Function Get_Flags_VC(ByRef List As ListView) As String
        Return Get_Flags_FromNames(List, FlagsVC)
    End Function

    ''' <summary>
    ''' Copies each item's Tag into its Name so the flag routines can find items by key. It returns
    ''' False at the first Tag that is not one of the 28 flags. Items before that one keep their new
    ''' Name and the rest are left as they were.
    ''' </summary>
    Public Function SetupFlagListVC(ByRef List As ListView) As Boolean
        Try
            For Each Item As ListViewItem In List.Items
                If Array.IndexOf(FlagsVC, CStr(Item.Tag)) < 0 Then
                    MsgBox("'" & Item.Tag & "' is not a GTA Vice City flag.", MsgBoxStyle.Critical, "SetupFlagListItemVC")
                    Return False
                End If
                Item.Name = Item.Tag
            Next
        Catch ex As Exception
            MsgBox("The following error has occured" & ControlChars.NewLine & "Description: " & ex.Message, MsgBoxStyle.Critical, "SetupFlagListItemVC")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds List with one column per column of dtAllVehicles, in table order and with each
    ''' header text equal to the column name, then adds one row per vehicle as List_IIIData does.
    ''' Each subitem is named after its column, which SaveVehicleData_ToList looks up.
    ''' </summary>
    Public Sub List_VCData(ByRef List As ListView)
        List_Vehicles(List, xD.dbHandlingVC.dtAllVehicles)
    End Sub

    ''' <summary>
    ''' Lists a VC or SA vehicle table; both editions share the codes Parse_VC_VehicleOther reads.
    ''' </summary>
    Private Sub List_Vehicles(ByRef List As ListView, ByVal Table As DataTable)
        Dim Veh As ListViewItem
        Dim Data() As DataRow
        Dim Row, Col As Integer

        With List
            .BeginUpdate()
            .Clear()
            For Col = 0 To Table.Columns.Count - 1
                .Columns.Add(Table.Columns(Col).ColumnName, 0, HorizontalAlignment.Left)
            Next Col

            Data = Table.Select
            For Row = 0 To Data.Length - 1
                ' The first column is shown as stored; the others in their readable form.
                Veh = New ListViewItem(CStr(Data(Row).Item(0)))
                For Col = 1 To .Columns.Count - 1
                    Veh.SubItems.Add("" & Parse_VC_VehicleOther(.Columns(Col).Text, Data(Row).Item(Col))).Name = .Columns(Col).Text
                Next
                .Items.Add(Veh)
            Next

            .Columns(0).Width = 100
            For Col = 1 To .Columns.Count - 1
                .Columns(Col).AutoResize(xO.ColumnResizeStyle)
            Next Col

            .EndUpdate()
        End With
    End Sub
End Module
