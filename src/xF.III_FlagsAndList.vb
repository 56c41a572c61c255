Partial Module xF
    ' GTA III Flags
    Public Sub Load_Flags_III(ByVal strFlags As String, ByRef List As ListView)
        ' Ticks the sixteen flag items from a hex string. The rightmost digit is the first group
        ' of four, and each digit's bits 1, 2, 4 and 8 map to one item of that group in turn.
        ' Items are looked up by Name, so SetupFlagListIII must have run on this list first.
        Dim Col As Integer = 0
        ' Row is only the index of the clearing loop, while Col below is reused as the digit
        ' counter that picks which group of four a digit belongs to.
        Dim Row As Integer = 0

        ' Every item is cleared first. A short string such as "21" leaves the two upper groups
        ' unticked, and an empty string leaves the whole list unticked.
        For Row = 0 To List.Items.Count - 1
            ' Clearing by index reaches every item whatever its Name, so this step works before
            ' any keyed lookup and also unticks items outside the sixteen flags.
            List.Items(Row).Checked = False
        Next Row

        ' Position is the 1-based character index that the current Col maps to, and it is
        ' recomputed for every digit.
        Dim Position As Integer
        Dim Digit As String
        ' Decimal holds the converted digit. The ElseIf chain compares it with whole numbers 0 to
        ' 15, which are the only values a single hex digit can give.
        Dim DigitValue As Decimal

        ' Col counts digits from the right. For "4A21", Col 1 reads "1" (1G_BOOST), Col 2 reads
        ' "2" (IS_VAN), Col 3 reads "A" = 10 (TAILGATE_BOOT and NONPLAYER_STABILISER) and Col 4
        ' reads "4" (IS_BIG).
        For Col = 1 To strFlags.Length
            ' Counting from the right means the last character always feeds the first group,
            ' whatever the length. For "A21", Col 1 gives Position 3 ("1"), Col 2 gives Position 2
            ' ("2") and Col 3 gives Position 1 ("A").
            Position = (strFlags.Length + 1) - Col
            ' Mid counts from 1, and Position runs from Length down to 1, so each call takes
            ' exactly one character from inside the string.
            Digit = Mid(strFlags, Position, 1)
            ' A character outside 0-9 and A-F makes this conversion throw, and nothing in this
            ' routine catches it.
            DigitValue = CDec("&H" & Digit)

            ' Crazy logic-free checker
            If DigitValue = 0 Then
                ' Each branch sets all four items of one group and ticks those whose bit is
                ' present in DigitValue. A fifth digit or beyond matches no Case and is ignored.
                Select Case Col
                    ' Group 1 holds 1G_BOOST (1), 2G_BOOST (2), REV_BONNET (4) and HANGING_BOOT
                    ' (8), which are the same weights Get_Flags_III adds into Digit01.
                    Case 1
                        ' The lookup is by key. If SetupFlagListIII never set this name, the
                        ' indexer returns Nothing and setting Checked on it throws.
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = False
                        List.Items("REV_BONNET").Checked = False
                        List.Items("HANGING_BOOT").Checked = False
                    ' Group 2 is NO_DOORS (1), IS_VAN (2), IS_BUS (4) and IS_LOW (8), summed into
                    ' Digit02 when saving.
                    Case 2
                        List.Items("NO_DOORS").Checked = False
                        List.Items("IS_VAN").Checked = False
                        List.Items("IS_BUS").Checked = False
                        List.Items("IS_LOW").Checked = False
                    ' Group 3 is DBL_EXHAUST (1), TAILGATE_BOOT (2), NOSWING_BOOT (4) and
                    ' NONPLAYER_STABILISER (8), summed into Digit03 when saving.
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = False
                        List.Items("TAILGATE_BOOT").Checked = False
                        List.Items("NOSWING_BOOT").Checked = False
                        List.Items("NONPLAYER_STABILISER").Checked = False
                    ' Group 4 is NEUTRALHANDLING (1), HAS_NO_ROOF (2), IS_BIG (4) and
                    ' HALOGEN_LIGHTS (8). It pairs with Digit04, which Get_Flags_III writes as the
                    ' leftmost character.
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = False
                        List.Items("HAS_NO_ROOF").Checked = False
                        List.Items("IS_BIG").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = False
                End Select
            ElseIf DigitValue = 1 Then
                ' A 1 has only the weight-1 bit, so the first item of the group is ticked and the
                ' other three are unticked.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = False
                        List.Items("REV_BONNET").Checked = False
                        List.Items("HANGING_BOOT").Checked = False
                    Case 2
                        List.Items("NO_DOORS").Checked = True
                        List.Items("IS_VAN").Checked = False
                        List.Items("IS_BUS").Checked = False
                        List.Items("IS_LOW").Checked = False
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = True
                        List.Items("TAILGATE_BOOT").Checked = False
                        List.Items("NOSWING_BOOT").Checked = False
                        List.Items("NONPLAYER_STABILISER").Checked = False
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = True
                        List.Items("HAS_NO_ROOF").Checked = False
                        List.Items("IS_BIG").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = False
                End Select
            ElseIf DigitValue = 2 Then
                ' A 2 ticks only the second item of the group, for example IS_VAN when the 2 is
                ' the second digit from the right.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = True
                        List.Items("REV_BONNET").Checked = False
                        List.Items("HANGING_BOOT").Checked = False
                    Case 2
                        List.Items("NO_DOORS").Checked = False
                        List.Items("IS_VAN").Checked = True
                        List.Items("IS_BUS").Checked = False
                        List.Items("IS_LOW").Checked = False
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = False
                        List.Items("TAILGATE_BOOT").Checked = True
                        List.Items("NOSWING_BOOT").Checked = False
                        List.Items("NONPLAYER_STABILISER").Checked = False
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = False
                        List.Items("HAS_NO_ROOF").Checked = True
                        List.Items("IS_BIG").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = False
                End Select
            ElseIf DigitValue = 3 Then
                ' 3 is 1 + 2, so the first two items are ticked. A lone "3" ticks 1G_BOOST and
                ' 2G_BOOST and nothing else.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = True
                        List.Items("REV_BONNET").Checked = False
                        List.Items("HANGING_BOOT").Checked = False
                    Case 2
                        List.Items("NO_DOORS").Checked = True
                        List.Items("IS_VAN").Checked = True
                        List.Items("IS_BUS").Checked = False
                        List.Items("IS_LOW").Checked = False
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = True
                        List.Items("TAILGATE_BOOT").Checked = True
                        List.Items("NOSWING_BOOT").Checked = False
                        List.Items("NONPLAYER_STABILISER").Checked = False
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = True
                        List.Items("HAS_NO_ROOF").Checked = True
                        List.Items("IS_BIG").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = False
                End Select
            ElseIf DigitValue = 4 Then
                ' 4 ticks only the third item, such as IS_BIG when the 4 is the fourth digit from
                ' the right.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = False
                        List.Items("REV_BONNET").Checked = True
                        List.Items("HANGING_BOOT").Checked = False
                    Case 2
                        List.Items("NO_DOORS").Checked = False
                        List.Items("IS_VAN").Checked = False
                        List.Items("IS_BUS").Checked = True
                        List.Items("IS_LOW").Checked = False
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = False
                        List.Items("TAILGATE_BOOT").Checked = False
                        List.Items("NOSWING_BOOT").Checked = True
                        List.Items("NONPLAYER_STABILISER").Checked = False
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = False
                        List.Items("HAS_NO_ROOF").Checked = False
                        List.Items("IS_BIG").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = False
                End Select
            ElseIf DigitValue = 5 Then
                ' 5 is 4 + 1, which ticks the first and third items and leaves the second and
                ' fourth unticked.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = False
                        List.Items("REV_BONNET").Checked = True
                        List.Items("HANGING_BOOT").Checked = False
                    Case 2
                        List.Items("NO_DOORS").Checked = True
                        List.Items("IS_VAN").Checked = False
                        List.Items("IS_BUS").Checked = True
                        List.Items("IS_LOW").Checked = False
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = True
                        List.Items("TAILGATE_BOOT").Checked = False
                        List.Items("NOSWING_BOOT").Checked = True
                        List.Items("NONPLAYER_STABILISER").Checked = False
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = True
                        List.Items("HAS_NO_ROOF").Checked = False
                        List.Items("IS_BIG").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = False
                End Select
            ElseIf DigitValue = 6 Then
                ' 6 is 4 + 2, which ticks the second and third items and leaves the first and
                ' fourth unticked.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = True
                        List.Items("REV_BONNET").Checked = True
                        List.Items("HANGING_BOOT").Checked = False
                    Case 2
                        List.Items("NO_DOORS").Checked = False
                        List.Items("IS_VAN").Checked = True
                        List.Items("IS_BUS").Checked = True
                        List.Items("IS_LOW").Checked = False
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = False
                        List.Items("TAILGATE_BOOT").Checked = True
                        List.Items("NOSWING_BOOT").Checked = True
                        List.Items("NONPLAYER_STABILISER").Checked = False
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = False
                        List.Items("HAS_NO_ROOF").Checked = True
                        List.Items("IS_BIG").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = False
                End Select
            ElseIf DigitValue = 7 Then
                ' 7 is 4 + 2 + 1, so every item of the group except the weight-8 one is ticked.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = True
                        List.Items("REV_BONNET").Checked = True
                        List.Items("HANGING_BOOT").Checked = False
                    Case 2
                        List.Items("NO_DOORS").Checked = True
                        List.Items("IS_VAN").Checked = True
                        List.Items("IS_BUS").Checked = True
                        List.Items("IS_LOW").Checked = False
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = True
                        List.Items("TAILGATE_BOOT").Checked = True
                        List.Items("NOSWING_BOOT").Checked = True
                        List.Items("NONPLAYER_STABILISER").Checked = False
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = True
                        List.Items("HAS_NO_ROOF").Checked = True
                        List.Items("IS_BIG").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = False
                End Select
            ElseIf DigitValue = 8 Then
                ' 8 ticks only the fourth item, for example HALOGEN_LIGHTS in "8000", where the
                ' three zero digits leave the other groups unticked.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = False
                        List.Items("REV_BONNET").Checked = False
                        List.Items("HANGING_BOOT").Checked = True
                    Case 2
                        List.Items("NO_DOORS").Checked = False
                        List.Items("IS_VAN").Checked = False
                        List.Items("IS_BUS").Checked = False
                        List.Items("IS_LOW").Checked = True
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = False
                        List.Items("TAILGATE_BOOT").Checked = False
                        List.Items("NOSWING_BOOT").Checked = False
                        List.Items("NONPLAYER_STABILISER").Checked = True
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = False
                        List.Items("HAS_NO_ROOF").Checked = False
                        List.Items("IS_BIG").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = True
                End Select
            ElseIf DigitValue = 9 Then
                ' 9 is 8 + 1, which ticks the first and fourth items of the group.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = False
                        List.Items("REV_BONNET").Checked = False
                        List.Items("HANGING_BOOT").Checked = True
                    Case 2
                        List.Items("NO_DOORS").Checked = True
                        List.Items("IS_VAN").Checked = False
                        List.Items("IS_BUS").Checked = False
                        List.Items("IS_LOW").Checked = True
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = True
                        List.Items("TAILGATE_BOOT").Checked = False
                        List.Items("NOSWING_BOOT").Checked = False
                        List.Items("NONPLAYER_STABILISER").Checked = True
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = True
                        List.Items("HAS_NO_ROOF").Checked = False
                        List.Items("IS_BIG").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = True
                End Select
            ElseIf DigitValue = 10 Then
                ' 10, written A, is 8 + 2 and ticks the second and fourth items, for example
                ' IS_VAN and IS_LOW when the A is the second digit from the right.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = True
                        List.Items("REV_BONNET").Checked = False
                        List.Items("HANGING_BOOT").Checked = True
                    Case 2
                        List.Items("NO_DOORS").Checked = False
                        List.Items("IS_VAN").Checked = True
                        List.Items("IS_BUS").Checked = False
                        List.Items("IS_LOW").Checked = True
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = False
                        List.Items("TAILGATE_BOOT").Checked = True
                        List.Items("NOSWING_BOOT").Checked = False
                        List.Items("NONPLAYER_STABILISER").Checked = True
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = False
                        List.Items("HAS_NO_ROOF").Checked = True
                        List.Items("IS_BIG").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = True
                End Select
            ElseIf DigitValue = 11 Then
                ' 11, written B, is 8 + 2 + 1, so only the third item of the group stays unticked.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = True
                        List.Items("REV_BONNET").Checked = False
                        List.Items("HANGING_BOOT").Checked = True
                    Case 2
                        List.Items("NO_DOORS").Checked = True
                        List.Items("IS_VAN").Checked = True
                        List.Items("IS_BUS").Checked = False
                        List.Items("IS_LOW").Checked = True
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = True
                        List.Items("TAILGATE_BOOT").Checked = True
                        List.Items("NOSWING_BOOT").Checked = False
                        List.Items("NONPLAYER_STABILISER").Checked = True
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = True
                        List.Items("HAS_NO_ROOF").Checked = True
                        List.Items("IS_BIG").Checked = False
                        List.Items("HALOGEN_LIGHTS").Checked = True
                End Select
            ElseIf DigitValue = 12 Then
                ' 12, written C, is 8 + 4 and ticks the third and fourth items. The leading C of
                ' "C001" lands here and ticks IS_BIG and HALOGEN_LIGHTS.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = False
                        List.Items("REV_BONNET").Checked = True
                        List.Items("HANGING_BOOT").Checked = True
                    Case 2
                        List.Items("NO_DOORS").Checked = False
                        List.Items("IS_VAN").Checked = False
                        List.Items("IS_BUS").Checked = True
                        List.Items("IS_LOW").Checked = True
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = False
                        List.Items("TAILGATE_BOOT").Checked = False
                        List.Items("NOSWING_BOOT").Checked = True
                        List.Items("NONPLAYER_STABILISER").Checked = True
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = False
                        List.Items("HAS_NO_ROOF").Checked = False
                        List.Items("IS_BIG").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = True
                End Select
            ElseIf DigitValue = 13 Then
                ' 13, written D, is 8 + 4 + 1, so only the second item of the group stays
                ' unticked.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = False
                        List.Items("REV_BONNET").Checked = True
                        List.Items("HANGING_BOOT").Checked = True
                    Case 2
                        List.Items("NO_DOORS").Checked = True
                        List.Items("IS_VAN").Checked = False
                        List.Items("IS_BUS").Checked = True
                        List.Items("IS_LOW").Checked = True
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = True
                        List.Items("TAILGATE_BOOT").Checked = False
                        List.Items("NOSWING_BOOT").Checked = True
                        List.Items("NONPLAYER_STABILISER").Checked = True
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = True
                        List.Items("HAS_NO_ROOF").Checked = False
                        List.Items("IS_BIG").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = True
                End Select
            ElseIf DigitValue = 14 Then
                ' 14, written E, is 8 + 4 + 2, so only the first item of the group stays unticked.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = False
                        List.Items("2G_BOOST").Checked = True
                        List.Items("REV_BONNET").Checked = True
                        List.Items("HANGING_BOOT").Checked = True
                    Case 2
                        List.Items("NO_DOORS").Checked = False
                        List.Items("IS_VAN").Checked = True
                        List.Items("IS_BUS").Checked = True
                        List.Items("IS_LOW").Checked = True
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = False
                        List.Items("TAILGATE_BOOT").Checked = True
                        List.Items("NOSWING_BOOT").Checked = True
                        List.Items("NONPLAYER_STABILISER").Checked = True
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = False
                        List.Items("HAS_NO_ROOF").Checked = True
                        List.Items("IS_BIG").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = True
                End Select
            ElseIf DigitValue = 15 Then
                ' 15, written F, sets all four bits, so every item of the group is ticked. "FFFF"
                ' ticks all sixteen items.
                Select Case Col
                    Case 1
                        List.Items("1G_BOOST").Checked = True
                        List.Items("2G_BOOST").Checked = True
                        List.Items("REV_BONNET").Checked = True
                        List.Items("HANGING_BOOT").Checked = True
                    Case 2
                        List.Items("NO_DOORS").Checked = True
                        List.Items("IS_VAN").Checked = True
                        List.Items("IS_BUS").Checked = True
                        List.Items("IS_LOW").Checked = True
                    Case 3
                        List.Items("DBL_EXHAUST").Checked = True
                        List.Items("TAILGATE_BOOT").Checked = True
                        List.Items("NOSWING_BOOT").Checked = True
                        List.Items("NONPLAYER_STABILISER").Checked = True
                    Case 4
                        List.Items("NEUTRALHANDLING").Checked = True
                        List.Items("HAS_NO_ROOF").Checked = True
                        List.Items("IS_BIG").Checked = True
                        List.Items("HALOGEN_LIGHTS").Checked = True
                End Select
            End If
        Next Col
    End Sub
    ''' <summary>
    ''' This is the reverse of Load_Flags_III. It adds up the bit values of each group of four items
    ''' into one hex digit, with the HALOGEN_LIGHTS group leftmost. Like the loader, it needs the
    ''' names set by SetupFlagListIII.
    ''' </summary>
    Public Function Get_Flags_III(ByRef List As ListView) As String ' Function for returning GTA III flags to save against the vehicle
        Dim DigitNo As Integer = 0
        ' Digit01 is the group written rightmost and Digit04 the leftmost. This is the same order
        ' as Col 1 to Col 4 in Load_Flags_III, so the string reads back into the same groups.
        Dim Digit01 As Integer
        Dim Digit02 As Integer
        Dim Digit03 As Integer
        Dim Digit04 As Integer
        Dim Flags As String
        Flags = ""

        ' Each sum starts at zero and grows only by the weights of ticked items, so a group with
        ' nothing ticked stays 0 and becomes a "0" digit.
        Digit01 = 0
        Digit02 = 0
        Digit03 = 0
        Digit04 = 0

        ' Each group adds 1, 2, 4 and 8 for its four items in turn, so the sum is 0 to 15.
        ' 1G_BOOST with REV_BONNET gives 1 + 4 = 5.
        If List.Items("1G_BOOST").Checked = True Then Digit01 = Digit01 + 1
        If List.Items("2G_BOOST").Checked = True Then Digit01 = Digit01 + 2
        If List.Items("REV_BONNET").Checked = True Then Digit01 = Digit01 + 4
        If List.Items("HANGING_BOOT").Checked = True Then Digit01 = Digit01 + 8

        ' The second group uses the same weights. IS_VAN with IS_LOW gives 2 + 8 = 10, which Hex
        ' writes as A.
        If List.Items("NO_DOORS").Checked = True Then Digit02 = Digit02 + 1
        If List.Items("IS_VAN").Checked = True Then Digit02 = Digit02 + 2
        If List.Items("IS_BUS").Checked = True Then Digit02 = Digit02 + 4
        If List.Items("IS_LOW").Checked = True Then Digit02 = Digit02 + 8

        ' In the third group, DBL_EXHAUST alone gives 1 and all four items give 15, written F.
        If List.Items("DBL_EXHAUST").Checked = True Then Digit03 = Digit03 + 1
        If List.Items("TAILGATE_BOOT").Checked = True Then Digit03 = Digit03 + 2
        If List.Items("NOSWING_BOOT").Checked = True Then Digit03 = Digit03 + 4
        If List.Items("NONPLAYER_STABILISER").Checked = True Then Digit03 = Digit03 + 8

        ' This fourth group becomes the first character of the string before leading zeros are
        ' trimmed.
        If List.Items("NEUTRALHANDLING").Checked = True Then Digit04 = Digit04 + 1
        If List.Items("HAS_NO_ROOF").Checked = True Then Digit04 = Digit04 + 2
        If List.Items("IS_BIG").Checked = True Then Digit04 = Digit04 + 4
        If List.Items("HALOGEN_LIGHTS").Checked = True Then Digit04 = Digit04 + 8

        ' Each digit is 0 to 15, so Hex gives exactly one character and the string is four
        ' characters before trimming. For example, IS_BIG, HALOGEN_LIGHTS and 1G_BOOST give 12, 0,
        ' 0, 1, which is "C001".
        Flags = Hex(Digit04) & Hex(Digit03) & Hex(Digit02) & Hex(Digit01)
        ' Leading zeros are dropped, so only 1G_BOOST ticked gives "0001", returned as "1". With
        ' nothing ticked the loop stops at "0" instead of emptying the string, so the result is
        ' never empty.
        Do Until Mid(Flags, 1, 1) <> "0"
            ' With nothing ticked, "0000" becomes "000", then "00", then "0", and this test ends
            ' the loop there.
            If Flags = "0" Then
                Exit Do
            Else
                ' Taking Length - 1 characters from position 2 drops just the first character.
                ' "00A1" becomes "0A1" and then "A1", where the loop condition stops.
                Flags = Mid(Flags, 2, ((Flags.Length) - 1))
            End If
        Loop
        ' Passing this result back to Load_Flags_III restores the same ticks. That routine reads
        ' the trimmed leading digits as absent groups, and its clearing loop has already unticked
        ' those.
        Return Flags
    End Function
    ''' <summary>
    ''' Copies each item's Tag into its Name so the flag routines can find items by key. It returns
    ''' False at the first Tag that is not one of the sixteen flags. Items before that one keep
    ''' their new Name and the rest are left as they were.
    ''' </summary>
    Public Function SetupFlagListIII(ByRef List As ListView) As Boolean
        Try
            ' An empty list runs no iterations, so the function returns True with nothing named.
            For Each Item As ListViewItem In List.Items
                ' Only these sixteen tags are accepted, and each becomes the key that
                ' Load_Flags_III and Get_Flags_III index by.
                Select Case Item.Tag
                    Case "1G_BOOST"
                        ' Each Name is set to the same text as its Tag, so the Tag values are the
                        ' keys the flag routines look up. If two items share a Tag, both get that
                        ' Name and a keyed lookup reaches only the first of them.
                        Item.Name = "1G_BOOST"
                    Case "2G_BOOST"
                        Item.Name = "2G_BOOST"
                    Case "REV_BONNET"
                        Item.Name = "REV_BONNET"
                    Case "HANGING_BOOT"
                        Item.Name = "HANGING_BOOT"
                    Case "NO_DOORS"
                        Item.Name = "NO_DOORS"
                    Case "IS_VAN"
                        Item.Name = "IS_VAN"
                    Case "IS_BUS"
                        Item.Name = "IS_BUS"
                    Case "IS_LOW"
                        Item.Name = "IS_LOW"
                    Case "DBL_EXHAUST"
                        Item.Name = "DBL_EXHAUST"
                    Case "TAILGATE_BOOT"
                        Item.Name = "TAILGATE_BOOT"
                    Case "NOSWING_BOOT"
                        Item.Name = "NOSWING_BOOT"
                    Case "NONPLAYER_STABILISER"
                        Item.Name = "NONPLAYER_STABILISER"
                    Case "NEUTRALHANDLING"
                        Item.Name = "NEUTRALHANDLING"
                    Case "HAS_NO_ROOF"
                        Item.Name = "HAS_NO_ROOF"
                    Case "IS_BIG"
                        Item.Name = "IS_BIG"
                    Case "HALOGEN_LIGHTS"
                        Item.Name = "HALOGEN_LIGHTS"
                    Case Else
                        ' Items after this one are not named, so a later Load_Flags_III or
                        ' Get_Flags_III on this list can throw at the first key it cannot find.
                        MsgBox("'" & Item.Tag & "' is not a GTA Vice City flag.", MsgBoxStyle.Critical, "SetupFlagListItemIII")
                        Return False
                End Select
            Next
        Catch ex As Exception
            ' Any exception while walking the list is shown in a message and turned into a False
            ' result instead of reaching the caller.
            MsgBox("The following error has occured" & ControlChars.NewLine & "Description: " & ex.Message, MsgBoxStyle.Critical, "SetupFlagListItemSA")
            ' Returning from inside Catch ends the function here, so the Return True below is
            ' reached only when the loop runs to the end.
            Return False
        End Try
        ' True is also returned when some of the sixteen tags are absent from the list. In that
        ' case the keyed lookups in the flag routines fail on the missing names.
        Return True
    End Function

    ' -----------------
    ' GTA III Vehicle Data Grid
    ' -----------------
    Public Sub Build_List_III()
        ' Rebuilds the columns of frmMain.lstVehicleData, one per column of dtAllVehicles in table
        ' order, with each header text equal to the column name. Clear drops both items and
        ' columns, so any existing rows are lost.
        Dim dCol As Integer = 0

        ' The grid is reached through the default instance frmMain, not through a parameter, so
        ' this always rebuilds that one control.
        With frmMain.lstVehicleData
            ' BeginUpdate and the EndUpdate below bracket the rebuild, so the control is not
            ' redrawn after each column is added.
            .BeginUpdate()
            .Clear()

            ' Columns follow the order of dtAllVehicles, so the table's first column becomes grid
            ' column 0. RefreshItem_Vehicle_III depends on this when it writes table column 0 into
            ' the item's Text.
            For dCol = 0 To xD.dbHandlingIII.dtAllVehicles.Columns.Count - 1
                ' Width starts at 0, and List_IIIData sets the real widths after the rows are
                ' added.
                .Columns.Add(xD.dbHandlingIII.dtAllVehicles.Columns(dCol).ColumnName, 0, HorizontalAlignment.Left)
            Next dCol

            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' Fills List with one row per vehicle. The header text of each column is used as the DataRow
    ''' column name. List therefore has to be the control Build_List_III has just rebuilt,
    ''' frmMain.lstVehicleData, or the headers will not match the table.
    ''' </summary>
    Public Sub List_IIIData(ByRef List As ListView)
        ' The rebuild runs on every call, and its Clear empties the grid first, so calling this
        ' twice does not duplicate rows.
        Build_List_III()

        Dim Veh As ListViewItem
        Dim Data() As DataRow
        Dim Row, Col As Integer

        With List
            ' Select with no filter returns every row of the table.
            Data = xD.dbHandlingIII.dtAllVehicles.Select
            ' Redraw is held off until all rows are added and the columns are sized.
            .BeginUpdate()

            ' One ListViewItem is built per DataRow, in the order Select returned the rows.
            For Row = 0 To Data.Length - 1
                Veh = New ListViewItem

                ' The grid has one column per table column only because Build_List_III has just
                ' created them, so every header names a real DataRow column.
                For Col = 0 To .Columns.Count - 1
                    ' Column 0 becomes the item's own Text and every later column becomes a
                    ' subitem, so each item ends with one entry per column.
                    If Col = 0 Then
                        ' The first column is shown as stored, without going through
                        ' Parse_III_VehicleOther.
                        Veh.Text = Data(Row).Item(.Columns(Col).Text)
                    Else
                        ' Concatenating with "" turns a Nothing result into an empty string.
                        Veh.SubItems.Add("" & Parse_III_VehicleOther(.Columns(Col).Text, Data(Row).Item(.Columns(Col).Text)))
                        ' The subitem is named after its column so RefreshItem_Vehicle_III can
                        ' find it by column name later. SubItems(Col) is the one just added,
                        ' because index 0 is the item's own text.
                        Veh.SubItems(Col).Name = xD.dbHandlingIII.dtAllVehicles.Columns(.Columns(Col).Text).ColumnName
                    End If
                Next

                ' With BeginUpdate in force, adding each finished item does not repaint the grid
                ' once per row.
                .Items.Add(Veh)
            Next

            ' Column 0 gets a fixed width of 100, and only the remaining columns are auto-sized.
            .Columns(0).Width = 100
            ' Columns are sized only after every row has been added, so any content-based sizing
            ' sees all the rows.
            For Col = 1 To .Columns.Count - 1
                .Columns(Col).AutoResize(xO.ColumnResizeStyle)
            Next Col

            ' EndUpdate pairs with the BeginUpdate above and lets the grid repaint once with all
            ' rows and widths in place.
            .EndUpdate()
        End With
    End Sub

    ' Refresh Applicable Listviews
    Public Sub RefreshItem_Vehicle_III(ByRef Vehicle As ListViewItem, ByRef Row As DataRow)
        ' Rewrites one grid row from its DataRow after an edit. Subitems are found by column name,
        ' so the item must come from List_IIIData and the table must still have the columns it had
        ' when the grid was filled.
        Dim Col As Integer = 0

        With Row
            ' The loop walks the DataRow's own table columns, not the grid's columns, and reads
            ' each value by column name.
            For Col = 0 To .Table.Columns.Count - 1
                ' Column 0 goes to the item's Text. Here it passes through Parse_III_VehicleOther,
                ' whereas List_IIIData writes it as stored.
                If Col = 0 Then
                    Vehicle.Text = Parse_III_VehicleOther(.Table.Columns(Col).ColumnName, .Item(.Table.Columns(Col).ColumnName))
                Else
                    ' The keyed SubItems lookup returns Nothing for a name with no matching
                    ' subitem, and setting Text then throws. This is why List_IIIData names every
                    ' subitem after its column.
                    Vehicle.SubItems(.Table.Columns(Col).ColumnName).Text = Parse_III_VehicleOther(.Table.Columns(Col).ColumnName, .Item(.Table.Columns(Col).ColumnName))
                End If
            Next Col
        End With
    End Sub
End Module
