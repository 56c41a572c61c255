Partial Module xF

    ''' <summary>
    ''' Shows one handling-flags hex string as ticks in the ListView. Each hex digit covers up to
    ''' four named items, one per bit of that digit. Inside every Case the names are written in bit
    ''' order: 1, 2, 4, 8. An item's value in the whole number is its bit times 16 to the power of
    ''' (position minus 1). For example, NO_HANDBRAKE is &amp;H10, WHEEL_F_NARROW2 is &amp;H100,
    ''' NOS_INST is &amp;H80000 and SWINGING_CHASSIS is &amp;H10000000.
    ''' </summary>
    Public Sub Load_Flags_SA_Handling(ByVal strFlags As String, ByRef List As ListView)
        ' j is both the loop counter and the key of every Select Case below. The Case labels 1 to
        ' 8 are therefore digit positions counted from the right, never digit values; the digit
        ' value is chosen by the If chain around them.
        Dim j As Integer
        ' Held as Decimal because CDec returns that type. The If chain compares it with Integer
        ' literals, which widen to Decimal, so each of the sixteen tests is an exact equality and
        ' exactly one of them holds for any hex character.
        Dim DigitValue As Decimal
        ' This runs from strFlags.Length down to 1 while j runs up, so Mid always reads one
        ' character from inside the string.
        Dim CharPos As Integer

        j = 0

        ' j is the digit's position counted from the right, so 1 is the least significant digit.
        ' An empty string skips the loop and leaves the list unchanged.
        For j = 1 To strFlags.Length
            ' This mirrors j so the string is read right to left; Mid is 1-based. For "1A" (length
            ' 2), j = 1 gives CharPos = 2 and reads "A", then j = 2 gives CharPos = 1 and reads "1".
            CharPos = strFlags.Length + 1 - j
            ' The "&H" prefix makes CDec read the single character as a hexadecimal literal. DigitValue
            ' is therefore a whole number from 0 to 15, and each of those values has its own
            ' branch below. A character that is not a hex digit makes this conversion throw, and
            ' positions not yet visited are left as they were.
            DigitValue = CDec("&H" & Mid(strFlags, CharPos, 1))

            ' Each branch sets every item of the current position to True or False. The outcome
            ' for a position therefore depends only on its own digit, never on the ticks it had
            ' before. Any branch that is added or edited has to keep writing all items of each
            ' position, or stale ticks will survive.
            If DigitValue = 0 Then
                ' Positions 1 to 6 have four items each, position 7 has three and position 8 has
                ' one. The per-position name lists must stay the same across all sixteen value
                ' branches.
                Select Case j
                    ' Rightmost digit: 1G_BOOST is &H1, 2G_BOOST is &H2, NPC_ANTI_ROLL is &H4 and
                    ' NPC_NEUTRAL_HANDL is &H8.
                    Case 1
                        ' Items are found by Name, which SetupFlagListSA copies from each Tag.
                        ' Without that step the key lookup gives Nothing, setting Checked throws,
                        ' and the rest of this digit and all later digits stay unchanged. Only the
                        ' digits that are present are visited. "80011" reaches positions 1 to 5,
                        ' so the ticks of positions 6, 7 and 8 keep whatever state they had before
                        ' the call.
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = False
                        List.Items("NPC_ANTI_ROLL").Checked = False
                        List.Items("NPC_NEUTRAL_HANDL").Checked = False
                    ' Second digit from the right: NO_HANDBRAKE is &H10, STEER_REARWHEELS is &H20,
                    ' HB_REARWHEEL_STEER is &H40 and ALT_STEER_OPT is &H80.
                    Case 2
                        ' Position 2 holds bits 4 to 7, which are items 4 to 7 of
                        ' SA_HandlingFlags. Get_Flags_FromNames shifts 1 by those same item
                        ' numbers, so loading a hex string and reading the ticks back with
                        ' Get_Flags_SA_Handling gives the same digit here.
                        List.Items("NO_HANDBRAKE").Checked = False
                        List.Items("STEER_REARWHEELS").Checked = False
                        List.Items("HB_REARWHEEL_STEER").Checked = False
                        List.Items("ALT_STEER_OPT").Checked = False
                    ' Front wheel items, &H100 up to &H800, in the order NARROW2, NARROW, WIDE,
                    ' WIDE2.
                    Case 3
                        ' No name appears under two positions, so the order in which digits are
                        ' read does not change the final ticks. In "10011" the third character
                        ' from the right is "0", so this branch clears all four front wheel items
                        ' even if an earlier load ticked one of them.
                        List.Items("WHEEL_F_NARROW2").Checked = False
                        List.Items("WHEEL_F_NARROW").Checked = False
                        List.Items("WHEEL_F_WIDE").Checked = False
                        List.Items("WHEEL_F_WIDE2").Checked = False
                    ' Rear wheel items, &H1000 up to &H8000, in the same order as the front
                    ' wheels.
                    Case 4
                        ' Leading zeros are not skipped. "00000010" ticks NO_HANDBRAKE just as
                        ' "10" does, but it also passes through here and clears positions 3 to 8,
                        ' which "10" leaves alone.
                        List.Items("WHEEL_R_NARROW2").Checked = False
                        List.Items("WHEEL_R_NARROW").Checked = False
                        List.Items("WHEEL_R_WIDE").Checked = False
                        List.Items("WHEEL_R_WIDE2").Checked = False
                    ' HYDRAULIC_GEOM is &H10000, HYDRAULIC_INST is &H20000, HYDRAULIC_NONE is
                    ' &H40000 and NOS_INST is &H80000.
                    Case 5
                        ' Position 5 is the fifth character from the right. In "80011" that
                        ' character is "8", which goes to the value 8 branch and ticks NOS_INST;
                        ' only a "0" there ends up on this line.
                        List.Items("HYDRAULIC_GEOM").Checked = False
                        List.Items("HYDRAULIC_INST").Checked = False
                        List.Items("HYDRAULIC_NONE").Checked = False
                        List.Items("NOS_INST").Checked = False
                    ' OFFROAD_ABILITY is &H100000, OFFROAD_ABILITY2 is &H200000, HALOGEN_LIGHTS is
                    ' &H400000 and PROC_REARWHEEL_1ST is &H800000.
                    Case 6
                        ' These items are bits 20 to 23. A flags value below &H100000 has at most
                        ' five hex digits, so these items are never reached; the string "FFFFF"
                        ' leaves them exactly as they were.
                        List.Items("OFFROAD_ABILITY").Checked = False
                        List.Items("OFFROAD_ABILITY2").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = False
                        List.Items("PROC_REARWHEEL_1ST").Checked = False
                    ' Position 7 has items only for bits 1, 2 and 4, which are &H1000000,
                    ' &H2000000 and &H4000000. Bit 8 of this digit has no item, so digit values 8
                    ' to 15 here give the same ticks as values 0 to 7.
                    Case 7
                        ' Bit 27 (&H8000000) is the blank entry of SA_HandlingFlags, so
                        ' Get_Flags_FromNames skips it. A value read in with that bit set comes
                        ' back out of Get_Flags_SA_Handling without it.
                        List.Items("USE_MAXSP_LIMIT").Checked = False
                        List.Items("LOW_RIDER").Checked = False
                        List.Items("STREET_RACER").Checked = False
                    ' Position 8 has only SWINGING_CHASSIS, for bit 1 (&H10000000). Every odd
                    ' digit ticks it and every even digit clears it, because bits 2, 4 and 8 of
                    ' this digit have no item.
                    Case 8
                        ' No Case covers j above 8. From a ninth digit on, the character is still
                        ' converted by CDec, so it must still be a hex digit, but no item changes:
                        ' "100000000" only clears positions 1 to 8.
                        List.Items("SWINGING_CHASSIS").Checked = False
                End Select
            ElseIf DigitValue = 1 Then
                ' Value 1 sets only bit 1, so at each position only the first name is ticked.
                Select Case j
                    Case 1
                        ' For the string "1" the loop runs once with j = 1 and ends here. 1G_BOOST
                        ' is ticked, the other three position 1 items are cleared, and every other
                        ' position is untouched.
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = False
                        List.Items("NPC_ANTI_ROLL").Checked = False
                        List.Items("NPC_NEUTRAL_HANDL").Checked = False
                    Case 2
                        ' For "10", j = 1 first goes through the value 0 branch and clears
                        ' position 1, then j = 2 lands here; the total &H10 is NO_HANDBRAKE alone.
                        List.Items("NO_HANDBRAKE").Checked = True
                        List.Items("STEER_REARWHEELS").Checked = False
                        List.Items("HB_REARWHEEL_STEER").Checked = False
                        List.Items("ALT_STEER_OPT").Checked = False
                    Case 3
                        ' WHEEL_F_NARROW2 alone is "100". Positions 1 and 2 are cleared by the
                        ' value 0 branch before j = 3 reaches this line.
                        List.Items("WHEEL_F_NARROW2").Checked = True
                        List.Items("WHEEL_F_NARROW").Checked = False
                        List.Items("WHEEL_F_WIDE").Checked = False
                        List.Items("WHEEL_F_WIDE2").Checked = False
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = True
                        List.Items("WHEEL_R_NARROW").Checked = False
                        List.Items("WHEEL_R_WIDE").Checked = False
                        List.Items("WHEEL_R_WIDE2").Checked = False
                    Case 5
                        ' &H10000 is HYDRAULIC_GEOM alone; its four zeros clear positions 1 to 4
                        ' on the way here.
                        List.Items("HYDRAULIC_GEOM").Checked = True
                        List.Items("HYDRAULIC_INST").Checked = False
                        List.Items("HYDRAULIC_NONE").Checked = False
                        List.Items("NOS_INST").Checked = False
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = True
                        List.Items("OFFROAD_ABILITY2").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = False
                        List.Items("PROC_REARWHEEL_1ST").Checked = False
                    Case 7
                        ' &H1000000 is USE_MAXSP_LIMIT, the lowest bit of position 7 and item 24
                        ' of SA_HandlingFlags.
                        List.Items("USE_MAXSP_LIMIT").Checked = True
                        List.Items("LOW_RIDER").Checked = False
                        List.Items("STREET_RACER").Checked = False
                    Case 8
                        ' A 1 in the eighth digit is &H10000000. That is item 28 of
                        ' SA_HandlingFlags, its last entry, so Get_Flags_FromNames writes it back
                        ' with a shift of 28.
                        List.Items("SWINGING_CHASSIS").Checked = True
                End Select
            ElseIf DigitValue = 2 Then
                ' Value 2 sets only bit 2, so the second name is ticked. Position 8 has no item
                ' for bit 2, so there it clears SWINGING_CHASSIS.
                Select Case j
                    Case 1
                        ' The If chain tests digit values in order from 0, so a 2 passes two tests
                        ' before reaching this branch. The chain has no Else, yet one branch
                        ' always matches because a single hex digit is 0 to 15.
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = True
                        List.Items("NPC_ANTI_ROLL").Checked = False
                        List.Items("NPC_NEUTRAL_HANDL").Checked = False
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = False
                        List.Items("STEER_REARWHEELS").Checked = True
                        List.Items("HB_REARWHEEL_STEER").Checked = False
                        List.Items("ALT_STEER_OPT").Checked = False
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = False
                        List.Items("WHEEL_F_NARROW").Checked = True
                        List.Items("WHEEL_F_WIDE").Checked = False
                        List.Items("WHEEL_F_WIDE2").Checked = False
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = False
                        List.Items("WHEEL_R_NARROW").Checked = True
                        List.Items("WHEEL_R_WIDE").Checked = False
                        List.Items("WHEEL_R_WIDE2").Checked = False
                    Case 5
                        ' HYDRAULIC_INST alone is &H20000, the string "20000", which reaches this
                        ' line at j = 5 after four passes through the value 0 branch.
                        List.Items("HYDRAULIC_GEOM").Checked = False
                        List.Items("HYDRAULIC_INST").Checked = True
                        List.Items("HYDRAULIC_NONE").Checked = False
                        List.Items("NOS_INST").Checked = False
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = False
                        List.Items("OFFROAD_ABILITY2").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = False
                        List.Items("PROC_REARWHEEL_1ST").Checked = False
                    Case 7
                        List.Items("USE_MAXSP_LIMIT").Checked = False
                        List.Items("LOW_RIDER").Checked = True
                        List.Items("STREET_RACER").Checked = False
                    Case 8
                        ' A 2 here stands for &H20000000, a bit with no item. The ticks afterward
                        ' carry nothing for this digit, and Get_Flags_SA_Handling does not write
                        ' that bit.
                        List.Items("SWINGING_CHASSIS").Checked = False
                End Select
            ElseIf DigitValue = 3 Then
                ' Value 3 is 1 + 2, so the first two names are ticked.
                Select Case j
                    Case 1
                        ' Digit 3 is binary 0011. Read from the lowest bit upward, its set bits
                        ' are the first two names written in each Case.
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = True
                        List.Items("NPC_ANTI_ROLL").Checked = False
                        List.Items("NPC_NEUTRAL_HANDL").Checked = False
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = True
                        List.Items("STEER_REARWHEELS").Checked = True
                        List.Items("HB_REARWHEEL_STEER").Checked = False
                        List.Items("ALT_STEER_OPT").Checked = False
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = True
                        List.Items("WHEEL_F_NARROW").Checked = True
                        List.Items("WHEEL_F_WIDE").Checked = False
                        List.Items("WHEEL_F_WIDE2").Checked = False
                    Case 4
                        ' &H3000 is WHEEL_R_NARROW2 (&H1000) plus WHEEL_R_NARROW (&H2000).
                        List.Items("WHEEL_R_NARROW2").Checked = True
                        List.Items("WHEEL_R_NARROW").Checked = True
                        List.Items("WHEEL_R_WIDE").Checked = False
                        List.Items("WHEEL_R_WIDE2").Checked = False
                    Case 5
                        List.Items("HYDRAULIC_GEOM").Checked = True
                        List.Items("HYDRAULIC_INST").Checked = True
                        List.Items("HYDRAULIC_NONE").Checked = False
                        List.Items("NOS_INST").Checked = False
                    Case 6
                        ' &H300000 is OFFROAD_ABILITY (&H100000) plus OFFROAD_ABILITY2 (&H200000).
                        List.Items("OFFROAD_ABILITY").Checked = True
                        List.Items("OFFROAD_ABILITY2").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = False
                        List.Items("PROC_REARWHEEL_1ST").Checked = False
                    Case 7
                        List.Items("USE_MAXSP_LIMIT").Checked = True
                        List.Items("LOW_RIDER").Checked = True
                        List.Items("STREET_RACER").Checked = False
                    Case 8
                        ' &H30000000 ticks SWINGING_CHASSIS for its &H10000000 part; the
                        ' &H20000000 part has no item to show it.
                        List.Items("SWINGING_CHASSIS").Checked = True
                End Select
            ElseIf DigitValue = 4 Then
                ' Value 4 sets only bit 4, so the third name is ticked. Position 8 has no item for
                ' bit 4, so SWINGING_CHASSIS is cleared.
                Select Case j
                    Case 1
                        ' Digit 4 is binary 0100. Its only set bit is the third one, and the third
                        ' name written in each Case is the one ticked.
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = False
                        List.Items("NPC_ANTI_ROLL").Checked = True
                        List.Items("NPC_NEUTRAL_HANDL").Checked = False
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = False
                        List.Items("STEER_REARWHEELS").Checked = False
                        List.Items("HB_REARWHEEL_STEER").Checked = True
                        List.Items("ALT_STEER_OPT").Checked = False
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = False
                        List.Items("WHEEL_F_NARROW").Checked = False
                        List.Items("WHEEL_F_WIDE").Checked = True
                        List.Items("WHEEL_F_WIDE2").Checked = False
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = False
                        List.Items("WHEEL_R_NARROW").Checked = False
                        List.Items("WHEEL_R_WIDE").Checked = True
                        List.Items("WHEEL_R_WIDE2").Checked = False
                    Case 5
                        ' HYDRAULIC_NONE alone is &H40000. If HYDRAULIC_INST (&H20000) were also
                        ' set, the fifth digit would be 6 and the value 6 branch would handle it
                        ' instead.
                        List.Items("HYDRAULIC_GEOM").Checked = False
                        List.Items("HYDRAULIC_INST").Checked = False
                        List.Items("HYDRAULIC_NONE").Checked = True
                        List.Items("NOS_INST").Checked = False
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = False
                        List.Items("OFFROAD_ABILITY2").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = True
                        List.Items("PROC_REARWHEEL_1ST").Checked = False
                    Case 7
                        ' STREET_RACER is &H4000000, the highest bit of position 7 that has an
                        ' item.
                        List.Items("USE_MAXSP_LIMIT").Checked = False
                        List.Items("LOW_RIDER").Checked = False
                        List.Items("STREET_RACER").Checked = True
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = False
                End Select
            ElseIf DigitValue = 5 Then
                ' Value 5 is 4 + 1, so the first and third names are ticked.
                Select Case j
                    Case 1
                        ' &H5 is 1G_BOOST (&H1) plus NPC_ANTI_ROLL (&H4). The two ticked names
                        ' have a cleared name between them, so each Case writes the pattern True,
                        ' False, True, False.
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = False
                        List.Items("NPC_ANTI_ROLL").Checked = True
                        List.Items("NPC_NEUTRAL_HANDL").Checked = False
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = True
                        List.Items("STEER_REARWHEELS").Checked = False
                        List.Items("HB_REARWHEEL_STEER").Checked = True
                        List.Items("ALT_STEER_OPT").Checked = False
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = True
                        List.Items("WHEEL_F_NARROW").Checked = False
                        List.Items("WHEEL_F_WIDE").Checked = True
                        List.Items("WHEEL_F_WIDE2").Checked = False
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = True
                        List.Items("WHEEL_R_NARROW").Checked = False
                        List.Items("WHEEL_R_WIDE").Checked = True
                        List.Items("WHEEL_R_WIDE2").Checked = False
                    Case 5
                        List.Items("HYDRAULIC_GEOM").Checked = True
                        List.Items("HYDRAULIC_INST").Checked = False
                        List.Items("HYDRAULIC_NONE").Checked = True
                        List.Items("NOS_INST").Checked = False
                    Case 6
                        ' &H500000 is OFFROAD_ABILITY (&H100000) plus HALOGEN_LIGHTS (&H400000).
                        List.Items("OFFROAD_ABILITY").Checked = True
                        List.Items("OFFROAD_ABILITY2").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = True
                        List.Items("PROC_REARWHEEL_1ST").Checked = False
                    Case 7
                        List.Items("USE_MAXSP_LIMIT").Checked = True
                        List.Items("LOW_RIDER").Checked = False
                        List.Items("STREET_RACER").Checked = True
                    Case 8
                        ' 5 at position 8 is &H50000000. Only its &H10000000 part is shown,
                        ' through SWINGING_CHASSIS.
                        List.Items("SWINGING_CHASSIS").Checked = True
                End Select
            ElseIf DigitValue = 6 Then
                ' Value 6 is 4 + 2, so the second and third names are ticked.
                Select Case j
                    Case 1
                        ' For "16", j = 1 reads "6" and lands here, ticking 2G_BOOST and
                        ' NPC_ANTI_ROLL. Then j = 2 reads "1" and ticks NO_HANDBRAKE, for a total
                        ' of &H16.
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = True
                        List.Items("NPC_ANTI_ROLL").Checked = True
                        List.Items("NPC_NEUTRAL_HANDL").Checked = False
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = False
                        List.Items("STEER_REARWHEELS").Checked = True
                        List.Items("HB_REARWHEEL_STEER").Checked = True
                        List.Items("ALT_STEER_OPT").Checked = False
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = False
                        List.Items("WHEEL_F_NARROW").Checked = True
                        List.Items("WHEEL_F_WIDE").Checked = True
                        List.Items("WHEEL_F_WIDE2").Checked = False
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = False
                        List.Items("WHEEL_R_NARROW").Checked = True
                        List.Items("WHEEL_R_WIDE").Checked = True
                        List.Items("WHEEL_R_WIDE2").Checked = False
                    Case 5
                        ' &H60000 is HYDRAULIC_INST (&H20000) plus HYDRAULIC_NONE (&H40000).
                        List.Items("HYDRAULIC_GEOM").Checked = False
                        List.Items("HYDRAULIC_INST").Checked = True
                        List.Items("HYDRAULIC_NONE").Checked = True
                        List.Items("NOS_INST").Checked = False
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = False
                        List.Items("OFFROAD_ABILITY2").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = True
                        List.Items("PROC_REARWHEEL_1ST").Checked = False
                    Case 7
                        ' 6 at position 7 is &H6000000, which is LOW_RIDER (&H2000000) plus
                        ' STREET_RACER (&H4000000).
                        List.Items("USE_MAXSP_LIMIT").Checked = False
                        List.Items("LOW_RIDER").Checked = True
                        List.Items("STREET_RACER").Checked = True
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = False
                End Select
            ElseIf DigitValue = 7 Then
                ' Value 7 is 4 + 2 + 1, so every item except the bit-8 one is ticked. Position 7
                ' has no bit-8 item, so all three of its items are ticked.
                Select Case j
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = True
                        List.Items("NPC_ANTI_ROLL").Checked = True
                        List.Items("NPC_NEUTRAL_HANDL").Checked = False
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = True
                        List.Items("STEER_REARWHEELS").Checked = True
                        List.Items("HB_REARWHEEL_STEER").Checked = True
                        List.Items("ALT_STEER_OPT").Checked = False
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = True
                        List.Items("WHEEL_F_NARROW").Checked = True
                        List.Items("WHEEL_F_WIDE").Checked = True
                        List.Items("WHEEL_F_WIDE2").Checked = False
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = True
                        List.Items("WHEEL_R_NARROW").Checked = True
                        List.Items("WHEEL_R_WIDE").Checked = True
                        List.Items("WHEEL_R_WIDE2").Checked = False
                    Case 5
                        ' NOS_INST is the bit-8 item of position 5, so a 7 clears it while the
                        ' three hydraulic items are ticked: &H70000 is &H10000 + &H20000 +
                        ' &H40000.
                        List.Items("HYDRAULIC_GEOM").Checked = True
                        List.Items("HYDRAULIC_INST").Checked = True
                        List.Items("HYDRAULIC_NONE").Checked = True
                        List.Items("NOS_INST").Checked = False
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = True
                        List.Items("OFFROAD_ABILITY2").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = True
                        List.Items("PROC_REARWHEEL_1ST").Checked = False
                    Case 7
                        List.Items("USE_MAXSP_LIMIT").Checked = True
                        List.Items("LOW_RIDER").Checked = True
                        List.Items("STREET_RACER").Checked = True
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = True
                End Select
            ElseIf DigitValue = 8 Then
                ' Value 8 sets only bit 8, so the fourth name at positions 1 to 6 is ticked.
                ' Positions 7 and 8 have no bit-8 item, so every item there is cleared.
                Select Case j
                    Case 1
                        ' The string "8" runs a single pass and ticks only NPC_NEUTRAL_HANDL,
                        ' which is &H8.
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = False
                        List.Items("NPC_ANTI_ROLL").Checked = False
                        List.Items("NPC_NEUTRAL_HANDL").Checked = True
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = False
                        List.Items("STEER_REARWHEELS").Checked = False
                        List.Items("HB_REARWHEEL_STEER").Checked = False
                        List.Items("ALT_STEER_OPT").Checked = True
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = False
                        List.Items("WHEEL_F_NARROW").Checked = False
                        List.Items("WHEEL_F_WIDE").Checked = False
                        List.Items("WHEEL_F_WIDE2").Checked = True
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = False
                        List.Items("WHEEL_R_NARROW").Checked = False
                        List.Items("WHEEL_R_WIDE").Checked = False
                        List.Items("WHEEL_R_WIDE2").Checked = True
                    Case 5
                        ' &H80000 is NOS_INST alone; in "80011" this is the line reached at j = 5.
                        ' Reading the ticks back afterward gives "80011" only if positions 6 to 8
                        ' were already clear, since this call never touches them.
                        List.Items("HYDRAULIC_GEOM").Checked = False
                        List.Items("HYDRAULIC_INST").Checked = False
                        List.Items("HYDRAULIC_NONE").Checked = False
                        List.Items("NOS_INST").Checked = True
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = False
                        List.Items("OFFROAD_ABILITY2").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = False
                        List.Items("PROC_REARWHEEL_1ST").Checked = True
                    Case 7
                        ' A digit 8 at position 7 is &H8000000, bit 27, the blank entry of
                        ' SA_HandlingFlags. All three items are cleared, and nothing shows the
                        ' bit.
                        List.Items("USE_MAXSP_LIMIT").Checked = False
                        List.Items("LOW_RIDER").Checked = False
                        List.Items("STREET_RACER").Checked = False
                    Case 8
                        ' An 8 in the eighth digit is &H80000000, bit 31. The same digit clears
                        ' SWINGING_CHASSIS because its bit 1 is clear.
                        List.Items("SWINGING_CHASSIS").Checked = False
                End Select
            ElseIf DigitValue = 9 Then
                ' Value 9 is 8 + 1, so the first and fourth names are ticked. At positions 7 and 8
                ' it acts like value 1.
                Select Case j
                    Case 1
                        ' &H9 is 1G_BOOST (&H1) plus NPC_NEUTRAL_HANDL (&H8), the first and last
                        ' names of the Case.
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = False
                        List.Items("NPC_ANTI_ROLL").Checked = False
                        List.Items("NPC_NEUTRAL_HANDL").Checked = True
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = True
                        List.Items("STEER_REARWHEELS").Checked = False
                        List.Items("HB_REARWHEEL_STEER").Checked = False
                        List.Items("ALT_STEER_OPT").Checked = True
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = True
                        List.Items("WHEEL_F_NARROW").Checked = False
                        List.Items("WHEEL_F_WIDE").Checked = False
                        List.Items("WHEEL_F_WIDE2").Checked = True
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = True
                        List.Items("WHEEL_R_NARROW").Checked = False
                        List.Items("WHEEL_R_WIDE").Checked = False
                        List.Items("WHEEL_R_WIDE2").Checked = True
                    Case 5
                        ' &H90000 is HYDRAULIC_GEOM (&H10000) plus NOS_INST (&H80000).
                        List.Items("HYDRAULIC_GEOM").Checked = True
                        List.Items("HYDRAULIC_INST").Checked = False
                        List.Items("HYDRAULIC_NONE").Checked = False
                        List.Items("NOS_INST").Checked = True
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = True
                        List.Items("OFFROAD_ABILITY2").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = False
                        List.Items("PROC_REARWHEEL_1ST").Checked = True
                    Case 7
                        ' 9 at position 7 shows only USE_MAXSP_LIMIT (&H1000000). The &H8000000
                        ' part has no item, so Get_Flags_SA_Handling gives 1 for this digit.
                        List.Items("USE_MAXSP_LIMIT").Checked = True
                        List.Items("LOW_RIDER").Checked = False
                        List.Items("STREET_RACER").Checked = False
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = True
                End Select
            ElseIf DigitValue = 10 Then
                ' Value 10 (A) is 8 + 2. At positions 7 and 8 it acts like value 2.
                Select Case j
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = True
                        List.Items("NPC_ANTI_ROLL").Checked = False
                        List.Items("NPC_NEUTRAL_HANDL").Checked = True
                    Case 2
                        ' For "A0", j = 1 reads "0" and clears position 1 through the value 0
                        ' branch. Then j = 2 reads "A" and ticks STEER_REARWHEELS (&H20) and
                        ' ALT_STEER_OPT (&H80), for a total of &HA0.
                        List.Items("NO_HANDBRAKE").Checked = False
                        List.Items("STEER_REARWHEELS").Checked = True
                        List.Items("HB_REARWHEEL_STEER").Checked = False
                        List.Items("ALT_STEER_OPT").Checked = True
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = False
                        List.Items("WHEEL_F_NARROW").Checked = True
                        List.Items("WHEEL_F_WIDE").Checked = False
                        List.Items("WHEEL_F_WIDE2").Checked = True
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = False
                        List.Items("WHEEL_R_NARROW").Checked = True
                        List.Items("WHEEL_R_WIDE").Checked = False
                        List.Items("WHEEL_R_WIDE2").Checked = True
                    Case 5
                        ' &HA0000 is HYDRAULIC_INST (&H20000) plus NOS_INST (&H80000).
                        List.Items("HYDRAULIC_GEOM").Checked = False
                        List.Items("HYDRAULIC_INST").Checked = True
                        List.Items("HYDRAULIC_NONE").Checked = False
                        List.Items("NOS_INST").Checked = True
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = False
                        List.Items("OFFROAD_ABILITY2").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = False
                        List.Items("PROC_REARWHEEL_1ST").Checked = True
                    Case 7
                        ' A at position 7 is &HA000000. LOW_RIDER (&H2000000) is ticked, and the
                        ' &H8000000 part has no item.
                        List.Items("USE_MAXSP_LIMIT").Checked = False
                        List.Items("LOW_RIDER").Checked = True
                        List.Items("STREET_RACER").Checked = False
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = False
                End Select
            ElseIf DigitValue = 11 Then
                ' Value 11 (B) is 8 + 2 + 1. At positions 7 and 8 it acts like value 3.
                Select Case j
                    Case 1
                        ' &HB is 1G_BOOST (&H1) + 2G_BOOST (&H2) + NPC_NEUTRAL_HANDL (&H8); only
                        ' NPC_ANTI_ROLL stays clear.
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = True
                        List.Items("NPC_ANTI_ROLL").Checked = False
                        List.Items("NPC_NEUTRAL_HANDL").Checked = True
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = True
                        List.Items("STEER_REARWHEELS").Checked = True
                        List.Items("HB_REARWHEEL_STEER").Checked = False
                        List.Items("ALT_STEER_OPT").Checked = True
                    Case 3
                        ' &HB00 is WHEEL_F_NARROW2 (&H100) + WHEEL_F_NARROW (&H200) +
                        ' WHEEL_F_WIDE2 (&H800); only WHEEL_F_WIDE stays clear.
                        List.Items("WHEEL_F_NARROW2").Checked = True
                        List.Items("WHEEL_F_NARROW").Checked = True
                        List.Items("WHEEL_F_WIDE").Checked = False
                        List.Items("WHEEL_F_WIDE2").Checked = True
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = True
                        List.Items("WHEEL_R_NARROW").Checked = True
                        List.Items("WHEEL_R_WIDE").Checked = False
                        List.Items("WHEEL_R_WIDE2").Checked = True
                    Case 5
                        List.Items("HYDRAULIC_GEOM").Checked = True
                        List.Items("HYDRAULIC_INST").Checked = True
                        List.Items("HYDRAULIC_NONE").Checked = False
                        List.Items("NOS_INST").Checked = True
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = True
                        List.Items("OFFROAD_ABILITY2").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = False
                        List.Items("PROC_REARWHEEL_1ST").Checked = True
                    Case 7
                        List.Items("USE_MAXSP_LIMIT").Checked = True
                        List.Items("LOW_RIDER").Checked = True
                        List.Items("STREET_RACER").Checked = False
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = True
                End Select
            ElseIf DigitValue = 12 Then
                ' Value 12 (C) is 8 + 4. At positions 7 and 8 it acts like value 4.
                Select Case j
                    Case 1
                        ' &HC is NPC_ANTI_ROLL (&H4) plus NPC_NEUTRAL_HANDL (&H8), the upper two
                        ' bits of the digit.
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = False
                        List.Items("NPC_ANTI_ROLL").Checked = True
                        List.Items("NPC_NEUTRAL_HANDL").Checked = True
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = False
                        List.Items("STEER_REARWHEELS").Checked = False
                        List.Items("HB_REARWHEEL_STEER").Checked = True
                        List.Items("ALT_STEER_OPT").Checked = True
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = False
                        List.Items("WHEEL_F_NARROW").Checked = False
                        List.Items("WHEEL_F_WIDE").Checked = True
                        List.Items("WHEEL_F_WIDE2").Checked = True
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = False
                        List.Items("WHEEL_R_NARROW").Checked = False
                        List.Items("WHEEL_R_WIDE").Checked = True
                        List.Items("WHEEL_R_WIDE2").Checked = True
                    Case 5
                        List.Items("HYDRAULIC_GEOM").Checked = False
                        List.Items("HYDRAULIC_INST").Checked = False
                        List.Items("HYDRAULIC_NONE").Checked = True
                        List.Items("NOS_INST").Checked = True
                    Case 6
                        ' &HC00000 is HALOGEN_LIGHTS (&H400000) plus PROC_REARWHEEL_1ST
                        ' (&H800000).
                        List.Items("OFFROAD_ABILITY").Checked = False
                        List.Items("OFFROAD_ABILITY2").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = True
                        List.Items("PROC_REARWHEEL_1ST").Checked = True
                    Case 7
                        ' C at position 7 ticks STREET_RACER for its &H4000000 part only.
                        List.Items("USE_MAXSP_LIMIT").Checked = False
                        List.Items("LOW_RIDER").Checked = False
                        List.Items("STREET_RACER").Checked = True
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = False
                End Select
            ElseIf DigitValue = 13 Then
                ' Value 13 (D) is 8 + 4 + 1. At positions 7 and 8 it acts like value 5.
                Select Case j
                    Case 1
                        ' &HD is 1G_BOOST (&H1) + NPC_ANTI_ROLL (&H4) + NPC_NEUTRAL_HANDL (&H8).
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = False
                        List.Items("NPC_ANTI_ROLL").Checked = True
                        List.Items("NPC_NEUTRAL_HANDL").Checked = True
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = True
                        List.Items("STEER_REARWHEELS").Checked = False
                        List.Items("HB_REARWHEEL_STEER").Checked = True
                        List.Items("ALT_STEER_OPT").Checked = True
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = True
                        List.Items("WHEEL_F_NARROW").Checked = False
                        List.Items("WHEEL_F_WIDE").Checked = True
                        List.Items("WHEEL_F_WIDE2").Checked = True
                    Case 4
                        ' &HD000 is WHEEL_R_NARROW2 (&H1000) + WHEEL_R_WIDE (&H4000) +
                        ' WHEEL_R_WIDE2 (&H8000).
                        List.Items("WHEEL_R_NARROW2").Checked = True
                        List.Items("WHEEL_R_NARROW").Checked = False
                        List.Items("WHEEL_R_WIDE").Checked = True
                        List.Items("WHEEL_R_WIDE2").Checked = True
                    Case 5
                        List.Items("HYDRAULIC_GEOM").Checked = True
                        List.Items("HYDRAULIC_INST").Checked = False
                        List.Items("HYDRAULIC_NONE").Checked = True
                        List.Items("NOS_INST").Checked = True
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = True
                        List.Items("OFFROAD_ABILITY2").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = True
                        List.Items("PROC_REARWHEEL_1ST").Checked = True
                    Case 7
                        List.Items("USE_MAXSP_LIMIT").Checked = True
                        List.Items("LOW_RIDER").Checked = False
                        List.Items("STREET_RACER").Checked = True
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = True
                End Select
            ElseIf DigitValue = 14 Then
                ' Value 14 (E) is 8 + 4 + 2. At positions 7 and 8 it acts like value 6.
                Select Case j
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = True
                        List.Items("NPC_ANTI_ROLL").Checked = True
                        List.Items("NPC_NEUTRAL_HANDL").Checked = True
                    Case 2
                        ' &HE0 is STEER_REARWHEELS (&H20) + HB_REARWHEEL_STEER (&H40) +
                        ' ALT_STEER_OPT (&H80), leaving NO_HANDBRAKE (&H10) clear.
                        List.Items("NO_HANDBRAKE").Checked = False
                        List.Items("STEER_REARWHEELS").Checked = True
                        List.Items("HB_REARWHEEL_STEER").Checked = True
                        List.Items("ALT_STEER_OPT").Checked = True
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = False
                        List.Items("WHEEL_F_NARROW").Checked = True
                        List.Items("WHEEL_F_WIDE").Checked = True
                        List.Items("WHEEL_F_WIDE2").Checked = True
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = False
                        List.Items("WHEEL_R_NARROW").Checked = True
                        List.Items("WHEEL_R_WIDE").Checked = True
                        List.Items("WHEEL_R_WIDE2").Checked = True
                    Case 5
                        ' &HE0000 is HYDRAULIC_INST (&H20000) + HYDRAULIC_NONE (&H40000) +
                        ' NOS_INST (&H80000).
                        List.Items("HYDRAULIC_GEOM").Checked = False
                        List.Items("HYDRAULIC_INST").Checked = True
                        List.Items("HYDRAULIC_NONE").Checked = True
                        List.Items("NOS_INST").Checked = True
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = False
                        List.Items("OFFROAD_ABILITY2").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = True
                        List.Items("PROC_REARWHEEL_1ST").Checked = True
                    Case 7
                        List.Items("USE_MAXSP_LIMIT").Checked = False
                        List.Items("LOW_RIDER").Checked = True
                        List.Items("STREET_RACER").Checked = True
                    Case 8
                        List.Items("SWINGING_CHASSIS").Checked = False
                End Select
            ElseIf DigitValue = 15 Then
                ' Value 15 (F) sets all four bits, so every item at the position is ticked.
                Select Case j
                    Case 1
                        ' F at all eight positions, "FFFFFFFF", ticks all 28 named items.
                        ' Get_Flags_SA_Handling then writes "17FFFFFF": bits 0 to 23 give FFFFFF,
                        ' the three position 7 items give 7, and SWINGING_CHASSIS gives the
                        ' leading 1.
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = True
                        List.Items("NPC_ANTI_ROLL").Checked = True
                        List.Items("NPC_NEUTRAL_HANDL").Checked = True
                    Case 2
                        List.Items("NO_HANDBRAKE").Checked = True
                        List.Items("STEER_REARWHEELS").Checked = True
                        List.Items("HB_REARWHEEL_STEER").Checked = True
                        List.Items("ALT_STEER_OPT").Checked = True
                    Case 3
                        List.Items("WHEEL_F_NARROW2").Checked = True
                        List.Items("WHEEL_F_NARROW").Checked = True
                        List.Items("WHEEL_F_WIDE").Checked = True
                        List.Items("WHEEL_F_WIDE2").Checked = True
                    Case 4
                        List.Items("WHEEL_R_NARROW2").Checked = True
                        List.Items("WHEEL_R_NARROW").Checked = True
                        List.Items("WHEEL_R_WIDE").Checked = True
                        List.Items("WHEEL_R_WIDE2").Checked = True
                    Case 5
                        List.Items("HYDRAULIC_GEOM").Checked = True
                        List.Items("HYDRAULIC_INST").Checked = True
                        List.Items("HYDRAULIC_NONE").Checked = True
                        List.Items("NOS_INST").Checked = True
                    Case 6
                        List.Items("OFFROAD_ABILITY").Checked = True
                        List.Items("OFFROAD_ABILITY2").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = True
                        List.Items("PROC_REARWHEEL_1ST").Checked = True
                    Case 7
                        ' F at position 7 is &HF000000. Its three items are ticked and the
                        ' &H8000000 part is not shown, so reading the ticks back gives 7 for this
                        ' digit.
                        List.Items("USE_MAXSP_LIMIT").Checked = True
                        List.Items("LOW_RIDER").Checked = True
                        List.Items("STREET_RACER").Checked = True
                    Case 8
                        ' Only bit 1 of the eighth digit is shown, so F and 1 here give the same
                        ' ticks.
                        List.Items("SWINGING_CHASSIS").Checked = True
                End Select
            End If
        Next
    End Sub

End Module
