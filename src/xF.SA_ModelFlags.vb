Partial Module xF

    ''' <summary>
    ''' Ticks the options in List that match the hexadecimal digits of strFlags, read from the last
    ''' character backwards. The last digit drives the first group of four options, and the ninth
    ''' digit from the end drives TORNADO_FLAG. Every option name used below must exist as an item
    ''' Name in List. A missing name gives Nothing from the indexer, and setting Checked on it
    ''' fails. Passing Nothing as strFlags fails when its Length is read.
    ''' </summary>
    Public Sub Load_Flags_SA_Model(ByVal strFlags As String, ByRef List As ListView)
        ' intCurrent serves two loops with different bases. The first loop uses it as a zero-based
        ' item index. The second uses it as a one-based digit position counted from the right.
        ' Sharing one variable works only because the first loop finishes before the second
        ' begins.
        Dim intCurrent As Integer
        ' Holds the value of one digit, 0 to 15 for any valid hex character, so the Select below
        ' has a branch for every value that can reach it.
        Dim DigitValue As Decimal

        'uncheck all
        For intCurrent = 0 To List.Items.Count - 1
            ' Clearing first matters for positions the string does not reach. With "3", only the
            ' first group is written, and every option from REVERSE_BONNET on stays unchecked
            ' instead of keeping whatever was ticked before. Items that no digit controls are
            ' cleared here too and are never rechecked by this method.
            List.Items(intCurrent).Checked = False
        Next

        ' intCurrent counts digit positions from the right, starting at 1. An empty strFlags skips
        ' this loop and leaves every option cleared. Digits beyond the ninth from the right match
        ' no inner case and are ignored.
        For intCurrent = 1 To strFlags.Length
            ' Mid$ is 1-based, so position Length + 1 - intCurrent is the rightmost character when
            ' intCurrent is 1. For example, with "1A", intCurrent 1 reads "A" and intCurrent 2
            ' reads "1".
            ' The "&H" prefix makes the conversion read the character as hexadecimal, so "A"
            ' becomes 10 and "F" becomes 15. A character that is not a hex digit cannot be
            ' converted and raises an exception. The groups to its right are then already set, and
            ' the rest stay cleared.
            DigitValue = CDec("&H" & Mid$(strFlags, strFlags.Length + 1 - intCurrent, 1))

            ' Each digit is a four-bit pattern. Bit value 1 checks the first option of the group,
            ' 2 the second, 4 the third and 8 the fourth. For example, "1A" checks IS_BUS and
            ' IS_BIG from A (1010) and REVERSE_BONNET from 1. Every branch writes all four options
            ' of its group, so the result for a position never depends on what was set before.
            Select Case DigitValue
                ' Zero unchecks every option of the group at this position, including TORNADO_FLAG
                ' in the ninth position.
                Case 0 ' 0000

                    ' Positions 1 to 8 each drive four options, one per bit. Position 9 drives
                    ' only TORNADO_FLAG, so the other three bits of that digit are not shown in
                    ' the list.
                    Select Case intCurrent
                        ' Case 1 is the rightmost digit. Read as one hexadecimal number, these
                        ' four options stand for &H1, &H2, &H4 and &H8, so a first digit of 9
                        ' means IS_VAN and IS_BIG.
                        Case 1
                            ' The first loop already cleared every item, so these False writes
                            ' change nothing on this call. They still look up each name, so even a
                            ' zero digit needs all four names of its group to exist in List.
                            List.Items("IS_VAN").Checked = False
                            List.Items("IS_BUS").Checked = False
                            List.Items("IS_LOW").Checked = False
                            List.Items("IS_BIG").Checked = False
                        ' Position 2 multiplies its digit by 16, so these options stand for &H10,
                        ' &H20, &H40 and &H80 in the whole number. A zero here, as in "05", gives
                        ' the same list as "5" because the group was already cleared. Leading
                        ' zeros therefore never change the result.
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = False
                            List.Items("HANGING_BOOT").Checked = False
                            List.Items("TAILGATE_BOOT").Checked = False
                            List.Items("NOSWING_BOOT").Checked = False
                        ' Position 3 multiplies by 256, so NO_DOORS through CONVERTIBLE stand for
                        ' &H100, &H200, &H400 and &H800. For example, "800" (2048) checks
                        ' CONVERTIBLE alone.
                        Case 3
                            List.Items("NO_DOORS").Checked = False
                            List.Items("TANDEM_SEATS").Checked = False
                            List.Items("SIT_IN_BOAT").Checked = False
                            List.Items("CONVERTIBLE").Checked = False
                        ' Position 4 multiplies by 4096, so these options stand for &H1000,
                        ' &H2000, &H4000 and &H8000 in the whole number.
                        Case 4
                            List.Items("NO_EXHAUST").Checked = False
                            List.Items("DOUBLE_EXHAUST").Checked = False
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = False
                            List.Items("FORCE_DOOR_CHECK").Checked = False
                        ' Position 5 multiplies by 65536, so the AXLE_F options stand for &H10000,
                        ' &H20000, &H40000 and &H80000, each double the one before.
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = False
                            List.Items("AXLE_F_SOLID").Checked = False
                            List.Items("AXLE_F_MCPHERSON").Checked = False
                            List.Items("AXLE_F_REVERSE").Checked = False
                        ' Position 6 multiplies by 1048576, so the AXLE_R options stand for
                        ' &H100000 to &H800000. They follow the same bit order as the AXLE_F
                        ' group, one position further left.
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = False
                            List.Items("AXLE_R_SOLID").Checked = False
                            List.Items("AXLE_R_MCPHERSON").Checked = False
                            List.Items("AXLE_R_REVERSE").Checked = False
                        ' Position 7 multiplies by 16777216, so IS_BIKE, IS_HELI, IS_PLANE and
                        ' IS_BOAT stand for &H1000000 to &H8000000. Nothing here makes them
                        ' exclusive: one digit can tick any mix of them, and "F000000" checks all
                        ' four.
                        Case 7
                            List.Items("IS_BIKE").Checked = False
                            List.Items("IS_HELI").Checked = False
                            List.Items("IS_PLANE").Checked = False
                            List.Items("IS_BOAT").Checked = False
                        ' Position 8 multiplies by 268435456, giving &H10000000 to &H80000000. It
                        ' is the last position with four options, so the first eight digits cover
                        ' 32 options in all.
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = False
                            List.Items("DOUBLE_RWHEELS").Checked = False
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = False
                            List.Items("IS_HATCHBACK").Checked = False
                        ' Position 9 multiplies by 4294967296, and only bit value 4 has an option
                        ' there, so TORNADO_FLAG stands for &H400000000. A string of eight or
                        ' fewer characters never reaches this case, and TORNADO_FLAG stays
                        ' cleared.
                        Case 9
                            ' By the same steps, "000000000" runs every position through this zero
                            ' branch and leaves every item unchecked, exactly as an empty string
                            ' does.
                            List.Items("TORNADO_FLAG").Checked = False
                    End Select

                ' Value 1 sets only the lowest bit, so only the first option of the group is
                ' checked.
                Case 1 ' 0001


                    ' A 1 at position n adds 16 to the power n - 1 to the whole number. For
                    ' example, "100" is 256 and checks NO_DOORS alone, while "111" checks IS_VAN,
                    ' REVERSE_BONNET and NO_DOORS.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = True
                            List.Items("IS_BUS").Checked = False
                            List.Items("IS_LOW").Checked = False
                            List.Items("IS_BIG").Checked = False
                        ' "10" (sixteen) lands here at intCurrent 2, after intCurrent 1 reads "0"
                        ' and keeps the first group clear. Only REVERSE_BONNET ends up checked.
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = True
                            List.Items("HANGING_BOOT").Checked = False
                            List.Items("TAILGATE_BOOT").Checked = False
                            List.Items("NOSWING_BOOT").Checked = False
                        ' Tracing "100": intCurrent 1 and 2 each read "0" and clear their groups
                        ' through the zero branch, then intCurrent 3 reads "1" and arrives here.
                        Case 3
                            List.Items("NO_DOORS").Checked = True
                            List.Items("TANDEM_SEATS").Checked = False
                            List.Items("SIT_IN_BOAT").Checked = False
                            List.Items("CONVERTIBLE").Checked = False
                        Case 4
                            List.Items("NO_EXHAUST").Checked = True
                            List.Items("DOUBLE_EXHAUST").Checked = False
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = False
                            List.Items("FORCE_DOOR_CHECK").Checked = False
                        ' "10000" (65536) reaches this case at intCurrent 5 and checks
                        ' AXLE_F_NOTILT with no other option.
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = True
                            List.Items("AXLE_F_SOLID").Checked = False
                            List.Items("AXLE_F_MCPHERSON").Checked = False
                            List.Items("AXLE_F_REVERSE").Checked = False
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = True
                            List.Items("AXLE_R_SOLID").Checked = False
                            List.Items("AXLE_R_MCPHERSON").Checked = False
                            List.Items("AXLE_R_REVERSE").Checked = False
                        Case 7
                            List.Items("IS_BIKE").Checked = True
                            List.Items("IS_HELI").Checked = False
                            List.Items("IS_PLANE").Checked = False
                            List.Items("IS_BOAT").Checked = False
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = True
                            List.Items("DOUBLE_RWHEELS").Checked = False
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = False
                            List.Items("IS_HATCHBACK").Checked = False
                        ' In the ninth position only bit value 4 is read, and 1 does not contain
                        ' it, so TORNADO_FLAG stays unchecked.
                        Case 9
                            ' So "100000000", nine characters with a nonzero digit, still leaves
                            ' every item unchecked.
                            List.Items("TORNADO_FLAG").Checked = False
                    End Select

                ' Value 2 sets only the second bit, so only the second option of the group is
                ' checked.
                Case 2 ' 0010


                    ' A group's second option needs bit value 2 in its digit. Only the eight
                    ' digits that carry it (2, 3, 6, 7, A, B, E and F) have branches that write
                    ' True to a second option.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = False
                            List.Items("IS_BUS").Checked = True
                            List.Items("IS_LOW").Checked = False
                            List.Items("IS_BIG").Checked = False
                        ' "20" is &H20 (32). After the first digit clears the lowest group, it
                        ' lands here and checks HANGING_BOOT alone.
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = False
                            List.Items("HANGING_BOOT").Checked = True
                            List.Items("TAILGATE_BOOT").Checked = False
                            List.Items("NOSWING_BOOT").Checked = False
                        Case 3
                            List.Items("NO_DOORS").Checked = False
                            List.Items("TANDEM_SEATS").Checked = True
                            List.Items("SIT_IN_BOAT").Checked = False
                            List.Items("CONVERTIBLE").Checked = False
                        ' "2000" (8192) reaches this case at intCurrent 4, after three zero digits
                        ' clear the lower groups, and checks DOUBLE_EXHAUST alone.
                        Case 4
                            List.Items("NO_EXHAUST").Checked = False
                            List.Items("DOUBLE_EXHAUST").Checked = True
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = False
                            List.Items("FORCE_DOOR_CHECK").Checked = False
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = False
                            List.Items("AXLE_F_SOLID").Checked = True
                            List.Items("AXLE_F_MCPHERSON").Checked = False
                            List.Items("AXLE_F_REVERSE").Checked = False
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = False
                            List.Items("AXLE_R_SOLID").Checked = True
                            List.Items("AXLE_R_MCPHERSON").Checked = False
                            List.Items("AXLE_R_REVERSE").Checked = False
                        Case 7
                            List.Items("IS_BIKE").Checked = False
                            List.Items("IS_HELI").Checked = True
                            List.Items("IS_PLANE").Checked = False
                            List.Items("IS_BOAT").Checked = False
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = False
                            List.Items("DOUBLE_RWHEELS").Checked = True
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = False
                            List.Items("IS_HATCHBACK").Checked = False
                        ' Bit value 4 is clear in 2, so TORNADO_FLAG stays unchecked.
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = False
                    End Select

                ' 3 is 2 + 1, so the first and second options are checked and the third and fourth
                ' are cleared.
                Case 3 ' 0011

                    ' The branches for v and 15 - v are exact complements. Each option set True
                    ' here is False in the branch for 12, and the reverse. Comparing a branch with
                    ' its pair is a quick way to check an edit to either one.
                    Select Case intCurrent
                        ' With "33", both the first and second positions land in this branch. They
                        ' check IS_VAN, IS_BUS, REVERSE_BONNET and HANGING_BOOT, while the other
                        ' two options of each of those groups stay clear.
                        Case 1
                            List.Items("IS_VAN").Checked = True
                            List.Items("IS_BUS").Checked = True
                            List.Items("IS_LOW").Checked = False
                            List.Items("IS_BIG").Checked = False
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = True
                            List.Items("HANGING_BOOT").Checked = True
                            List.Items("TAILGATE_BOOT").Checked = False
                            List.Items("NOSWING_BOOT").Checked = False
                        Case 3
                            List.Items("NO_DOORS").Checked = True
                            List.Items("TANDEM_SEATS").Checked = True
                            List.Items("SIT_IN_BOAT").Checked = False
                            List.Items("CONVERTIBLE").Checked = False
                        Case 4
                            List.Items("NO_EXHAUST").Checked = True
                            List.Items("DOUBLE_EXHAUST").Checked = True
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = False
                            List.Items("FORCE_DOOR_CHECK").Checked = False
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = True
                            List.Items("AXLE_F_SOLID").Checked = True
                            List.Items("AXLE_F_MCPHERSON").Checked = False
                            List.Items("AXLE_F_REVERSE").Checked = False
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = True
                            List.Items("AXLE_R_SOLID").Checked = True
                            List.Items("AXLE_R_MCPHERSON").Checked = False
                            List.Items("AXLE_R_REVERSE").Checked = False
                        Case 7
                            List.Items("IS_BIKE").Checked = True
                            List.Items("IS_HELI").Checked = True
                            List.Items("IS_PLANE").Checked = False
                            List.Items("IS_BOAT").Checked = False
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = True
                            List.Items("DOUBLE_RWHEELS").Checked = True
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = False
                            List.Items("IS_HATCHBACK").Checked = False
                        ' Bit value 4 is clear in 3, so TORNADO_FLAG stays unchecked.
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = False
                    End Select

                ' Value 4 sets only the third bit, so only the third option of the group is
                ' checked. This is the bit that ticks TORNADO_FLAG in the ninth position.
                Case 4 ' 0100

                    ' The same digit ticks the third option of whichever group its position picks.
                    ' "4" checks IS_LOW, "40" checks TAILGATE_BOOT and "400" checks SIT_IN_BOAT.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = False
                            List.Items("IS_BUS").Checked = False
                            List.Items("IS_LOW").Checked = True
                            List.Items("IS_BIG").Checked = False
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = False
                            List.Items("HANGING_BOOT").Checked = False
                            List.Items("TAILGATE_BOOT").Checked = True
                            List.Items("NOSWING_BOOT").Checked = False
                        Case 3
                            List.Items("NO_DOORS").Checked = False
                            List.Items("TANDEM_SEATS").Checked = False
                            List.Items("SIT_IN_BOAT").Checked = True
                            List.Items("CONVERTIBLE").Checked = False
                        Case 4
                            List.Items("NO_EXHAUST").Checked = False
                            List.Items("DOUBLE_EXHAUST").Checked = False
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = True
                            List.Items("FORCE_DOOR_CHECK").Checked = False
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = False
                            List.Items("AXLE_F_SOLID").Checked = False
                            List.Items("AXLE_F_MCPHERSON").Checked = True
                            List.Items("AXLE_F_REVERSE").Checked = False
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = False
                            List.Items("AXLE_R_SOLID").Checked = False
                            List.Items("AXLE_R_MCPHERSON").Checked = True
                            List.Items("AXLE_R_REVERSE").Checked = False
                        Case 7
                            List.Items("IS_BIKE").Checked = False
                            List.Items("IS_HELI").Checked = False
                            List.Items("IS_PLANE").Checked = True
                            List.Items("IS_BOAT").Checked = False
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = False
                            List.Items("DOUBLE_RWHEELS").Checked = False
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = True
                            List.Items("IS_HATCHBACK").Checked = False
                        ' Tracing "400000000": intCurrent 1 to 8 each read "0" and clear their
                        ' groups, then intCurrent 9 reads "4" and arrives here. Only TORNADO_FLAG
                        ' ends up checked. As a whole number that is 17179869184, beyond the
                        ' UInteger range, but the method converts only one character at a time and
                        ' never builds that number.
                        Case 9
                            ' TORNADO_FLAG follows bit value 4, so it is checked for 4 to 7 and 12
                            ' to 15 and unchecked for every other digit.
                            List.Items("TORNADO_FLAG").Checked = True
                    End Select

                ' 5 is 4 + 1, so the first and third options are checked.
                Case 5 ' 0101


                    ' With "55", both rightmost positions land here. The first digit checks IS_VAN
                    ' and IS_LOW, and the second checks REVERSE_BONNET and TAILGATE_BOOT, which
                    ' matches the whole number &H55 (85).
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = True
                            List.Items("IS_BUS").Checked = False
                            List.Items("IS_LOW").Checked = True
                            List.Items("IS_BIG").Checked = False
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = True
                            List.Items("HANGING_BOOT").Checked = False
                            List.Items("TAILGATE_BOOT").Checked = True
                            List.Items("NOSWING_BOOT").Checked = False
                        Case 3
                            List.Items("NO_DOORS").Checked = True
                            List.Items("TANDEM_SEATS").Checked = False
                            List.Items("SIT_IN_BOAT").Checked = True
                            List.Items("CONVERTIBLE").Checked = False
                        Case 4
                            List.Items("NO_EXHAUST").Checked = True
                            List.Items("DOUBLE_EXHAUST").Checked = False
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = True
                            List.Items("FORCE_DOOR_CHECK").Checked = False
                        ' "50000" (327680) arrives here at intCurrent 5, after the four lower
                        ' groups are cleared. It checks AXLE_F_NOTILT and AXLE_F_MCPHERSON.
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = True
                            List.Items("AXLE_F_SOLID").Checked = False
                            List.Items("AXLE_F_MCPHERSON").Checked = True
                            List.Items("AXLE_F_REVERSE").Checked = False
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = True
                            List.Items("AXLE_R_SOLID").Checked = False
                            List.Items("AXLE_R_MCPHERSON").Checked = True
                            List.Items("AXLE_R_REVERSE").Checked = False
                        Case 7
                            List.Items("IS_BIKE").Checked = True
                            List.Items("IS_HELI").Checked = False
                            List.Items("IS_PLANE").Checked = True
                            List.Items("IS_BOAT").Checked = False
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = True
                            List.Items("DOUBLE_RWHEELS").Checked = False
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = True
                            List.Items("IS_HATCHBACK").Checked = False
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = True
                    End Select

                ' 6 is 4 + 2, so the second and third options are checked.
                Case 6 ' 0110


                    ' 6 is the complement of 9. This branch sets the middle two options of a
                    ' group, and the branch for 9 sets the outer two.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = False
                            List.Items("IS_BUS").Checked = True
                            List.Items("IS_LOW").Checked = True
                            List.Items("IS_BIG").Checked = False
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = False
                            List.Items("HANGING_BOOT").Checked = True
                            List.Items("TAILGATE_BOOT").Checked = True
                            List.Items("NOSWING_BOOT").Checked = False
                        Case 3
                            List.Items("NO_DOORS").Checked = False
                            List.Items("TANDEM_SEATS").Checked = True
                            List.Items("SIT_IN_BOAT").Checked = True
                            List.Items("CONVERTIBLE").Checked = False
                        Case 4
                            List.Items("NO_EXHAUST").Checked = False
                            List.Items("DOUBLE_EXHAUST").Checked = True
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = True
                            List.Items("FORCE_DOOR_CHECK").Checked = False
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = False
                            List.Items("AXLE_F_SOLID").Checked = True
                            List.Items("AXLE_F_MCPHERSON").Checked = True
                            List.Items("AXLE_F_REVERSE").Checked = False
                        ' "600000" (6291456) reaches this case at intCurrent 6 and checks
                        ' AXLE_R_SOLID and AXLE_R_MCPHERSON, with the five lower groups left
                        ' clear.
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = False
                            List.Items("AXLE_R_SOLID").Checked = True
                            List.Items("AXLE_R_MCPHERSON").Checked = True
                            List.Items("AXLE_R_REVERSE").Checked = False
                        Case 7
                            List.Items("IS_BIKE").Checked = False
                            List.Items("IS_HELI").Checked = True
                            List.Items("IS_PLANE").Checked = True
                            List.Items("IS_BOAT").Checked = False
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = False
                            List.Items("DOUBLE_RWHEELS").Checked = True
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = True
                            List.Items("IS_HATCHBACK").Checked = False
                        Case 9
                            ' In the ninth position, bit values 1, 2 and 8 have no option, so
                            ' digits 4, 5, 6 and 7 all give the same list there. "600000000" and
                            ' "400000000" each check TORNADO_FLAG alone.
                            List.Items("TORNADO_FLAG").Checked = True
                    End Select

                ' 7 is 4 + 2 + 1, so the first three options are checked and the fourth is
                ' cleared.
                Case 7 ' 0111

                    ' 7 sets the low three bits. A string such as "7777" checks the first three
                    ' options of each of the four lowest groups, twelve in all, and leaves IS_BIG,
                    ' NOSWING_BOOT, CONVERTIBLE and FORCE_DOOR_CHECK clear.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = True
                            List.Items("IS_BUS").Checked = True
                            List.Items("IS_LOW").Checked = True
                            List.Items("IS_BIG").Checked = False
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = True
                            List.Items("HANGING_BOOT").Checked = True
                            List.Items("TAILGATE_BOOT").Checked = True
                            List.Items("NOSWING_BOOT").Checked = False
                        Case 3
                            List.Items("NO_DOORS").Checked = True
                            List.Items("TANDEM_SEATS").Checked = True
                            List.Items("SIT_IN_BOAT").Checked = True
                            List.Items("CONVERTIBLE").Checked = False
                        Case 4
                            List.Items("NO_EXHAUST").Checked = True
                            List.Items("DOUBLE_EXHAUST").Checked = True
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = True
                            List.Items("FORCE_DOOR_CHECK").Checked = False
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = True
                            List.Items("AXLE_F_SOLID").Checked = True
                            List.Items("AXLE_F_MCPHERSON").Checked = True
                            List.Items("AXLE_F_REVERSE").Checked = False
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = True
                            List.Items("AXLE_R_SOLID").Checked = True
                            List.Items("AXLE_R_MCPHERSON").Checked = True
                            List.Items("AXLE_R_REVERSE").Checked = False
                        ' "7000000" lands here at intCurrent 7 and checks IS_BIKE, IS_HELI and
                        ' IS_PLANE together. IS_BOAT would need bit value 8 as well, as in
                        ' "F000000".
                        Case 7
                            List.Items("IS_BIKE").Checked = True
                            List.Items("IS_HELI").Checked = True
                            List.Items("IS_PLANE").Checked = True
                            List.Items("IS_BOAT").Checked = False
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = True
                            List.Items("DOUBLE_RWHEELS").Checked = True
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = True
                            List.Items("IS_HATCHBACK").Checked = False
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = True
                    End Select

                ' Value 8 sets only the highest bit, so only the fourth option of the group is
                ' checked. For example, "8" in the last position checks IS_BIG alone.
                Case 8 ' 1000


                    ' Only the digits 8 to F carry bit value 8. Only their branches write True to
                    ' a group's fourth option, and this branch, as the complement of 7, writes
                    ' True to that option alone.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = False
                            List.Items("IS_BUS").Checked = False
                            List.Items("IS_LOW").Checked = False
                            List.Items("IS_BIG").Checked = True
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = False
                            List.Items("HANGING_BOOT").Checked = False
                            List.Items("TAILGATE_BOOT").Checked = False
                            List.Items("NOSWING_BOOT").Checked = True
                        Case 3
                            List.Items("NO_DOORS").Checked = False
                            List.Items("TANDEM_SEATS").Checked = False
                            List.Items("SIT_IN_BOAT").Checked = False
                            List.Items("CONVERTIBLE").Checked = True
                        Case 4
                            List.Items("NO_EXHAUST").Checked = False
                            List.Items("DOUBLE_EXHAUST").Checked = False
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = False
                            List.Items("FORCE_DOOR_CHECK").Checked = True
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = False
                            List.Items("AXLE_F_SOLID").Checked = False
                            List.Items("AXLE_F_MCPHERSON").Checked = False
                            List.Items("AXLE_F_REVERSE").Checked = True
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = False
                            List.Items("AXLE_R_SOLID").Checked = False
                            List.Items("AXLE_R_MCPHERSON").Checked = False
                            List.Items("AXLE_R_REVERSE").Checked = True
                        Case 7
                            List.Items("IS_BIKE").Checked = False
                            List.Items("IS_HELI").Checked = False
                            List.Items("IS_PLANE").Checked = False
                            List.Items("IS_BOAT").Checked = True
                        ' "80000000" (2147483648) reaches this case at intCurrent 8 and checks
                        ' IS_HATCHBACK alone. That value is one more than the Integer maximum, yet
                        ' it needs no special handling because only single characters are
                        ' converted.
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = False
                            List.Items("DOUBLE_RWHEELS").Checked = False
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = False
                            List.Items("IS_HATCHBACK").Checked = True
                        ' Bit value 4 is clear in 8, so TORNADO_FLAG stays unchecked even though
                        ' the digit is not zero.
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = False
                    End Select

                ' 9 is 8 + 1, so the first and fourth options are checked.
                Case 9 '1001

                    ' 9 pairs the first and fourth options of a group. "99" checks IS_VAN, IS_BIG,
                    ' REVERSE_BONNET and NOSWING_BOOT, which is the whole number &H99 (153).
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = True
                            List.Items("IS_BUS").Checked = False
                            List.Items("IS_LOW").Checked = False
                            List.Items("IS_BIG").Checked = True
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = True
                            List.Items("HANGING_BOOT").Checked = False
                            List.Items("TAILGATE_BOOT").Checked = False
                            List.Items("NOSWING_BOOT").Checked = True
                        Case 3
                            List.Items("NO_DOORS").Checked = True
                            List.Items("TANDEM_SEATS").Checked = False
                            List.Items("SIT_IN_BOAT").Checked = False
                            List.Items("CONVERTIBLE").Checked = True
                        Case 4
                            List.Items("NO_EXHAUST").Checked = True
                            List.Items("DOUBLE_EXHAUST").Checked = False
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = False
                            List.Items("FORCE_DOOR_CHECK").Checked = True
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = True
                            List.Items("AXLE_F_SOLID").Checked = False
                            List.Items("AXLE_F_MCPHERSON").Checked = False
                            List.Items("AXLE_F_REVERSE").Checked = True
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = True
                            List.Items("AXLE_R_SOLID").Checked = False
                            List.Items("AXLE_R_MCPHERSON").Checked = False
                            List.Items("AXLE_R_REVERSE").Checked = True
                        Case 7
                            List.Items("IS_BIKE").Checked = True
                            List.Items("IS_HELI").Checked = False
                            List.Items("IS_PLANE").Checked = False
                            List.Items("IS_BOAT").Checked = True
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = True
                            List.Items("DOUBLE_RWHEELS").Checked = False
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = False
                            List.Items("IS_HATCHBACK").Checked = True
                        ' Bit value 4 is clear in 9, so TORNADO_FLAG stays unchecked.
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = False
                    End Select

                ' 10 is 8 + 2, so the second and fourth options are checked. For example, "A" in
                ' the last position checks IS_BUS and IS_BIG.
                Case 10 ' 1010

                    ' From this branch on, a letter reaches the branch rather than a numeral. The
                    ' Case labels are written in decimal and compared with the Decimal DigitValue,
                    ' so the hex digits A to F arrive exactly as 10 to 15.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = False
                            List.Items("IS_BUS").Checked = True
                            List.Items("IS_LOW").Checked = False
                            List.Items("IS_BIG").Checked = True
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = False
                            List.Items("HANGING_BOOT").Checked = True
                            List.Items("TAILGATE_BOOT").Checked = False
                            List.Items("NOSWING_BOOT").Checked = True
                        Case 3
                            List.Items("NO_DOORS").Checked = False
                            List.Items("TANDEM_SEATS").Checked = True
                            List.Items("SIT_IN_BOAT").Checked = False
                            List.Items("CONVERTIBLE").Checked = True
                        Case 4
                            List.Items("NO_EXHAUST").Checked = False
                            List.Items("DOUBLE_EXHAUST").Checked = True
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = False
                            List.Items("FORCE_DOOR_CHECK").Checked = True
                        ' "A0000" (655360) lands here at intCurrent 5 and checks AXLE_F_SOLID and
                        ' AXLE_F_REVERSE.
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = False
                            List.Items("AXLE_F_SOLID").Checked = True
                            List.Items("AXLE_F_MCPHERSON").Checked = False
                            List.Items("AXLE_F_REVERSE").Checked = True
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = False
                            List.Items("AXLE_R_SOLID").Checked = True
                            List.Items("AXLE_R_MCPHERSON").Checked = False
                            List.Items("AXLE_R_REVERSE").Checked = True
                        Case 7
                            List.Items("IS_BIKE").Checked = False
                            List.Items("IS_HELI").Checked = True
                            List.Items("IS_PLANE").Checked = False
                            List.Items("IS_BOAT").Checked = True
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = False
                            List.Items("DOUBLE_RWHEELS").Checked = True
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = False
                            List.Items("IS_HATCHBACK").Checked = True
                        ' Bit value 4 is clear in 10, so TORNADO_FLAG stays unchecked.
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = False
                    End Select

                ' 11 is 8 + 2 + 1, so every option but the third is checked.
                Case 11 ' 1011

                    ' 11 is the complement of 4, so only the third option of the group stays
                    ' clear. "B" checks IS_VAN, IS_BUS and IS_BIG.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = True
                            List.Items("IS_BUS").Checked = True
                            List.Items("IS_LOW").Checked = False
                            List.Items("IS_BIG").Checked = True
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = True
                            List.Items("HANGING_BOOT").Checked = True
                            List.Items("TAILGATE_BOOT").Checked = False
                            List.Items("NOSWING_BOOT").Checked = True
                        Case 3
                            List.Items("NO_DOORS").Checked = True
                            List.Items("TANDEM_SEATS").Checked = True
                            List.Items("SIT_IN_BOAT").Checked = False
                            List.Items("CONVERTIBLE").Checked = True
                        Case 4
                            List.Items("NO_EXHAUST").Checked = True
                            List.Items("DOUBLE_EXHAUST").Checked = True
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = False
                            List.Items("FORCE_DOOR_CHECK").Checked = True
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = True
                            List.Items("AXLE_F_SOLID").Checked = True
                            List.Items("AXLE_F_MCPHERSON").Checked = False
                            List.Items("AXLE_F_REVERSE").Checked = True
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = True
                            List.Items("AXLE_R_SOLID").Checked = True
                            List.Items("AXLE_R_MCPHERSON").Checked = False
                            List.Items("AXLE_R_REVERSE").Checked = True
                        ' "B000000" (184549376) reaches this case at intCurrent 7 and checks
                        ' IS_BIKE, IS_HELI and IS_BOAT, leaving IS_PLANE clear.
                        Case 7
                            List.Items("IS_BIKE").Checked = True
                            List.Items("IS_HELI").Checked = True
                            List.Items("IS_PLANE").Checked = False
                            List.Items("IS_BOAT").Checked = True
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = True
                            List.Items("DOUBLE_RWHEELS").Checked = True
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = False
                            List.Items("IS_HATCHBACK").Checked = True
                        ' Bit value 4 is clear in 11, so TORNADO_FLAG stays unchecked.
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = False
                    End Select

                ' 12 is 8 + 4, so the third and fourth options are checked and the first two are
                ' cleared.
                Case 12 ' 1100

                    ' 12 is the complement of 3. "CC" checks IS_LOW, IS_BIG, TAILGATE_BOOT and
                    ' NOSWING_BOOT, which is the whole number &HCC (204).
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = False
                            List.Items("IS_BUS").Checked = False
                            List.Items("IS_LOW").Checked = True
                            List.Items("IS_BIG").Checked = True
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = False
                            List.Items("HANGING_BOOT").Checked = False
                            List.Items("TAILGATE_BOOT").Checked = True
                            List.Items("NOSWING_BOOT").Checked = True
                        Case 3
                            List.Items("NO_DOORS").Checked = False
                            List.Items("TANDEM_SEATS").Checked = False
                            List.Items("SIT_IN_BOAT").Checked = True
                            List.Items("CONVERTIBLE").Checked = True
                        Case 4
                            List.Items("NO_EXHAUST").Checked = False
                            List.Items("DOUBLE_EXHAUST").Checked = False
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = True
                            List.Items("FORCE_DOOR_CHECK").Checked = True
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = False
                            List.Items("AXLE_F_SOLID").Checked = False
                            List.Items("AXLE_F_MCPHERSON").Checked = True
                            List.Items("AXLE_F_REVERSE").Checked = True
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = False
                            List.Items("AXLE_R_SOLID").Checked = False
                            List.Items("AXLE_R_MCPHERSON").Checked = True
                            List.Items("AXLE_R_REVERSE").Checked = True
                        Case 7
                            List.Items("IS_BIKE").Checked = False
                            List.Items("IS_HELI").Checked = False
                            List.Items("IS_PLANE").Checked = True
                            List.Items("IS_BOAT").Checked = True
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = False
                            List.Items("DOUBLE_RWHEELS").Checked = False
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = True
                            List.Items("IS_HATCHBACK").Checked = True
                        ' Bit value 4 is set in 12, so TORNADO_FLAG is checked.
                        Case 9
                            ' The same holds for 12 to 15 as for 4 to 7, so "C00000000" also
                            ' checks TORNADO_FLAG alone. All eight digits that carry bit value 4
                            ' give the same list in this position.
                            List.Items("TORNADO_FLAG").Checked = True
                    End Select

                ' 13 is 8 + 4 + 1, so every option but the second is checked.
                Case 13 ' 1101

                    ' 13 is the complement of 2. "D00" (3328) lands here at intCurrent 3 and
                    ' checks NO_DOORS, SIT_IN_BOAT and CONVERTIBLE, leaving only TANDEM_SEATS
                    ' clear in that group.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = True
                            List.Items("IS_BUS").Checked = False
                            List.Items("IS_LOW").Checked = True
                            List.Items("IS_BIG").Checked = True
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = True
                            List.Items("HANGING_BOOT").Checked = False
                            List.Items("TAILGATE_BOOT").Checked = True
                            List.Items("NOSWING_BOOT").Checked = True
                        Case 3
                            List.Items("NO_DOORS").Checked = True
                            List.Items("TANDEM_SEATS").Checked = False
                            List.Items("SIT_IN_BOAT").Checked = True
                            List.Items("CONVERTIBLE").Checked = True
                        Case 4
                            List.Items("NO_EXHAUST").Checked = True
                            List.Items("DOUBLE_EXHAUST").Checked = False
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = True
                            List.Items("FORCE_DOOR_CHECK").Checked = True
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = True
                            List.Items("AXLE_F_SOLID").Checked = False
                            List.Items("AXLE_F_MCPHERSON").Checked = True
                            List.Items("AXLE_F_REVERSE").Checked = True
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = True
                            List.Items("AXLE_R_SOLID").Checked = False
                            List.Items("AXLE_R_MCPHERSON").Checked = True
                            List.Items("AXLE_R_REVERSE").Checked = True
                        Case 7
                            List.Items("IS_BIKE").Checked = True
                            List.Items("IS_HELI").Checked = False
                            List.Items("IS_PLANE").Checked = True
                            List.Items("IS_BOAT").Checked = True
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = True
                            List.Items("DOUBLE_RWHEELS").Checked = False
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = True
                            List.Items("IS_HATCHBACK").Checked = True
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = True
                    End Select

                ' 14 is 8 + 4 + 2, so every option but the first is checked.
                Case 14 ' 1110

                    ' 14 is the complement of 1. "EEEEEEEE" checks 24 options, three in each
                    ' group. It misses IS_VAN, REVERSE_BONNET, NO_DOORS, NO_EXHAUST,
                    ' AXLE_F_NOTILT, AXLE_R_NOTILT, IS_BIKE and BOUNCE_PANELS.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = False
                            List.Items("IS_BUS").Checked = True
                            List.Items("IS_LOW").Checked = True
                            List.Items("IS_BIG").Checked = True
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = False
                            List.Items("HANGING_BOOT").Checked = True
                            List.Items("TAILGATE_BOOT").Checked = True
                            List.Items("NOSWING_BOOT").Checked = True
                        Case 3
                            List.Items("NO_DOORS").Checked = False
                            List.Items("TANDEM_SEATS").Checked = True
                            List.Items("SIT_IN_BOAT").Checked = True
                            List.Items("CONVERTIBLE").Checked = True
                        Case 4
                            List.Items("NO_EXHAUST").Checked = False
                            List.Items("DOUBLE_EXHAUST").Checked = True
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = True
                            List.Items("FORCE_DOOR_CHECK").Checked = True
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = False
                            List.Items("AXLE_F_SOLID").Checked = True
                            List.Items("AXLE_F_MCPHERSON").Checked = True
                            List.Items("AXLE_F_REVERSE").Checked = True
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = False
                            List.Items("AXLE_R_SOLID").Checked = True
                            List.Items("AXLE_R_MCPHERSON").Checked = True
                            List.Items("AXLE_R_REVERSE").Checked = True
                        Case 7
                            List.Items("IS_BIKE").Checked = False
                            List.Items("IS_HELI").Checked = True
                            List.Items("IS_PLANE").Checked = True
                            List.Items("IS_BOAT").Checked = True
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = False
                            List.Items("DOUBLE_RWHEELS").Checked = True
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = True
                            List.Items("IS_HATCHBACK").Checked = True
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = True
                    End Select

                ' 15 sets all four bits, so every option of the group is checked, and TORNADO_FLAG
                ' is checked in the ninth position.
                Case 15 ' 1111

                    ' 15 is the complement of 0, and this is the only branch with no False write.
                    ' "FFFFFFFFF" checks all 33 options the method names: four in each of
                    ' positions 1 to 8, plus TORNADO_FLAG.
                    Select Case intCurrent
                        Case 1
                            List.Items("IS_VAN").Checked = True
                            List.Items("IS_BUS").Checked = True
                            List.Items("IS_LOW").Checked = True
                            List.Items("IS_BIG").Checked = True
                        Case 2
                            List.Items("REVERSE_BONNET").Checked = True
                            List.Items("HANGING_BOOT").Checked = True
                            List.Items("TAILGATE_BOOT").Checked = True
                            List.Items("NOSWING_BOOT").Checked = True
                        Case 3
                            List.Items("NO_DOORS").Checked = True
                            List.Items("TANDEM_SEATS").Checked = True
                            List.Items("SIT_IN_BOAT").Checked = True
                            List.Items("CONVERTIBLE").Checked = True
                        Case 4
                            List.Items("NO_EXHAUST").Checked = True
                            List.Items("DOUBLE_EXHAUST").Checked = True
                            List.Items("NO1FPS_LOOK_BEHIND").Checked = True
                            List.Items("FORCE_DOOR_CHECK").Checked = True
                        Case 5
                            List.Items("AXLE_F_NOTILT").Checked = True
                            List.Items("AXLE_F_SOLID").Checked = True
                            List.Items("AXLE_F_MCPHERSON").Checked = True
                            List.Items("AXLE_F_REVERSE").Checked = True
                        Case 6
                            List.Items("AXLE_R_NOTILT").Checked = True
                            List.Items("AXLE_R_SOLID").Checked = True
                            List.Items("AXLE_R_MCPHERSON").Checked = True
                            List.Items("AXLE_R_REVERSE").Checked = True
                        Case 7
                            List.Items("IS_BIKE").Checked = True
                            List.Items("IS_HELI").Checked = True
                            List.Items("IS_PLANE").Checked = True
                            List.Items("IS_BOAT").Checked = True
                        ' "F0000000" (4026531840) reaches this case at intCurrent 8 and checks
                        ' BOUNCE_PANELS, DOUBLE_RWHEELS, FORCE_GROUND_CLEARANCE and IS_HATCHBACK.
                        ' The seven lower groups stay clear.
                        Case 8
                            List.Items("BOUNCE_PANELS").Checked = True
                            List.Items("DOUBLE_RWHEELS").Checked = True
                            List.Items("FORCE_GROUND_CLEARANCE").Checked = True
                            List.Items("IS_HATCHBACK").Checked = True
                        Case 9
                            List.Items("TORNADO_FLAG").Checked = True
                    End Select
            End Select
        Next
    End Sub

End Module
