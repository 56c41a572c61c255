Imports GTA_Setting_Manager.My

Public Class SATests
    ''' <summary>
    ''' The line has 36 space-separated fields, counting the name.
    ''' </summary>
    Friend Const SA_Line As String = "LANDSTAL 1700.0 5008.3 2.5 0.0 0.0 -0.3 85 0.75 0.85 0.5 5 160.0 25.0 20.0 4 D 6.2 0.6 0 35.0 2.4 0.08 0.0 0.28 -0.14 0.5 0.25 0.27 0.23 25000 20 500002 0 1 1"

    ''' <summary>A game whose handling.cfg holds comments, LANDSTAL, BUFFALO and a section after the marker.</summary>
    Private Function MakeSAGame() As String
        Return MakeGame("; SA handling", SA_Line, SA_Line.Replace("LANDSTAL", "BUFFALO"), "; '%' identifies this line as boat data", "% SPEEDER 0.7 0.3")
    End Function

    <Fact>
    Public Sub Open_DetectsSAAndListsEveryVehicle()
        OnUi(Sub()
                 Answer("OK")
                 Dim main As frmMain = StartProgram(MakeSAGame())
                 Assert.Equal("GTA San Andreas", main.tsbMode.Text)
                 ' Comment lines and the section after the "%" marker are not listed, leaving
                 ' LANDSTAL and BUFFALO.
                 Assert.Equal(2, main.lstVehicleData.Items.Count)
                 Dim v As ListViewItem = main.lstVehicleData.FindItemWithText("BUFFALO")
                 ' TurnMass and HandlingFlags show as written, while DriveType and RearLights show
                 ' as words.
                 Assert.Equal("5008.3", v.SubItems("TurnMass").Text)
                 Assert.Equal("4WD", v.SubItems("DriveType").Text)
                 Assert.Equal("500002", v.SubItems("HandlingFlags").Text)
                 Assert.Equal("Small", v.SubItems("RearLights").Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Edit_SaveWritesTheNewValueAndFlagToTheFile()
        OnUi(Sub()
                 Dim game As String = MakeSAGame()
                 Dim cfg As String = Path.Combine(game, "data", "handling.cfg")
                 Dim before() As String = File.ReadAllLines(cfg)
                 Answer("OK")
                 Dim main As frmMain = StartProgram(game)
                 main.lstVehicleData.FindItemWithText("BUFFALO").Selected = True
                 Dim f As frmEdit_SA_Handling = MyProject.Forms.frmEdit_SA_Handling
                 f.Show()
                 ' DoEvents runs messages posted while the form was shown, so the ticks are set
                 ' before they are read.
                 Application.DoEvents()
                 Assert.True(f.lstFlags.Items("HALOGEN_LIGHTS").Checked)
                 f.Mass.Text = "1600"
                 f.lstFlags.Items("NOS_INST").Checked = True
                 ' Ticking NOS_INST turns the shown 500002 into 580002 at once, before Save.
                 Assert.Equal("580002", f.HandlingFlags.Text)
                 f.tsbSave.PerformClick()
                 ' Save reaches the image, and mnuSaveChanges writes it to handling.cfg.
                 main.mnuSaveChanges.PerformClick()
                 Dim after() As String = File.ReadAllLines(cfg)
                 ' Index 2 is BUFFALO, after the comment and LANDSTAL. It comes back tab-separated
                 ' with 1600.0 and 580002, and every other line stays as before.
                 Assert.Equal("BUFFALO" & vbTab & SA_Line.Replace("LANDSTAL", "").Replace(" ", vbTab).Replace("1700.0", "1600.0").Replace("500002", "580002"), after(2))
                 after(2) = before(2)
                 Assert.Equal(before, after)
             End Sub)
    End Sub

    <Fact>
    Public Sub Flags_TicksAndHexAgree()
        OnUi(Sub()
                 Dim list As ListView = New frmEdit_SA_Handling().lstFlags
                 Assert.True(xF.SetupFlagListSA(list))
                 ' Each pair goes in as model and handling flags and must come back the same. The
                 ' 0 pair leaves nothing ticked for the check below.
                 For Each flags() As String In {({"412345678", "17654321"}), ({"4FFFFFFFF", "17FFFFFF"}), ({"0", "0"})}
                     xF.Load_Flags_SA_Model(flags(0), list)
                     xF.Load_Flags_SA_Handling(flags(1), list)
                     Assert.Equal(flags(0), xF.Get_Flags_SA_Model(list))
                     Assert.Equal(flags(1), xF.Get_Flags_SA_Handling(list))
                 Next
                 list.Items("TORNADO_FLAG").Checked = True
                 list.Items("SWINGING_CHASSIS").Checked = True
                 ' With nothing ticked beforehand, TORNADO_FLAG gives the model value 400000000
                 ' and SWINGING_CHASSIS gives the handling value 10000000.
                 Assert.Equal("400000000", xF.Get_Flags_SA_Model(list))
                 Assert.Equal("10000000", xF.Get_Flags_SA_Handling(list))
             End Sub)
    End Sub

    <Fact>
    Public Sub Open_RefusesALineOf35Values()
        OnUi(Sub()
                 ' Cutting two characters drops the final " 1", leaving 35 fields, and that one
                 ' short line makes the whole installation fail.
                 Assert.False(xF.Verify_GTA_Installation(MakeGame(SA_Line, SA_Line.Substring(0, SA_Line.Length - 2))))
             End Sub)
    End Sub
End Class
