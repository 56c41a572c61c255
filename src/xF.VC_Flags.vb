Partial Module xF

    ''' <summary>
    ''' Shows a handling-flags value, written as hexadecimal digits, by ticking the matching items
    ''' of List. Every item the value does not switch on ends unchecked. Items are looked up by key,
    ''' so List must hold items whose Name is each of the 28 keys used below. A missing key makes
    ''' the lookup return Nothing, and the Checked assignment then throws. strFlags must not be
    ''' Nothing, because its Length is read before any digit is handled. Worked example: "4011"
    ''' ticks 1G_BOOST, NO_DOORS and IS_BIG and leaves every other item unchecked.
    ''' </summary>
    Public Sub Load_Flags_VC(ByVal strFlags As String, ByRef List As ListView)
        ' j serves both loops below: first as a zero-based index into List.Items, then as the
        ' one-based digit place. The first For overwrites this 0, so the initial value has no
        ' effect.
        Dim j As Integer = 0
        ' CharPos is worked out again on every pass of the digit loop and runs from
        ' strFlags.Length down to 1, so digits are read right to left while j counts upward.
        Dim CharPos As Integer

        ' Clear every item first. Each digit branch below writes all four items of its own group.
        ' A string shorter than seven digits never reaches the higher groups, though, and items
        ' outside the 28 keys are never touched again. Without this pass, those items would keep
        ' the ticks of whatever value was shown before. An empty strFlags therefore leaves the
        ' whole list unchecked.
        For j = 0 To List.Items.Count - 1
            ' The integer indexer reaches every item in order, keyed or not. The keyed lookups
            ' below find only the first item with a given Name. If two items share a Name, the
            ' second is set only by this pass and stays unchecked whatever the value.
            List.Items(j).Checked = False
        Next

        ' j is the digit's place counted from the right, starting at 1, so j = 1 is the lowest hex
        ' digit. Leading digits that are absent act as zeros, because their groups stay cleared
        ' from the pass above.
        For j = 1 To strFlags.Length
            ' Mid is 1-based, so CharPos turns the place j back into a character position. For "4011"
            ' (length 4), j = 1 gives CharPos = 4, the last "1", and j = 4 gives CharPos = 1, the "4".
            CharPos = strFlags.Length + 1 - j
            ' The "&H" prefix makes the single character parse as a hex digit, so the value is 0
            ' to 15 and every possible result has a branch. A character that is not a hex digit
            ' makes the conversion throw. Groups already handled in this loop then stay set, and
            ' the rest stay cleared.
            Select Case CDec("&H" & Mid(strFlags, CharPos, 1))
                ' Each value branch sets the four items of the group chosen by j from the value's
                ' four bits. Bit value 1 is the group's first name, 2 the second, 4 the third and
                ' 8 the fourth. The names and their order within a group repeat in all sixteen
                ' branches, so renaming or moving an item means editing it in every branch. Value
                ' 0 unchecks the whole group.
                Case 0
                    ' The place j chooses the group. The comments on the cases give each item's
                    ' weight in the full value, since place j multiplies a digit by 16 to the
                    ' power j - 1.
                    Select Case j
                        ' Lowest digit: 1G_BOOST = 0x1, 2G_BOOST = 0x2, REV_BONNET = 0x4,
                        ' HANGING_BOOT = 0x8.
                        Case 1
                            ' Each place is visited once per call, so a 0 digit finds its group
                            ' already cleared, and these four writes leave the state as it was.
                            ' The keyed lookup ignores case, so an item named "1g_boost" would
                            ' also be found here. The last character of "4010" runs this branch.
                            List.Items.Item("1G_BOOST").Checked = False
                            List.Items.Item("2G_BOOST").Checked = False
                            List.Items.Item("REV_BONNET").Checked = False
                            List.Items.Item("HANGING_BOOT").Checked = False
                        ' Second digit: NO_DOORS = 0x10, IS_VAN = 0x20, IS_BUS = 0x40, IS_LOW =
                        ' 0x80.
                        Case 2
                            ' A 0 in the second place, as in "4001", keeps NO_DOORS to IS_LOW off.
                            ' With the third place also 0, that string is 0x4000 + 0x1 and ticks
                            ' only IS_BIG and 1G_BOOST.
                            List.Items.Item("NO_DOORS").Checked = False
                            List.Items.Item("IS_VAN").Checked = False
                            List.Items.Item("IS_BUS").Checked = False
                            List.Items.Item("IS_LOW").Checked = False
                        ' Third digit: DBL_EXHAUST = 0x100, TAILGATE_BOOT = 0x200, NOSWING_BOOT =
                        ' 0x400, NONPLAYER_STABILISER = 0x800.
                        Case 3
                            ' "1000" reaches this branch at j = 3, CharPos = 2. DBL_EXHAUST to
                            ' NONPLAYER_STABILISER stay off, and only NEUTRALHANDLING is ticked,
                            ' by the leading 1.
                            List.Items.Item("DBL_EXHAUST").Checked = False
                            List.Items.Item("TAILGATE_BOOT").Checked = False
                            List.Items.Item("NOSWING_BOOT").Checked = False
                            List.Items.Item("NONPLAYER_STABILISER").Checked = False
                        ' Fourth digit: NEUTRALHANDLING = 0x1000, HAS_NO_ROOF = 0x2000, IS_BIG =
                        ' 0x4000, HALOGEN_LIGHTS = 0x8000.
                        Case 4
                            ' A leading zero lands here. "0FFF" has length 4, so its "0" is read
                            ' at j = 4, and the result matches "FFF": twelve items ticked and the
                            ' fourth group off.
                            List.Items.Item("NEUTRALHANDLING").Checked = False
                            List.Items.Item("HAS_NO_ROOF").Checked = False
                            List.Items.Item("IS_BIG").Checked = False
                            List.Items.Item("HALOGEN_LIGHTS").Checked = False
                        ' Fifth digit: IS_BIKE = 0x10000, IS_HELI = 0x20000, IS_PLANE = 0x40000,
                        ' IS_BOAT = 0x80000.
                        Case 5
                            ' "100000" reads its "0" at j = 5, CharPos = 2, so IS_BIKE to IS_BOAT
                            ' stay off. Only NO_EXHAUST, weight 0x100000, is ticked.
                            List.Items.Item("IS_BIKE").Checked = False
                            List.Items.Item("IS_HELI").Checked = False
                            List.Items.Item("IS_PLANE").Checked = False
                            List.Items.Item("IS_BOAT").Checked = False
                        ' Sixth digit: NO_EXHAUST = 0x100000, REARWHEEL_1ST = 0x200000,
                        ' HANDBRAKE_TYRE = 0x400000, SIT_IN_BOAT = 0x800000.
                        Case 6
                            ' A seven-digit value starting "10" has its 0 at j = 6. That leaves
                            ' NO_EXHAUST to SIT_IN_BOAT off, while FAT_REARW comes from the 1 at j
                            ' = 7.
                            List.Items.Item("NO_EXHAUST").Checked = False
                            List.Items.Item("REARWHEEL_1ST").Checked = False
                            List.Items.Item("HANDBRAKE_TYRE").Checked = False
                            List.Items.Item("SIT_IN_BOAT").Checked = False
                        ' Seventh digit: FAT_REARW = 0x1000000, NARROW_FRONTW = 0x2000000,
                        ' GOOD_INSAND = 0x4000000, SPECIAL_FLIGHT = 0x8000000.
                        Case 7
                            ' Only a string of at least seven characters reaches this place. In
                            ' "0123456" the leading 0 leaves FAT_REARW to SPECIAL_FLIGHT off, so
                            ' the result is the same as for the six-digit "123456".
                            List.Items.Item("FAT_REARW").Checked = False
                            List.Items.Item("NARROW_FRONTW").Checked = False
                            List.Items.Item("GOOD_INSAND").Checked = False
                            List.Items.Item("SPECIAL_FLIGHT").Checked = False
                        ' Digits from the eighth place leftwards have no group and change nothing,
                        ' as in the Case Else of every branch. They still go through the
                        ' conversion above, so they must still be hex digits or the loop throws.
                        Case Else
                    End Select
                ' 1 is binary 0001, so only the group's first item is checked. For example, "10"
                ' checks NO_DOORS alone, weight 0x10.
                Case 1
                    ' Each value branch repeats this seven-way Select on j. A new group of four
                    ' flags would need an eighth Case in all sixteen branches. Until it has one,
                    ' its digit falls through to the empty Case Else.
                    Select Case j
                        Case 1
                            ' A lowest digit of 1 adds 0x1. "1" alone ticks only 1G_BOOST, and the
                            ' last character of "4011", at CharPos 4, lands here.
                            List.Items.Item("1G_BOOST").Checked = True
                            List.Items.Item("2G_BOOST").Checked = False
                            List.Items.Item("REV_BONNET").Checked = False
                            List.Items.Item("HANGING_BOOT").Checked = False
                        Case 2
                            ' The second character from the right of "4011" is read at j = 2,
                            ' CharPos = 3, and lands here. Its weight is 1 × 16 = 0x10, so
                            ' NO_DOORS is ticked.
                            List.Items.Item("NO_DOORS").Checked = True
                            List.Items.Item("IS_VAN").Checked = False
                            List.Items.Item("IS_BUS").Checked = False
                            List.Items.Item("IS_LOW").Checked = False
                        Case 3
                            ' "100" reaches here at j = 3. 1 × 16^2 = 0x100, so DBL_EXHAUST is the
                            ' only item ticked.
                            List.Items.Item("DBL_EXHAUST").Checked = True
                            List.Items.Item("TAILGATE_BOOT").Checked = False
                            List.Items.Item("NOSWING_BOOT").Checked = False
                            List.Items.Item("NONPLAYER_STABILISER").Checked = False
                        Case 4
                            ' "1000" gives 1 × 16^3 = 0x1000 at j = 4, so NEUTRALHANDLING alone is
                            ' ticked.
                            List.Items.Item("NEUTRALHANDLING").Checked = True
                            List.Items.Item("HAS_NO_ROOF").Checked = False
                            List.Items.Item("IS_BIG").Checked = False
                            List.Items.Item("HALOGEN_LIGHTS").Checked = False
                        Case 5
                            ' "10000" gives 0x10000 at j = 5 and ticks IS_BIKE alone.
                            List.Items.Item("IS_BIKE").Checked = True
                            List.Items.Item("IS_HELI").Checked = False
                            List.Items.Item("IS_PLANE").Checked = False
                            List.Items.Item("IS_BOAT").Checked = False
                        Case 6
                            ' "100000" gives 0x100000 at j = 6 and ticks NO_EXHAUST alone.
                            List.Items.Item("NO_EXHAUST").Checked = True
                            List.Items.Item("REARWHEEL_1ST").Checked = False
                            List.Items.Item("HANDBRAKE_TYRE").Checked = False
                            List.Items.Item("SIT_IN_BOAT").Checked = False
                        Case 7
                            ' "1000000" has seven characters, the fewest that let a leading digit
                            ' reach j = 7. It gives 0x1000000 and ticks FAT_REARW alone.
                            List.Items.Item("FAT_REARW").Checked = True
                            List.Items.Item("NARROW_FRONTW").Checked = False
                            List.Items.Item("GOOD_INSAND").Checked = False
                            List.Items.Item("SPECIAL_FLIGHT").Checked = False
                        ' In the eight-character "10000000" the leading 1 falls here at j = 8.
                        ' That string leaves every keyed item unchecked, the same as "0000000".
                        Case Else
                    End Select
                ' 2 is binary 0010, so only the second item is checked.
                Case 2
                    Select Case j
                        Case 1
                            ' "2" ticks 2G_BOOST alone, weight 0x2. "12" adds NO_DOORS from its
                            ' leading 1, for 0x12.
                            List.Items.Item("1G_BOOST").Checked = False
                            List.Items.Item("2G_BOOST").Checked = True
                            List.Items.Item("REV_BONNET").Checked = False
                            List.Items.Item("HANGING_BOOT").Checked = False
                        Case 2
                            ' "20" ticks IS_VAN alone, 2 × 16 = 0x20. With a lowest 1, "21" gives
                            ' 0x21 and ticks IS_VAN and 1G_BOOST.
                            List.Items.Item("NO_DOORS").Checked = False
                            List.Items.Item("IS_VAN").Checked = True
                            List.Items.Item("IS_BUS").Checked = False
                            List.Items.Item("IS_LOW").Checked = False
                        Case 3
                            ' "200" ticks TAILGATE_BOOT alone, 2 × 16^2 = 0x200.
                            List.Items.Item("DBL_EXHAUST").Checked = False
                            List.Items.Item("TAILGATE_BOOT").Checked = True
                            List.Items.Item("NOSWING_BOOT").Checked = False
                            List.Items.Item("NONPLAYER_STABILISER").Checked = False
                        Case 4
                            ' "2000" ticks HAS_NO_ROOF alone, 0x2000. "6000" would add IS_BIG, for
                            ' 0x6000.
                            List.Items.Item("NEUTRALHANDLING").Checked = False
                            List.Items.Item("HAS_NO_ROOF").Checked = True
                            List.Items.Item("IS_BIG").Checked = False
                            List.Items.Item("HALOGEN_LIGHTS").Checked = False
                        Case 5
                            ' "20000" ticks IS_HELI alone, weight 0x20000.
                            List.Items.Item("IS_BIKE").Checked = False
                            List.Items.Item("IS_HELI").Checked = True
                            List.Items.Item("IS_PLANE").Checked = False
                            List.Items.Item("IS_BOAT").Checked = False
                        Case 6
                            ' "200000" ticks REARWHEEL_1ST alone, weight 0x200000.
                            List.Items.Item("NO_EXHAUST").Checked = False
                            List.Items.Item("REARWHEEL_1ST").Checked = True
                            List.Items.Item("HANDBRAKE_TYRE").Checked = False
                            List.Items.Item("SIT_IN_BOAT").Checked = False
                        Case 7
                            ' "2000000" ticks NARROW_FRONTW alone, weight 0x2000000.
                            List.Items.Item("FAT_REARW").Checked = False
                            List.Items.Item("NARROW_FRONTW").Checked = True
                            List.Items.Item("GOOD_INSAND").Checked = False
                            List.Items.Item("SPECIAL_FLIGHT").Checked = False
                        ' "20000001" sends its leading 2 here at j = 8, so only 1G_BOOST, from the
                        ' last digit, ends checked.
                        Case Else
                    End Select
                ' 3 is binary 0011 (1 + 2), so the first and second items are checked.
                Case 3
                    Select Case j
                        Case 1
                            ' "3" ticks 1G_BOOST and 2G_BOOST, 0x1 + 0x2 = 0x3.
                            List.Items.Item("1G_BOOST").Checked = True
                            List.Items.Item("2G_BOOST").Checked = True
                            List.Items.Item("REV_BONNET").Checked = False
                            List.Items.Item("HANGING_BOOT").Checked = False
                        Case 2
                            ' "33" sets this group and the lowest one alike. NO_DOORS and IS_VAN
                            ' give 0x30, and 1G_BOOST and 2G_BOOST give 0x3, for a total of 0x33.
                            List.Items.Item("NO_DOORS").Checked = True
                            List.Items.Item("IS_VAN").Checked = True
                            List.Items.Item("IS_BUS").Checked = False
                            List.Items.Item("IS_LOW").Checked = False
                        Case 3
                            ' "300" ticks DBL_EXHAUST and TAILGATE_BOOT, 0x100 + 0x200 = 0x300.
                            List.Items.Item("DBL_EXHAUST").Checked = True
                            List.Items.Item("TAILGATE_BOOT").Checked = True
                            List.Items.Item("NOSWING_BOOT").Checked = False
                            List.Items.Item("NONPLAYER_STABILISER").Checked = False
                        Case 4
                            ' "3000" ticks NEUTRALHANDLING and HAS_NO_ROOF, 0x1000 + 0x2000.
                            List.Items.Item("NEUTRALHANDLING").Checked = True
                            List.Items.Item("HAS_NO_ROOF").Checked = True
                            List.Items.Item("IS_BIG").Checked = False
                            List.Items.Item("HALOGEN_LIGHTS").Checked = False
                        Case 5
                            ' "30000" ticks IS_BIKE and IS_HELI, 0x10000 + 0x20000 = 0x30000.
                            List.Items.Item("IS_BIKE").Checked = True
                            List.Items.Item("IS_HELI").Checked = True
                            List.Items.Item("IS_PLANE").Checked = False
                            List.Items.Item("IS_BOAT").Checked = False
                        Case 6
                            ' "300000" ticks NO_EXHAUST and REARWHEEL_1ST, 0x100000 + 0x200000.
                            List.Items.Item("NO_EXHAUST").Checked = True
                            List.Items.Item("REARWHEEL_1ST").Checked = True
                            List.Items.Item("HANDBRAKE_TYRE").Checked = False
                            List.Items.Item("SIT_IN_BOAT").Checked = False
                        Case 7
                            ' "3000000" ticks FAT_REARW and NARROW_FRONTW, 0x1000000 + 0x2000000.
                            List.Items.Item("FAT_REARW").Checked = True
                            List.Items.Item("NARROW_FRONTW").Checked = True
                            List.Items.Item("GOOD_INSAND").Checked = False
                            List.Items.Item("SPECIAL_FLIGHT").Checked = False
                        ' "30000000" reaches here with its leading 3 at j = 8, so it leaves every
                        ' keyed item unchecked. "3000000", one digit shorter, ticks FAT_REARW and
                        ' NARROW_FRONTW.
                        Case Else
                    End Select
                ' 4 is binary 0100, so only the third item is checked. This is why the "4" in
                ' "4011" ticks IS_BIG.
                Case 4
                    Select Case j
                        Case 1
                            ' "4" ticks REV_BONNET alone, weight 0x4.
                            List.Items.Item("1G_BOOST").Checked = False
                            List.Items.Item("2G_BOOST").Checked = False
                            List.Items.Item("REV_BONNET").Checked = True
                            List.Items.Item("HANGING_BOOT").Checked = False
                        Case 2
                            ' "40" ticks IS_BUS alone, 4 × 16 = 0x40.
                            List.Items.Item("NO_DOORS").Checked = False
                            List.Items.Item("IS_VAN").Checked = False
                            List.Items.Item("IS_BUS").Checked = True
                            List.Items.Item("IS_LOW").Checked = False
                        Case 3
                            ' "400" ticks NOSWING_BOOT alone, 0x400.
                            List.Items.Item("DBL_EXHAUST").Checked = False
                            List.Items.Item("TAILGATE_BOOT").Checked = False
                            List.Items.Item("NOSWING_BOOT").Checked = True
                            List.Items.Item("NONPLAYER_STABILISER").Checked = False
                        Case 4
                            ' For "4011" this group runs with j = 4 and CharPos = 1, the first
                            ' character. 4 × 16^3 = 0x4000, and with the two 1s below it the total
                            ' is 0x4011.
                            List.Items.Item("NEUTRALHANDLING").Checked = False
                            List.Items.Item("HAS_NO_ROOF").Checked = False
                            List.Items.Item("IS_BIG").Checked = True
                            List.Items.Item("HALOGEN_LIGHTS").Checked = False
                        Case 5
                            ' "40000" ticks IS_PLANE alone, 0x40000.
                            List.Items.Item("IS_BIKE").Checked = False
                            List.Items.Item("IS_HELI").Checked = False
                            List.Items.Item("IS_PLANE").Checked = True
                            List.Items.Item("IS_BOAT").Checked = False
                        Case 6
                            ' "400000" ticks HANDBRAKE_TYRE alone, 0x400000.
                            List.Items.Item("NO_EXHAUST").Checked = False
                            List.Items.Item("REARWHEEL_1ST").Checked = False
                            List.Items.Item("HANDBRAKE_TYRE").Checked = True
                            List.Items.Item("SIT_IN_BOAT").Checked = False
                        Case 7
                            ' "4000000" ticks GOOD_INSAND alone, 0x4000000.
                            List.Items.Item("FAT_REARW").Checked = False
                            List.Items.Item("NARROW_FRONTW").Checked = False
                            List.Items.Item("GOOD_INSAND").Checked = True
                            List.Items.Item("SPECIAL_FLIGHT").Checked = False
                        ' "40000000" leaves every keyed item unchecked, because its only nonzero
                        ' digit sits at j = 8.
                        Case Else
                    End Select
                ' 5 is binary 0101 (1 + 4), so the first and third items are checked. For example,
                ' "50" checks NO_DOORS and IS_BUS, 0x10 + 0x40.
                Case 5
                    Select Case j
                        Case 1
                            ' "5" ticks 1G_BOOST and REV_BONNET, 0x1 + 0x4.
                            List.Items.Item("1G_BOOST").Checked = True
                            List.Items.Item("2G_BOOST").Checked = False
                            List.Items.Item("REV_BONNET").Checked = True
                            List.Items.Item("HANGING_BOOT").Checked = False
                        Case 2
                            ' "50" ticks NO_DOORS and IS_BUS, 0x10 + 0x40 = 0x50.
                            List.Items.Item("NO_DOORS").Checked = True
                            List.Items.Item("IS_VAN").Checked = False
                            List.Items.Item("IS_BUS").Checked = True
                            List.Items.Item("IS_LOW").Checked = False
                        Case 3
                            ' "500" ticks DBL_EXHAUST and NOSWING_BOOT, 0x100 + 0x400 = 0x500.
                            List.Items.Item("DBL_EXHAUST").Checked = True
                            List.Items.Item("TAILGATE_BOOT").Checked = False
                            List.Items.Item("NOSWING_BOOT").Checked = True
                            List.Items.Item("NONPLAYER_STABILISER").Checked = False
                        Case 4
                            ' "5000" ticks NEUTRALHANDLING and IS_BIG, 0x1000 + 0x4000.
                            List.Items.Item("NEUTRALHANDLING").Checked = True
                            List.Items.Item("HAS_NO_ROOF").Checked = False
                            List.Items.Item("IS_BIG").Checked = True
                            List.Items.Item("HALOGEN_LIGHTS").Checked = False
                        Case 5
                            ' "50000" ticks IS_BIKE and IS_PLANE, 0x10000 + 0x40000.
                            List.Items.Item("IS_BIKE").Checked = True
                            List.Items.Item("IS_HELI").Checked = False
                            List.Items.Item("IS_PLANE").Checked = True
                            List.Items.Item("IS_BOAT").Checked = False
                        Case 6
                            ' "500000" ticks NO_EXHAUST and HANDBRAKE_TYRE, 0x100000 + 0x400000.
                            List.Items.Item("NO_EXHAUST").Checked = True
                            List.Items.Item("REARWHEEL_1ST").Checked = False
                            List.Items.Item("HANDBRAKE_TYRE").Checked = True
                            List.Items.Item("SIT_IN_BOAT").Checked = False
                        Case 7
                            ' "5000000" ticks FAT_REARW and GOOD_INSAND, 0x1000000 + 0x4000000.
                            List.Items.Item("FAT_REARW").Checked = True
                            List.Items.Item("NARROW_FRONTW").Checked = False
                            List.Items.Item("GOOD_INSAND").Checked = True
                            List.Items.Item("SPECIAL_FLIGHT").Checked = False
                        ' In "5000000F" the leading 5 lands here, so the result is only the lowest
                        ' group, 0xF, and FAT_REARW and GOOD_INSAND stay off.
                        Case Else
                    End Select
                ' 6 is binary 0110 (2 + 4), so the second and third items are checked.
                Case 6
                    Select Case j
                        Case 1
                            ' "6" ticks 2G_BOOST and REV_BONNET, 0x2 + 0x4.
                            List.Items.Item("1G_BOOST").Checked = False
                            List.Items.Item("2G_BOOST").Checked = True
                            List.Items.Item("REV_BONNET").Checked = True
                            List.Items.Item("HANGING_BOOT").Checked = False
                        Case 2
                            ' "60" ticks IS_VAN and IS_BUS, 0x20 + 0x40 = 0x60.
                            List.Items.Item("NO_DOORS").Checked = False
                            List.Items.Item("IS_VAN").Checked = True
                            List.Items.Item("IS_BUS").Checked = True
                            List.Items.Item("IS_LOW").Checked = False
                        Case 3
                            ' "600" ticks TAILGATE_BOOT and NOSWING_BOOT, 0x200 + 0x400.
                            List.Items.Item("DBL_EXHAUST").Checked = False
                            List.Items.Item("TAILGATE_BOOT").Checked = True
                            List.Items.Item("NOSWING_BOOT").Checked = True
                            List.Items.Item("NONPLAYER_STABILISER").Checked = False
                        Case 4
                            ' "6000" ticks HAS_NO_ROOF and IS_BIG, 0x2000 + 0x4000.
                            List.Items.Item("NEUTRALHANDLING").Checked = False
                            List.Items.Item("HAS_NO_ROOF").Checked = True
                            List.Items.Item("IS_BIG").Checked = True
                            List.Items.Item("HALOGEN_LIGHTS").Checked = False
                        Case 5
                            ' "60000" ticks IS_HELI and IS_PLANE, 0x20000 + 0x40000.
                            List.Items.Item("IS_BIKE").Checked = False
                            List.Items.Item("IS_HELI").Checked = True
                            List.Items.Item("IS_PLANE").Checked = True
                            List.Items.Item("IS_BOAT").Checked = False
                        Case 6
                            ' "600000" ticks REARWHEEL_1ST and HANDBRAKE_TYRE, 0x200000 +
                            ' 0x400000.
                            List.Items.Item("NO_EXHAUST").Checked = False
                            List.Items.Item("REARWHEEL_1ST").Checked = True
                            List.Items.Item("HANDBRAKE_TYRE").Checked = True
                            List.Items.Item("SIT_IN_BOAT").Checked = False
                        Case 7
                            ' "6000000" ticks NARROW_FRONTW and GOOD_INSAND, 0x2000000 +
                            ' 0x4000000.
                            List.Items.Item("FAT_REARW").Checked = False
                            List.Items.Item("NARROW_FRONTW").Checked = True
                            List.Items.Item("GOOD_INSAND").Checked = True
                            List.Items.Item("SPECIAL_FLIGHT").Checked = False
                        ' "6000000E" sends its leading 6 here and keeps only the lowest digit, so
                        ' 2G_BOOST, REV_BONNET and HANGING_BOOT end checked, 0xE.
                        Case Else
                    End Select
                ' 7 is binary 0111 (1 + 2 + 4), so the first three items are checked and the
                ' fourth stays unchecked.
                Case 7
                    Select Case j
                        Case 1
                            ' "7" ticks the lowest three items, 0x1 + 0x2 + 0x4 = 0x7, and leaves
                            ' HANGING_BOOT off.
                            List.Items.Item("1G_BOOST").Checked = True
                            List.Items.Item("2G_BOOST").Checked = True
                            List.Items.Item("REV_BONNET").Checked = True
                            List.Items.Item("HANGING_BOOT").Checked = False
                        Case 2
                            ' "70" ticks NO_DOORS, IS_VAN and IS_BUS for 0x70, while IS_LOW stays
                            ' off.
                            List.Items.Item("NO_DOORS").Checked = True
                            List.Items.Item("IS_VAN").Checked = True
                            List.Items.Item("IS_BUS").Checked = True
                            List.Items.Item("IS_LOW").Checked = False
                        Case 3
                            ' "700" ticks DBL_EXHAUST, TAILGATE_BOOT and NOSWING_BOOT for 0x700
                            ' and leaves NONPLAYER_STABILISER off.
                            List.Items.Item("DBL_EXHAUST").Checked = True
                            List.Items.Item("TAILGATE_BOOT").Checked = True
                            List.Items.Item("NOSWING_BOOT").Checked = True
                            List.Items.Item("NONPLAYER_STABILISER").Checked = False
                        Case 4
                            ' "7000" ticks NEUTRALHANDLING, HAS_NO_ROOF and IS_BIG for 0x7000,
                            ' with HALOGEN_LIGHTS off.
                            List.Items.Item("NEUTRALHANDLING").Checked = True
                            List.Items.Item("HAS_NO_ROOF").Checked = True
                            List.Items.Item("IS_BIG").Checked = True
                            List.Items.Item("HALOGEN_LIGHTS").Checked = False
                        Case 5
                            ' "70000" ticks IS_BIKE, IS_HELI and IS_PLANE for 0x70000. IS_BOAT
                            ' stays off.
                            List.Items.Item("IS_BIKE").Checked = True
                            List.Items.Item("IS_HELI").Checked = True
                            List.Items.Item("IS_PLANE").Checked = True
                            List.Items.Item("IS_BOAT").Checked = False
                        Case 6
                            ' "700000" ticks NO_EXHAUST, REARWHEEL_1ST and HANDBRAKE_TYRE for
                            ' 0x700000. SIT_IN_BOAT stays off.
                            List.Items.Item("NO_EXHAUST").Checked = True
                            List.Items.Item("REARWHEEL_1ST").Checked = True
                            List.Items.Item("HANDBRAKE_TYRE").Checked = True
                            List.Items.Item("SIT_IN_BOAT").Checked = False
                        Case 7
                            ' "7000000" ticks FAT_REARW, NARROW_FRONTW and GOOD_INSAND for
                            ' 0x7000000 and leaves SPECIAL_FLIGHT off.
                            List.Items.Item("FAT_REARW").Checked = True
                            List.Items.Item("NARROW_FRONTW").Checked = True
                            List.Items.Item("GOOD_INSAND").Checked = True
                            List.Items.Item("SPECIAL_FLIGHT").Checked = False
                        Case Else
                    End Select
                ' 8 is binary 1000, so only the fourth item is checked. Values 8 to 15 always
                ' check the fourth item and repeat the patterns of 0 to 7 for the other three.
                Case 8
                    ' As a worked case, C is 4 + 8, so the C branch sets exactly what the 4 branch
                    ' sets, plus the fourth item of the same group.
                    Select Case j
                        Case 1
                            ' "8" ticks HANGING_BOOT alone, weight 0x8, the highest bit of the
                            ' lowest digit.
                            List.Items.Item("1G_BOOST").Checked = False
                            List.Items.Item("2G_BOOST").Checked = False
                            List.Items.Item("REV_BONNET").Checked = False
                            List.Items.Item("HANGING_BOOT").Checked = True
                        Case 2
                            ' "80" ticks IS_LOW alone, 8 × 16 = 0x80.
                            List.Items.Item("NO_DOORS").Checked = False
                            List.Items.Item("IS_VAN").Checked = False
                            List.Items.Item("IS_BUS").Checked = False
                            List.Items.Item("IS_LOW").Checked = True
                        Case 3
                            ' "800" ticks NONPLAYER_STABILISER alone, 0x800.
                            List.Items.Item("DBL_EXHAUST").Checked = False
                            List.Items.Item("TAILGATE_BOOT").Checked = False
                            List.Items.Item("NOSWING_BOOT").Checked = False
                            List.Items.Item("NONPLAYER_STABILISER").Checked = True
                        Case 4
                            ' "8000" ticks HALOGEN_LIGHTS alone, 0x8000.
                            List.Items.Item("NEUTRALHANDLING").Checked = False
                            List.Items.Item("HAS_NO_ROOF").Checked = False
                            List.Items.Item("IS_BIG").Checked = False
                            List.Items.Item("HALOGEN_LIGHTS").Checked = True
                        Case 5
                            ' "80000" ticks IS_BOAT alone, 0x80000.
                            List.Items.Item("IS_BIKE").Checked = False
                            List.Items.Item("IS_HELI").Checked = False
                            List.Items.Item("IS_PLANE").Checked = False
                            List.Items.Item("IS_BOAT").Checked = True
                        Case 6
                            ' "800000" ticks SIT_IN_BOAT alone, 0x800000.
                            List.Items.Item("NO_EXHAUST").Checked = False
                            List.Items.Item("REARWHEEL_1ST").Checked = False
                            List.Items.Item("HANDBRAKE_TYRE").Checked = False
                            List.Items.Item("SIT_IN_BOAT").Checked = True
                        Case 7
                            ' "8000000" ticks SPECIAL_FLIGHT alone. Its weight, 0x8000000, is the
                            ' highest any of the 28 keyed items has.
                            List.Items.Item("FAT_REARW").Checked = False
                            List.Items.Item("NARROW_FRONTW").Checked = False
                            List.Items.Item("GOOD_INSAND").Checked = False
                            List.Items.Item("SPECIAL_FLIGHT").Checked = True
                        ' "80000008" drops its leading 8 here, so only HANGING_BOOT, from the last
                        ' digit, ends checked.
                        Case Else
                    End Select
                ' 9 is binary 1001 (1 + 8), so the first and fourth items are checked.
                Case 9
                    Select Case j
                        Case 1
                            ' "9" ticks 1G_BOOST and HANGING_BOOT, 0x1 + 0x8.
                            List.Items.Item("1G_BOOST").Checked = True
                            List.Items.Item("2G_BOOST").Checked = False
                            List.Items.Item("REV_BONNET").Checked = False
                            List.Items.Item("HANGING_BOOT").Checked = True
                        Case 2
                            ' "90" ticks NO_DOORS and IS_LOW, 0x10 + 0x80 = 0x90.
                            List.Items.Item("NO_DOORS").Checked = True
                            List.Items.Item("IS_VAN").Checked = False
                            List.Items.Item("IS_BUS").Checked = False
                            List.Items.Item("IS_LOW").Checked = True
                        Case 3
                            ' "900" ticks DBL_EXHAUST and NONPLAYER_STABILISER, 0x100 + 0x800.
                            List.Items.Item("DBL_EXHAUST").Checked = True
                            List.Items.Item("TAILGATE_BOOT").Checked = False
                            List.Items.Item("NOSWING_BOOT").Checked = False
                            List.Items.Item("NONPLAYER_STABILISER").Checked = True
                        Case 4
                            ' "9000" ticks NEUTRALHANDLING and HALOGEN_LIGHTS, 0x1000 + 0x8000.
                            List.Items.Item("NEUTRALHANDLING").Checked = True
                            List.Items.Item("HAS_NO_ROOF").Checked = False
                            List.Items.Item("IS_BIG").Checked = False
                            List.Items.Item("HALOGEN_LIGHTS").Checked = True
                        Case 5
                            ' "90000" ticks IS_BIKE and IS_BOAT, 0x10000 + 0x80000.
                            List.Items.Item("IS_BIKE").Checked = True
                            List.Items.Item("IS_HELI").Checked = False
                            List.Items.Item("IS_PLANE").Checked = False
                            List.Items.Item("IS_BOAT").Checked = True
                        Case 6
                            ' "900000" ticks NO_EXHAUST and SIT_IN_BOAT, 0x100000 + 0x800000.
                            List.Items.Item("NO_EXHAUST").Checked = True
                            List.Items.Item("REARWHEEL_1ST").Checked = False
                            List.Items.Item("HANDBRAKE_TYRE").Checked = False
                            List.Items.Item("SIT_IN_BOAT").Checked = True
                        Case 7
                            ' "9000000" ticks FAT_REARW and SPECIAL_FLIGHT, 0x1000000 + 0x8000000.
                            List.Items.Item("FAT_REARW").Checked = True
                            List.Items.Item("NARROW_FRONTW").Checked = False
                            List.Items.Item("GOOD_INSAND").Checked = False
                            List.Items.Item("SPECIAL_FLIGHT").Checked = True
                        Case Else
                    End Select
                ' 10 (hex A) is binary 1010 (2 + 8), so the second and fourth items are checked.
                Case 10
                    ' Digits A to F reach the branches from 10 up. A lowercase letter such as "a"
                    ' converts to the same value through the "&H" prefix, so "a0" and "A0" tick
                    ' the same items.
                    Select Case j
                        Case 1
                            ' "A" ticks 2G_BOOST and HANGING_BOOT, 0x2 + 0x8.
                            List.Items.Item("1G_BOOST").Checked = False
                            List.Items.Item("2G_BOOST").Checked = True
                            List.Items.Item("REV_BONNET").Checked = False
                            List.Items.Item("HANGING_BOOT").Checked = True
                        Case 2
                            ' "A0" ticks IS_VAN and IS_LOW, 0x20 + 0x80 = 0xA0.
                            List.Items.Item("NO_DOORS").Checked = False
                            List.Items.Item("IS_VAN").Checked = True
                            List.Items.Item("IS_BUS").Checked = False
                            List.Items.Item("IS_LOW").Checked = True
                        Case 3
                            ' "A00" ticks TAILGATE_BOOT and NONPLAYER_STABILISER, 0x200 + 0x800.
                            List.Items.Item("DBL_EXHAUST").Checked = False
                            List.Items.Item("TAILGATE_BOOT").Checked = True
                            List.Items.Item("NOSWING_BOOT").Checked = False
                            List.Items.Item("NONPLAYER_STABILISER").Checked = True
                        Case 4
                            ' "A000" ticks HAS_NO_ROOF and HALOGEN_LIGHTS, 0x2000 + 0x8000.
                            List.Items.Item("NEUTRALHANDLING").Checked = False
                            List.Items.Item("HAS_NO_ROOF").Checked = True
                            List.Items.Item("IS_BIG").Checked = False
                            List.Items.Item("HALOGEN_LIGHTS").Checked = True
                        Case 5
                            ' "A0000" ticks IS_HELI and IS_BOAT, 0x20000 + 0x80000.
                            List.Items.Item("IS_BIKE").Checked = False
                            List.Items.Item("IS_HELI").Checked = True
                            List.Items.Item("IS_PLANE").Checked = False
                            List.Items.Item("IS_BOAT").Checked = True
                        Case 6
                            ' "A00000" ticks REARWHEEL_1ST and SIT_IN_BOAT, 0x200000 + 0x800000.
                            List.Items.Item("NO_EXHAUST").Checked = False
                            List.Items.Item("REARWHEEL_1ST").Checked = True
                            List.Items.Item("HANDBRAKE_TYRE").Checked = False
                            List.Items.Item("SIT_IN_BOAT").Checked = True
                        Case 7
                            ' "A000000" ticks NARROW_FRONTW and SPECIAL_FLIGHT, 0x2000000 +
                            ' 0x8000000.
                            List.Items.Item("FAT_REARW").Checked = False
                            List.Items.Item("NARROW_FRONTW").Checked = True
                            List.Items.Item("GOOD_INSAND").Checked = False
                            List.Items.Item("SPECIAL_FLIGHT").Checked = True
                        Case Else
                    End Select
                ' 11 (hex B) is binary 1011 (1 + 2 + 8), so every item but the third is checked.
                Case 11
                    Select Case j
                        Case 1
                            ' "B" ticks 1G_BOOST, 2G_BOOST and HANGING_BOOT, 0x1 + 0x2 + 0x8 =
                            ' 0xB, and leaves REV_BONNET off.
                            List.Items.Item("1G_BOOST").Checked = True
                            List.Items.Item("2G_BOOST").Checked = True
                            List.Items.Item("REV_BONNET").Checked = False
                            List.Items.Item("HANGING_BOOT").Checked = True
                        Case 2
                            ' "B0" ticks NO_DOORS, IS_VAN and IS_LOW for 0xB0. IS_BUS stays off.
                            List.Items.Item("NO_DOORS").Checked = True
                            List.Items.Item("IS_VAN").Checked = True
                            List.Items.Item("IS_BUS").Checked = False
                            List.Items.Item("IS_LOW").Checked = True
                        Case 3
                            ' "B00" ticks DBL_EXHAUST, TAILGATE_BOOT and NONPLAYER_STABILISER for
                            ' 0xB00. NOSWING_BOOT stays off.
                            List.Items.Item("DBL_EXHAUST").Checked = True
                            List.Items.Item("TAILGATE_BOOT").Checked = True
                            List.Items.Item("NOSWING_BOOT").Checked = False
                            List.Items.Item("NONPLAYER_STABILISER").Checked = True
                        Case 4
                            ' "B000" ticks NEUTRALHANDLING, HAS_NO_ROOF and HALOGEN_LIGHTS for
                            ' 0xB000. IS_BIG stays off.
                            List.Items.Item("NEUTRALHANDLING").Checked = True
                            List.Items.Item("HAS_NO_ROOF").Checked = True
                            List.Items.Item("IS_BIG").Checked = False
                            List.Items.Item("HALOGEN_LIGHTS").Checked = True
                        Case 5
                            ' "B0000" ticks IS_BIKE, IS_HELI and IS_BOAT for 0xB0000. IS_PLANE
                            ' stays off.
                            List.Items.Item("IS_BIKE").Checked = True
                            List.Items.Item("IS_HELI").Checked = True
                            List.Items.Item("IS_PLANE").Checked = False
                            List.Items.Item("IS_BOAT").Checked = True
                        Case 6
                            ' "B00000" ticks NO_EXHAUST, REARWHEEL_1ST and SIT_IN_BOAT for
                            ' 0xB00000. HANDBRAKE_TYRE stays off.
                            List.Items.Item("NO_EXHAUST").Checked = True
                            List.Items.Item("REARWHEEL_1ST").Checked = True
                            List.Items.Item("HANDBRAKE_TYRE").Checked = False
                            List.Items.Item("SIT_IN_BOAT").Checked = True
                        Case 7
                            ' "B000000" ticks FAT_REARW, NARROW_FRONTW and SPECIAL_FLIGHT for
                            ' 0xB000000 and leaves GOOD_INSAND off.
                            List.Items.Item("FAT_REARW").Checked = True
                            List.Items.Item("NARROW_FRONTW").Checked = True
                            List.Items.Item("GOOD_INSAND").Checked = False
                            List.Items.Item("SPECIAL_FLIGHT").Checked = True
                        Case Else
                    End Select
                ' 12 (hex C) is binary 1100 (4 + 8), so the third and fourth items are checked.
                Case 12
                    Select Case j
                        Case 1
                            ' "C" ticks REV_BONNET and HANGING_BOOT, 0x4 + 0x8.
                            List.Items.Item("1G_BOOST").Checked = False
                            List.Items.Item("2G_BOOST").Checked = False
                            List.Items.Item("REV_BONNET").Checked = True
                            List.Items.Item("HANGING_BOOT").Checked = True
                        Case 2
                            ' "C0" ticks IS_BUS and IS_LOW, 0x40 + 0x80 = 0xC0.
                            List.Items.Item("NO_DOORS").Checked = False
                            List.Items.Item("IS_VAN").Checked = False
                            List.Items.Item("IS_BUS").Checked = True
                            List.Items.Item("IS_LOW").Checked = True
                        Case 3
                            ' "C00" ticks NOSWING_BOOT and NONPLAYER_STABILISER, 0x400 + 0x800.
                            List.Items.Item("DBL_EXHAUST").Checked = False
                            List.Items.Item("TAILGATE_BOOT").Checked = False
                            List.Items.Item("NOSWING_BOOT").Checked = True
                            List.Items.Item("NONPLAYER_STABILISER").Checked = True
                        Case 4
                            ' "C000" ticks IS_BIG and HALOGEN_LIGHTS, 0x4000 + 0x8000 = 0xC000.
                            List.Items.Item("NEUTRALHANDLING").Checked = False
                            List.Items.Item("HAS_NO_ROOF").Checked = False
                            List.Items.Item("IS_BIG").Checked = True
                            List.Items.Item("HALOGEN_LIGHTS").Checked = True
                        Case 5
                            ' "C0000" ticks IS_PLANE and IS_BOAT, 0x40000 + 0x80000.
                            List.Items.Item("IS_BIKE").Checked = False
                            List.Items.Item("IS_HELI").Checked = False
                            List.Items.Item("IS_PLANE").Checked = True
                            List.Items.Item("IS_BOAT").Checked = True
                        Case 6
                            ' "C00000" ticks HANDBRAKE_TYRE and SIT_IN_BOAT, 0x400000 + 0x800000.
                            List.Items.Item("NO_EXHAUST").Checked = False
                            List.Items.Item("REARWHEEL_1ST").Checked = False
                            List.Items.Item("HANDBRAKE_TYRE").Checked = True
                            List.Items.Item("SIT_IN_BOAT").Checked = True
                        Case 7
                            ' "C000000" ticks GOOD_INSAND and SPECIAL_FLIGHT, 0x4000000 +
                            ' 0x8000000.
                            List.Items.Item("FAT_REARW").Checked = False
                            List.Items.Item("NARROW_FRONTW").Checked = False
                            List.Items.Item("GOOD_INSAND").Checked = True
                            List.Items.Item("SPECIAL_FLIGHT").Checked = True
                        Case Else
                    End Select
                ' 13 (hex D) is binary 1101 (1 + 4 + 8), so every item but the second is checked.
                Case 13
                    Select Case j
                        Case 1
                            ' "D" ticks 1G_BOOST, REV_BONNET and HANGING_BOOT, 0x1 + 0x4 + 0x8 =
                            ' 0xD. 2G_BOOST stays off.
                            List.Items.Item("1G_BOOST").Checked = True
                            List.Items.Item("2G_BOOST").Checked = False
                            List.Items.Item("REV_BONNET").Checked = True
                            List.Items.Item("HANGING_BOOT").Checked = True
                        Case 2
                            ' "D0" ticks NO_DOORS, IS_BUS and IS_LOW for 0xD0. IS_VAN stays off.
                            List.Items.Item("NO_DOORS").Checked = True
                            List.Items.Item("IS_VAN").Checked = False
                            List.Items.Item("IS_BUS").Checked = True
                            List.Items.Item("IS_LOW").Checked = True
                        Case 3
                            ' "D00" ticks DBL_EXHAUST, NOSWING_BOOT and NONPLAYER_STABILISER for
                            ' 0xD00. TAILGATE_BOOT stays off.
                            List.Items.Item("DBL_EXHAUST").Checked = True
                            List.Items.Item("TAILGATE_BOOT").Checked = False
                            List.Items.Item("NOSWING_BOOT").Checked = True
                            List.Items.Item("NONPLAYER_STABILISER").Checked = True
                        Case 4
                            ' "D000" ticks NEUTRALHANDLING, IS_BIG and HALOGEN_LIGHTS for 0xD000.
                            ' HAS_NO_ROOF stays off.
                            List.Items.Item("NEUTRALHANDLING").Checked = True
                            List.Items.Item("HAS_NO_ROOF").Checked = False
                            List.Items.Item("IS_BIG").Checked = True
                            List.Items.Item("HALOGEN_LIGHTS").Checked = True
                        Case 5
                            ' "D0000" ticks IS_BIKE, IS_PLANE and IS_BOAT for 0xD0000. IS_HELI
                            ' stays off.
                            List.Items.Item("IS_BIKE").Checked = True
                            List.Items.Item("IS_HELI").Checked = False
                            List.Items.Item("IS_PLANE").Checked = True
                            List.Items.Item("IS_BOAT").Checked = True
                        Case 6
                            ' "D00000" ticks NO_EXHAUST, HANDBRAKE_TYRE and SIT_IN_BOAT for
                            ' 0xD00000. REARWHEEL_1ST stays off.
                            List.Items.Item("NO_EXHAUST").Checked = True
                            List.Items.Item("REARWHEEL_1ST").Checked = False
                            List.Items.Item("HANDBRAKE_TYRE").Checked = True
                            List.Items.Item("SIT_IN_BOAT").Checked = True
                        Case 7
                            ' "D000000" ticks FAT_REARW, GOOD_INSAND and SPECIAL_FLIGHT for
                            ' 0xD000000. NARROW_FRONTW stays off.
                            List.Items.Item("FAT_REARW").Checked = True
                            List.Items.Item("NARROW_FRONTW").Checked = False
                            List.Items.Item("GOOD_INSAND").Checked = True
                            List.Items.Item("SPECIAL_FLIGHT").Checked = True
                        Case Else
                    End Select
                ' 14 (hex E) is binary 1110 (2 + 4 + 8), so every item but the first is checked.
                Case 14
                    Select Case j
                        Case 1
                            ' "E" ticks 2G_BOOST, REV_BONNET and HANGING_BOOT, 0x2 + 0x4 + 0x8 =
                            ' 0xE. 1G_BOOST stays off.
                            List.Items.Item("1G_BOOST").Checked = False
                            List.Items.Item("2G_BOOST").Checked = True
                            List.Items.Item("REV_BONNET").Checked = True
                            List.Items.Item("HANGING_BOOT").Checked = True
                        Case 2
                            ' "E0" ticks IS_VAN, IS_BUS and IS_LOW for 0xE0. NO_DOORS stays off.
                            List.Items.Item("NO_DOORS").Checked = False
                            List.Items.Item("IS_VAN").Checked = True
                            List.Items.Item("IS_BUS").Checked = True
                            List.Items.Item("IS_LOW").Checked = True
                        Case 3
                            ' "E00" ticks TAILGATE_BOOT, NOSWING_BOOT and NONPLAYER_STABILISER for
                            ' 0xE00. DBL_EXHAUST stays off.
                            List.Items.Item("DBL_EXHAUST").Checked = False
                            List.Items.Item("TAILGATE_BOOT").Checked = True
                            List.Items.Item("NOSWING_BOOT").Checked = True
                            List.Items.Item("NONPLAYER_STABILISER").Checked = True
                        Case 4
                            ' "E000" ticks HAS_NO_ROOF, IS_BIG and HALOGEN_LIGHTS for 0xE000.
                            ' NEUTRALHANDLING stays off.
                            List.Items.Item("NEUTRALHANDLING").Checked = False
                            List.Items.Item("HAS_NO_ROOF").Checked = True
                            List.Items.Item("IS_BIG").Checked = True
                            List.Items.Item("HALOGEN_LIGHTS").Checked = True
                        Case 5
                            ' "E0000" ticks IS_HELI, IS_PLANE and IS_BOAT for 0xE0000. IS_BIKE
                            ' stays off.
                            List.Items.Item("IS_BIKE").Checked = False
                            List.Items.Item("IS_HELI").Checked = True
                            List.Items.Item("IS_PLANE").Checked = True
                            List.Items.Item("IS_BOAT").Checked = True
                        Case 6
                            ' "E00000" ticks REARWHEEL_1ST, HANDBRAKE_TYRE and SIT_IN_BOAT for
                            ' 0xE00000. NO_EXHAUST stays off.
                            List.Items.Item("NO_EXHAUST").Checked = False
                            List.Items.Item("REARWHEEL_1ST").Checked = True
                            List.Items.Item("HANDBRAKE_TYRE").Checked = True
                            List.Items.Item("SIT_IN_BOAT").Checked = True
                        Case 7
                            ' "E000000" ticks NARROW_FRONTW, GOOD_INSAND and SPECIAL_FLIGHT for
                            ' 0xE000000. FAT_REARW stays off.
                            List.Items.Item("FAT_REARW").Checked = False
                            List.Items.Item("NARROW_FRONTW").Checked = True
                            List.Items.Item("GOOD_INSAND").Checked = True
                            List.Items.Item("SPECIAL_FLIGHT").Checked = True
                        ' "E1234567" drops its leading E here, so it ticks the same items as
                        ' "1234567".
                        Case Else
                    End Select
                ' 15 (hex F) is binary 1111, so all four items of the group are checked. A string
                ' of seven Fs ticks all 28 keyed items.
                Case 15
                    Select Case j
                        Case 1
                            ' "F" ticks all four items of the lowest group, 0x1 + 0x2 + 0x4 + 0x8
                            ' = 0xF.
                            List.Items.Item("1G_BOOST").Checked = True
                            List.Items.Item("2G_BOOST").Checked = True
                            List.Items.Item("REV_BONNET").Checked = True
                            List.Items.Item("HANGING_BOOT").Checked = True
                        Case 2
                            ' "FF" fills the two lowest groups, 0xFF = 255, with eight items
                            ' ticked.
                            List.Items.Item("NO_DOORS").Checked = True
                            List.Items.Item("IS_VAN").Checked = True
                            List.Items.Item("IS_BUS").Checked = True
                            List.Items.Item("IS_LOW").Checked = True
                        Case 3
                            ' "FFF" fills three groups, 0xFFF = 4095, with twelve items ticked.
                            List.Items.Item("DBL_EXHAUST").Checked = True
                            List.Items.Item("TAILGATE_BOOT").Checked = True
                            List.Items.Item("NOSWING_BOOT").Checked = True
                            List.Items.Item("NONPLAYER_STABILISER").Checked = True
                        Case 4
                            ' "FFFF" ticks the lowest sixteen items, 0xFFFF = 65535.
                            List.Items.Item("NEUTRALHANDLING").Checked = True
                            List.Items.Item("HAS_NO_ROOF").Checked = True
                            List.Items.Item("IS_BIG").Checked = True
                            List.Items.Item("HALOGEN_LIGHTS").Checked = True
                        Case 5
                            ' "FFFFF" ticks twenty items, 0xFFFFF = 1048575.
                            List.Items.Item("IS_BIKE").Checked = True
                            List.Items.Item("IS_HELI").Checked = True
                            List.Items.Item("IS_PLANE").Checked = True
                            List.Items.Item("IS_BOAT").Checked = True
                        Case 6
                            ' "FFFFFF" ticks twenty-four items, 0xFFFFFF = 16777215.
                            List.Items.Item("NO_EXHAUST").Checked = True
                            List.Items.Item("REARWHEEL_1ST").Checked = True
                            List.Items.Item("HANDBRAKE_TYRE").Checked = True
                            List.Items.Item("SIT_IN_BOAT").Checked = True
                        Case 7
                            ' Only a string of seven or more characters reaches j = 7. "FFFFFFF"
                            ' sums to 0xFFFFFFF = 268435455, the largest value the 28 items can
                            ' show.
                            List.Items.Item("FAT_REARW").Checked = True
                            List.Items.Item("NARROW_FRONTW").Checked = True
                            List.Items.Item("GOOD_INSAND").Checked = True
                            List.Items.Item("SPECIAL_FLIGHT").Checked = True
                        ' "FFFFFFFF" sends its leading F here at j = 8, so it ticks the same 28
                        ' items as "FFFFFFF".
                        Case Else
                    End Select
            End Select
        Next j
    End Sub

End Module
