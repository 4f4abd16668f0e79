Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the visible room list from serverlist. It hides all eight rows, fills one row per
    ''' room entry, then sets the page buttons. It turns Timerlist off at the end, so each refresh
    ''' needs the timer enabled again.
    ''' </summary>
    Private Sub Timerlist_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerlist.Tick
        ' All 56 row controls are hidden first so rows from an earlier, longer list do not stay on
        ' screen. A row becomes visible again only when its entry is parsed below.
        j11.Visible = False
        ' Controls follow one scheme: the first digit after j is the row (1 to 8) and the second
        ' is the slot in that row. Slots 1 and 2 are chosen by whatserver, slot 3 shows the room:
        ' value, slots 4 and 5 are chosen by whether a password is present, slot 6 holds the
        ' version, name, count, full marker and start time, and slot 7 holds the host and
        ' description.
        j12.Visible = False
        j13.Visible = False
        j14.Visible = False
        j15.Visible = False
        j16.Visible = False
        j17.Visible = False
        ' Row 2's seven controls. Each group below repeats the same seven slots, so adding a slot
        ' means adding a hide line in every group as well as a fill step in the matching branch.
        j21.Visible = False
        j22.Visible = False
        j23.Visible = False
        j24.Visible = False
        j25.Visible = False
        j26.Visible = False
        j27.Visible = False
        j31.Visible = False
        j32.Visible = False
        j33.Visible = False
        j34.Visible = False
        j35.Visible = False
        j36.Visible = False
        j37.Visible = False
        j41.Visible = False
        j42.Visible = False
        j43.Visible = False
        j44.Visible = False
        j45.Visible = False
        j46.Visible = False
        j47.Visible = False
        j51.Visible = False
        j52.Visible = False
        j53.Visible = False
        j54.Visible = False
        j55.Visible = False
        j56.Visible = False
        j57.Visible = False
        j61.Visible = False
        j62.Visible = False
        j63.Visible = False
        j64.Visible = False
        j65.Visible = False
        j66.Visible = False
        j67.Visible = False
        j71.Visible = False
        j72.Visible = False
        j73.Visible = False
        j74.Visible = False
        j75.Visible = False
        j76.Visible = False
        j77.Visible = False
        ' Row 8 is the last group hidden here, which matches the eight index branches in the loop
        ' below.
        j81.Visible = False
        j82.Visible = False
        j83.Visible = False
        j84.Visible = False
        j85.Visible = False
        j86.Visible = False
        j87.Visible = False

        ' InStr returns 0 when the text is not found, and also when serverlist is empty or
        ' Nothing, so all three cases take the Else branch. A serverlist with other text but no
        ' "///" is treated as holding no rooms.
        If InStr(serverlist, "///") > 0 Then
            ' Element 0 is the text before the first "///" and is never shown as a room; rooms
            ' start at index 1.
            Dim allserver As System.Array = Split(serverlist, "///")
            ' ia is both the array index and the row number, so entry n of serverlist always lands
            ' in row n.
            Dim ia As Integer
            ' Only indexes 1 to 8 have a branch, so entries after the eighth are never shown. An
            ' entry without "roomid:" leaves its own row hidden, and later entries keep their own
            ' rows rather than moving up.
            For ia = 1 To UBound(allserver)
                ' listpage plays no part in choosing entries: on any page the rows show entries 1
                ' to 8 of the current serverlist. A trailing "///" makes an empty last element,
                ' which fails this test and is skipped. The label may sit anywhere in the entry,
                ' not only at its start.
                If InStr(allserver(ia), "roomid:") > 0 Then
                    ' Each branch writes its own fixed set of controls and its own roomid and pass
                    ' variables, so the eight branches must be kept in step by hand. A parsing
                    ' change made in one branch has no effect on the others.
                    If ia = 1 Then
                        ' Row 1 uses fixed positions. Every later row puts each control 58 pixels
                        ' below the same control in the row above.
                        j11.Left = 208
                        ' Example: row 1's slot 1 and 2 controls sit at (208, 192). Later rows
                        ' keep Left 208 and only move down.
                        j11.Top = 192
                        ' j11 and j12 share one spot, as do j14 and j15. At most one of each pair
                        ' is shown at a time.
                        j12.Left = j11.Left
                        ' j12 copies j11's position rather than a literal, so moving j11 moves
                        ' both. In the same way, j15 follows j14 a few lines below.
                        j12.Top = j11.Top
                        ' Slot 3 starts 46 pixels right of slot 1 (254 − 208), on the same Top.
                        j13.Left = 254
                        j13.Top = 192
                        ' Slot 4 is 4 pixels right of slot 3 and 22 pixels lower (214 − 192), so
                        ' the password pair sits under the room: text.
                        j14.Left = 258
                        j14.Top = 214
                        j15.Left = j14.Left
                        j15.Top = j14.Top
                        ' Slot 6 starts at Left 282, 3 pixels below the row's top line (195 −
                        ' 192). Slot 7 shares Left 282 at Top 214, level with the password pair.
                        j16.Left = 282
                        j16.Top = 195
                        j17.Left = 282
                        j17.Top = 214
                        ' The colour is set again on every fill, so any colour change made
                        ' elsewhere is undone by the next refresh.
                        j16.ForeColor = Color.Gainsboro
                        ' Each field is the text after the first "label:" in the entry, up to the
                        ' next "||". If the label is absent, index (1) throws
                        ' IndexOutOfRangeException, so every label read in a branch must be
                        ' present in that entry.
                        j1roomid = Split(Split(allserver(ia), "roomid:")(1), "||")(0)

                        ' whatserver:0 shows j11 and whatserver:1 shows j12. Any other value
                        ' leaves both hidden from the reset above.
                        If InStr(allserver(ia), "whatserver:0") > 0 Then
                            ' The test is a substring match, so "whatserver:07" also shows j11 and
                            ' "whatserver:10" shows j12. Because the 0 test runs first, an entry
                            ' holding both texts shows j11.
                            j11.Visible = True
                            j12.Visible = False
                        ElseIf InStr(allserver(ia), "whatserver:1") > 0 Then
                            j12.Visible = True
                            j11.Visible = False
                        End If

                        ' "roompass:||" means the password value is empty, so j15 is shown instead
                        ' of j14. j1pass is assigned only in the other branch.
                        If InStr(allserver(ia), "roompass:||") > 0 Then
                            ' The test needs the label directly followed by "||". If roompass is
                            ' the last field and has nothing after its colon, "roompass:||" is
                            ' absent. The Else branch then runs, stores an empty j1pass and shows
                            ' j14.
                            j14.Visible = False
                            j15.Visible = True
                        Else
                            ' The stored value is the text between "roompass:" and the next "||",
                            ' so a password containing "||" is cut at that point.
                            j1pass = Split(Split(allserver(ia), "roompass:")(1), "||")(0)
                            j14.Visible = True
                            j15.Visible = False
                        End If
                        ' Slot 3 is shown for every parsed entry, even when its room: value is
                        ' empty.
                        j13.Visible = True
                        ' "room:" is not found inside "roomid:", "roomname:", "roompass:",
                        ' "roomer:" or "roomintro:", because each of those has more letters before
                        ' its colon. A new label containing "room:" would change what this reads.
                        j13.Text = Split(Split(allserver(ia), "room:")(1), "||")(0)
                        ' Slot 6 is shown for every parsed entry. Its text is rebuilt from scratch
                        ' below, so nothing from an earlier refresh is kept.
                        j16.Visible = True

                        ' Any version text containing "3." is labelled 3.0, so "3.1" also shows as
                        ' RBRnet3.0. Everything else, including an empty value, is labelled 2.2.
                        If InStr(Split(Split(allserver(ia), "rbrver:")(1), "||")(0), "3.") > 0 Then
                            ' Assigning here, rather than appending, starts the line over, so the
                            ' later appends never pile onto an earlier refresh's text. Example:
                            ' rbrver "13.0" also contains "3." and is shown as RBRnet3.0.
                            j16.Text = "RBRnet3.0    "
                        Else
                            ' An rbrver of "2.2" or "4.0" also gets this label, because neither
                            ' contains "3.".
                            j16.Text = "RBRnet2.2    "
                        End If
                        ' If roomname: is the last field and has no trailing "||", the inner Split
                        ' gives a single element. Index (0) then returns everything from the label
                        ' to the end of the entry. The same holds for every label read this way.
                        j16.Text = j16.Text & Split(Split(allserver(ia), "roomname:")(1), "||")(0) & "    "

                        ' The count is converted to Integer implicitly, so a non-numeric or empty
                        ' howonline value throws InvalidCastException.
                        Dim onlinenumber As Integer = Split(Split(allserver(ia), "howonline:")(1), "||")(0)
                        ' Concatenating the Integer writes it back as plain digits, so a value
                        ' sent as "007" shows as 已进7人. The implicit conversion rounds a decimal
                        ' count half to even: "2.5" becomes 2 and "3.5" becomes 4.
                        j16.Text = j16.Text & "已进" & onlinenumber & "人    "
                        ' 12 is the capacity used when the pnum value is not numeric, including
                        ' when it is empty.
                        Dim pnumpnum As Integer = 12

                        ' IsNumeric also accepts decimals such as "12.5", so this guard keeps out
                        ' only text that cannot be read as a number. The value is split out again
                        ' on the next line rather than kept from this test.
                        If IsNumeric(Split(Split(allserver(ia), "pnum:")(1), "||")(0)) = True Then
                            ' The implicit conversion rounds half to even, so pnum "12.5" gives a
                            ' capacity of 12. A numeric value outside the Integer range passes
                            ' IsNumeric but throws OverflowException here.
                            pnumpnum = Split(Split(allserver(ia), "pnum:")(1), "||")(0)
                        End If
                        ' Example: with 12 joined and an empty pnum, 12 >= 12 adds 满员. With pnum
                        ' 0, every room is marked full.
                        If onlinenumber >= pnumpnum Then
                            ' Example: pnum 8 with howonline 9 also adds the marker, because any
                            ' count at or above the capacity counts as full.
                            j16.Text = j16.Text & "满员    "
                        Else
                            ' Appending an empty string leaves the text unchanged. A room that is
                            ' not full gets neither the marker nor its four spaces, so the start
                            ' time follows the count directly.
                            j16.Text = j16.Text & ""
                        End If
                        ' The line reads in order: version, room name, join count, full marker,
                        ' start time. Each part is followed by four spaces.
                        j16.Text = j16.Text & Split(Split(allserver(ia), "starttime:")(1), "||")(0) & "    "
                        ' Only row 1 reads now2time, so only the first entry must carry that
                        ' label; rows 2 to 8 never look for it. The value, with four spaces added,
                        ' goes into a local that exists only inside this branch.
                        Dim nowtime As String = Split(Split(allserver(ia), "now2time:")(1), "||")(0) & "    "
                        ' Slot 7 is shown for every parsed entry, even when the host and
                        ' description values are empty.
                        j17.Visible = True
                        ' The second line holds the host and the room description, with four
                        ' spaces after each.
                        j17.Text = "房主:" & Split(Split(allserver(ia), "roomer:")(1), "||")(0) & "    "
                        ' Like slot 6, slot 7 is first assigned and then appended to, so each
                        ' refresh replaces its whole text.
                        j17.Text = j17.Text & Split(Split(allserver(ia), "roomintro:")(1), "||")(0) & "    "

                        ' The bar steps through 65, 70 … 95 as rows 1 to 7 are filled. Row 8 sets
                        ' no value, and the bar is hidden when the tick ends.
                        ProgressBar1.Value = 65
                    ElseIf ia = 2 Then
                        ' Left values are the same literals in every row, so only Top changes from
                        ' row to row.
                        j21.Left = 208
                        ' Row 2 sits 58 pixels below row 1 and reads row 1's Top values. An entry
                        ' without "roomid:" skips its branch, so the next row is placed from
                        ' whatever Top values the row above already had.
                        j21.Top = j11.Top + 58
                        ' In every row, slots 1 and 2 share a spot as they do in row 1. The second
                        ' control copies the first's Left and Top rather than adding 58 itself.
                        j22.Left = j21.Left
                        j22.Top = j21.Top
                        ' Example: when entry 1 was parsed in this tick, j13.Top is 192, so row
                        ' 2's slot 3 lands at 250. Its password pair lands at 214 + 58 = 272 and
                        ' slot 6 at 195 + 58 = 253.
                        j23.Left = 254
                        j23.Top = j13.Top + 58
                        j24.Left = 258
                        j24.Top = j14.Top + 58
                        j25.Left = j24.Left
                        j25.Top = j24.Top
                        j26.Left = 282
                        j26.Top = j16.Top + 58
                        j27.Left = 282
                        j27.Top = j17.Top + 58
                        j26.ForeColor = Color.Gainsboro
                        ' Rows 2 to 8 parse the same labels as row 1, except now2time. Each row
                        ' writes its own pair of variables (j2roomid and j2pass here) and its own
                        ' seven controls.
                        j2roomid = Split(Split(allserver(ia), "roomid:")(1), "||")(0)

                        If InStr(allserver(ia), "whatserver:0") > 0 Then
                            j21.Visible = True
                            j22.Visible = False
                        ElseIf InStr(allserver(ia), "whatserver:1") > 0 Then
                            j22.Visible = True
                            j21.Visible = False
                        End If

                        If InStr(allserver(ia), "roompass:||") > 0 Then
                            j24.Visible = False
                            j25.Visible = True
                        Else
                            j2pass = Split(Split(allserver(ia), "roompass:")(1), "||")(0)
                            j24.Visible = True
                            j25.Visible = False
                        End If
                        j23.Visible = True
                        j23.Text = Split(Split(allserver(ia), "room:")(1), "||")(0)
                        j26.Visible = True

                        If InStr(Split(Split(allserver(ia), "rbrver:")(1), "||")(0), "3.") > 0 Then
                            j26.Text = "RBRnet3.0    "
                        Else
                            j26.Text = "RBRnet2.2    "
                        End If
                        j26.Text = j26.Text & Split(Split(allserver(ia), "roomname:")(1), "||")(0) & "    "

                        ' Each ElseIf block is its own scope in Visual Basic, so onlinenumber and
                        ' pnumpnum can be declared again here without clashing with row 1's.
                        Dim onlinenumber As Integer = Split(Split(allserver(ia), "howonline:")(1), "||")(0)
                        j26.Text = j26.Text & "已进" & onlinenumber & "人    "
                        ' Capacity defaults to 12 in every row, so a change to the default must be
                        ' made in all eight branches.
                        Dim pnumpnum As Integer = 12

                        If IsNumeric(Split(Split(allserver(ia), "pnum:")(1), "||")(0)) = True Then
                            pnumpnum = Split(Split(allserver(ia), "pnum:")(1), "||")(0)
                        End If
                        If onlinenumber >= pnumpnum Then
                            j26.Text = j26.Text & "满员    "
                        Else
                            j26.Text = j26.Text & ""
                        End If
                        j26.Text = j26.Text & Split(Split(allserver(ia), "starttime:")(1), "||")(0) & "    "
                        j27.Visible = True
                        j27.Text = "房主:" & Split(Split(allserver(ia), "roomer:")(1), "||")(0) & "    "
                        j27.Text = j27.Text & Split(Split(allserver(ia), "roomintro:")(1), "||")(0) & "    "

                        ' Setting Value needs the bar's Minimum to be at most 65 and its Maximum
                        ' at least 95. Otherwise ProgressBar throws ArgumentOutOfRangeException at
                        ' the first of these lines whose value falls outside that range.
                        ProgressBar1.Value = 70
                    ElseIf ia = 3 Then
                        j31.Left = 208
                        ' Example: with rows 1 and 2 filled in this tick, row 3's slot 1 sits at
                        ' 250 + 58 = 308.
                        j31.Top = j21.Top + 58
                        j32.Left = j31.Left
                        j32.Top = j31.Top
                        j33.Left = 254
                        j33.Top = j23.Top + 58
                        j34.Left = 258
                        j34.Top = j24.Top + 58
                        j35.Left = j34.Left
                        j35.Top = j34.Top
                        j36.Left = 282
                        j36.Top = j26.Top + 58
                        j37.Left = 282
                        j37.Top = j27.Top + 58
                        j36.ForeColor = Color.Gainsboro
                        ' j3roomid is written only when entry 3 contains "roomid:". Otherwise it
                        ' keeps whatever it held before this tick, and the same holds for every
                        ' row's roomid variable.
                        j3roomid = Split(Split(allserver(ia), "roomid:")(1), "||")(0)

                        If InStr(allserver(ia), "whatserver:0") > 0 Then
                            j31.Visible = True
                            j32.Visible = False
                        ElseIf InStr(allserver(ia), "whatserver:1") > 0 Then
                            j32.Visible = True
                            j31.Visible = False
                        End If

                        If InStr(allserver(ia), "roompass:||") > 0 Then
                            j34.Visible = False
                            j35.Visible = True
                        Else
                            j3pass = Split(Split(allserver(ia), "roompass:")(1), "||")(0)
                            j34.Visible = True
                            j35.Visible = False
                        End If
                        j33.Visible = True
                        j33.Text = Split(Split(allserver(ia), "room:")(1), "||")(0)
                        j36.Visible = True

                        If InStr(Split(Split(allserver(ia), "rbrver:")(1), "||")(0), "3.") > 0 Then
                            j36.Text = "RBRnet3.0    "
                        Else
                            j36.Text = "RBRnet2.2    "
                        End If
                        j36.Text = j36.Text & Split(Split(allserver(ia), "roomname:")(1), "||")(0) & "    "

                        Dim onlinenumber As Integer = Split(Split(allserver(ia), "howonline:")(1), "||")(0)
                        j36.Text = j36.Text & "已进" & onlinenumber & "人    "
                        Dim pnumpnum As Integer = 12

                        If IsNumeric(Split(Split(allserver(ia), "pnum:")(1), "||")(0)) = True Then
                            pnumpnum = Split(Split(allserver(ia), "pnum:")(1), "||")(0)
                        End If
                        If onlinenumber >= pnumpnum Then
                            j36.Text = j36.Text & "满员    "
                        Else
                            j36.Text = j36.Text & ""
                        End If
                        j36.Text = j36.Text & Split(Split(allserver(ia), "starttime:")(1), "||")(0) & "    "
                        j37.Visible = True
                        j37.Text = "房主:" & Split(Split(allserver(ia), "roomer:")(1), "||")(0) & "    "
                        j37.Text = j37.Text & Split(Split(allserver(ia), "roomintro:")(1), "||")(0) & "    "

                        ' When rows are filled in order, the bar rises by 5 per row. A skipped
                        ' entry leaves the bar at the last value set.
                        ProgressBar1.Value = 75
                    ElseIf ia = 4 Then
                        j41.Left = 208
                        ' Example: row 4's slot 1 Top is 308 + 58 = 366 when rows 1 to 3 were all
                        ' filled in this tick.
                        j41.Top = j31.Top + 58
                        j42.Left = j41.Left
                        j42.Top = j41.Top
                        j43.Left = 254
                        j43.Top = j33.Top + 58
                        j44.Left = 258
                        j44.Top = j34.Top + 58
                        j45.Left = j44.Left
                        j45.Top = j44.Top
                        j46.Left = 282
                        j46.Top = j36.Top + 58
                        j47.Left = 282
                        j47.Top = j37.Top + 58
                        j46.ForeColor = Color.Gainsboro
                        j4roomid = Split(Split(allserver(ia), "roomid:")(1), "||")(0)

                        If InStr(allserver(ia), "whatserver:0") > 0 Then
                            j41.Visible = True
                            j42.Visible = False
                        ElseIf InStr(allserver(ia), "whatserver:1") > 0 Then
                            j42.Visible = True
                            j41.Visible = False
                        End If

                        If InStr(allserver(ia), "roompass:||") > 0 Then
                            j44.Visible = False
                            j45.Visible = True
                        Else
                            j4pass = Split(Split(allserver(ia), "roompass:")(1), "||")(0)
                            j44.Visible = True
                            j45.Visible = False
                        End If
                        j43.Visible = True
                        j43.Text = Split(Split(allserver(ia), "room:")(1), "||")(0)
                        j46.Visible = True

                        If InStr(Split(Split(allserver(ia), "rbrver:")(1), "||")(0), "3.") > 0 Then
                            j46.Text = "RBRnet3.0    "
                        Else
                            j46.Text = "RBRnet2.2    "
                        End If
                        j46.Text = j46.Text & Split(Split(allserver(ia), "roomname:")(1), "||")(0) & "    "

                        Dim onlinenumber As Integer = Split(Split(allserver(ia), "howonline:")(1), "||")(0)
                        j46.Text = j46.Text & "已进" & onlinenumber & "人    "
                        Dim pnumpnum As Integer = 12

                        If IsNumeric(Split(Split(allserver(ia), "pnum:")(1), "||")(0)) = True Then
                            pnumpnum = Split(Split(allserver(ia), "pnum:")(1), "||")(0)
                        End If
                        If onlinenumber >= pnumpnum Then
                            j46.Text = j46.Text & "满员    "
                        Else
                            j46.Text = j46.Text & ""
                        End If
                        j46.Text = j46.Text & Split(Split(allserver(ia), "starttime:")(1), "||")(0) & "    "
                        j47.Visible = True
                        j47.Text = "房主:" & Split(Split(allserver(ia), "roomer:")(1), "||")(0) & "    "
                        j47.Text = j47.Text & Split(Split(allserver(ia), "roomintro:")(1), "||")(0) & "    "

                        ProgressBar1.Value = 80
                    ElseIf ia = 5 Then
                        j51.Left = 208
                        ' Under the same condition row 5's slot 1 lands at 424, and its slot 4 at
                        ' 214 + 4 × 58 = 446.
                        j51.Top = j41.Top + 58
                        j52.Left = j51.Left
                        j52.Top = j51.Top
                        j53.Left = 254
                        j53.Top = j43.Top + 58
                        j54.Left = 258
                        j54.Top = j44.Top + 58
                        j55.Left = j54.Left
                        j55.Top = j54.Top
                        j56.Left = 282
                        j56.Top = j46.Top + 58
                        j57.Left = 282
                        j57.Top = j47.Top + 58
                        j56.ForeColor = Color.Gainsboro
                        j5roomid = Split(Split(allserver(ia), "roomid:")(1), "||")(0)

                        If InStr(allserver(ia), "whatserver:0") > 0 Then
                            j51.Visible = True
                            j52.Visible = False
                        ElseIf InStr(allserver(ia), "whatserver:1") > 0 Then
                            j52.Visible = True
                            j51.Visible = False
                        End If

                        If InStr(allserver(ia), "roompass:||") > 0 Then
                            j54.Visible = False
                            j55.Visible = True
                        Else
                            j5pass = Split(Split(allserver(ia), "roompass:")(1), "||")(0)
                            j54.Visible = True
                            j55.Visible = False
                        End If
                        j53.Visible = True
                        j53.Text = Split(Split(allserver(ia), "room:")(1), "||")(0)
                        j56.Visible = True

                        If InStr(Split(Split(allserver(ia), "rbrver:")(1), "||")(0), "3.") > 0 Then
                            j56.Text = "RBRnet3.0    "
                        Else
                            j56.Text = "RBRnet2.2    "
                        End If
                        j56.Text = j56.Text & Split(Split(allserver(ia), "roomname:")(1), "||")(0) & "    "

                        ' Any exception raised while parsing a row, such as a missing label or a
                        ' non-numeric howonline, ends the handler at that point. Later rows stay
                        ' hidden, and the page-button checks, the ProgressBar1 hiding and
                        ' Timerlist.Enabled = False are never reached, so the timer stays on and
                        ' ticks again.
                        Dim onlinenumber As Integer = Split(Split(allserver(ia), "howonline:")(1), "||")(0)
                        j56.Text = j56.Text & "已进" & onlinenumber & "人    "
                        Dim pnumpnum As Integer = 12

                        If IsNumeric(Split(Split(allserver(ia), "pnum:")(1), "||")(0)) = True Then
                            pnumpnum = Split(Split(allserver(ia), "pnum:")(1), "||")(0)
                        End If
                        If onlinenumber >= pnumpnum Then
                            j56.Text = j56.Text & "满员    "
                        Else
                            j56.Text = j56.Text & ""
                        End If
                        j56.Text = j56.Text & Split(Split(allserver(ia), "starttime:")(1), "||")(0) & "    "
                        j57.Visible = True
                        j57.Text = "房主:" & Split(Split(allserver(ia), "roomer:")(1), "||")(0) & "    "
                        j57.Text = j57.Text & Split(Split(allserver(ia), "roomintro:")(1), "||")(0) & "    "

                        ProgressBar1.Value = 85
                    ElseIf ia = 6 Then
                        j61.Left = 208
                        ' Row 6's slot 1 Top works out to 482, and its slot 6 to 195 + 5 × 58 =
                        ' 485.
                        j61.Top = j51.Top + 58
                        j62.Left = j61.Left
                        j62.Top = j61.Top
                        j63.Left = 254
                        j63.Top = j53.Top + 58
                        j64.Left = 258
                        j64.Top = j54.Top + 58
                        j65.Left = j64.Left
                        j65.Top = j64.Top
                        j66.Left = 282
                        j66.Top = j56.Top + 58
                        j67.Left = 282
                        j67.Top = j57.Top + 58
                        j66.ForeColor = Color.Gainsboro
                        j6roomid = Split(Split(allserver(ia), "roomid:")(1), "||")(0)

                        If InStr(allserver(ia), "whatserver:0") > 0 Then
                            j61.Visible = True
                            j62.Visible = False
                        ElseIf InStr(allserver(ia), "whatserver:1") > 0 Then
                            j62.Visible = True
                            j61.Visible = False
                        End If

                        If InStr(allserver(ia), "roompass:||") > 0 Then
                            j64.Visible = False
                            j65.Visible = True
                        Else
                            j6pass = Split(Split(allserver(ia), "roompass:")(1), "||")(0)
                            j64.Visible = True
                            j65.Visible = False
                        End If
                        j63.Visible = True
                        j63.Text = Split(Split(allserver(ia), "room:")(1), "||")(0)
                        j66.Visible = True

                        If InStr(Split(Split(allserver(ia), "rbrver:")(1), "||")(0), "3.") > 0 Then
                            j66.Text = "RBRnet3.0    "
                        Else
                            j66.Text = "RBRnet2.2    "
                        End If
                        j66.Text = j66.Text & Split(Split(allserver(ia), "roomname:")(1), "||")(0) & "    "

                        Dim onlinenumber As Integer = Split(Split(allserver(ia), "howonline:")(1), "||")(0)
                        j66.Text = j66.Text & "已进" & onlinenumber & "人    "
                        Dim pnumpnum As Integer = 12

                        If IsNumeric(Split(Split(allserver(ia), "pnum:")(1), "||")(0)) = True Then
                            pnumpnum = Split(Split(allserver(ia), "pnum:")(1), "||")(0)
                        End If
                        If onlinenumber >= pnumpnum Then
                            j66.Text = j66.Text & "满员    "
                        Else
                            j66.Text = j66.Text & ""
                        End If
                        j66.Text = j66.Text & Split(Split(allserver(ia), "starttime:")(1), "||")(0) & "    "
                        j67.Visible = True
                        j67.Text = "房主:" & Split(Split(allserver(ia), "roomer:")(1), "||")(0) & "    "
                        j67.Text = j67.Text & Split(Split(allserver(ia), "roomintro:")(1), "||")(0) & "    "

                        ProgressBar1.Value = 90
                    ElseIf ia = 7 Then
                        j71.Left = 208
                        ' Row 7 sits at 540, and its slot 7 at 214 + 6 × 58 = 562.
                        j71.Top = j61.Top + 58
                        j72.Left = j71.Left
                        j72.Top = j71.Top
                        j73.Left = 254
                        j73.Top = j63.Top + 58
                        j74.Left = 258
                        j74.Top = j64.Top + 58
                        j75.Left = j74.Left
                        j75.Top = j74.Top
                        j76.Left = 282
                        j76.Top = j66.Top + 58
                        j77.Left = 282
                        j77.Top = j67.Top + 58
                        j76.ForeColor = Color.Gainsboro
                        j7roomid = Split(Split(allserver(ia), "roomid:")(1), "||")(0)

                        If InStr(allserver(ia), "whatserver:0") > 0 Then
                            j71.Visible = True
                            j72.Visible = False
                        ElseIf InStr(allserver(ia), "whatserver:1") > 0 Then
                            j72.Visible = True
                            j71.Visible = False
                        End If

                        If InStr(allserver(ia), "roompass:||") > 0 Then
                            j74.Visible = False
                            j75.Visible = True
                        Else
                            j7pass = Split(Split(allserver(ia), "roompass:")(1), "||")(0)
                            j74.Visible = True
                            j75.Visible = False
                        End If
                        j73.Visible = True
                        j73.Text = Split(Split(allserver(ia), "room:")(1), "||")(0)
                        j76.Visible = True

                        If InStr(Split(Split(allserver(ia), "rbrver:")(1), "||")(0), "3.") > 0 Then
                            j76.Text = "RBRnet3.0    "
                        Else
                            j76.Text = "RBRnet2.2    "
                        End If
                        j76.Text = j76.Text & Split(Split(allserver(ia), "roomname:")(1), "||")(0) & "    "

                        Dim onlinenumber As Integer = Split(Split(allserver(ia), "howonline:")(1), "||")(0)
                        j76.Text = j76.Text & "已进" & onlinenumber & "人    "
                        Dim pnumpnum As Integer = 12

                        If IsNumeric(Split(Split(allserver(ia), "pnum:")(1), "||")(0)) = True Then
                            pnumpnum = Split(Split(allserver(ia), "pnum:")(1), "||")(0)
                        End If
                        If onlinenumber >= pnumpnum Then
                            j76.Text = j76.Text & "满员    "
                        Else
                            j76.Text = j76.Text & ""
                        End If
                        j76.Text = j76.Text & Split(Split(allserver(ia), "starttime:")(1), "||")(0) & "    "
                        j77.Visible = True
                        j77.Text = "房主:" & Split(Split(allserver(ia), "roomer:")(1), "||")(0) & "    "
                        j77.Text = j77.Text & Split(Split(allserver(ia), "roomintro:")(1), "||")(0) & "    "

                        ProgressBar1.Value = 95
                    ElseIf ia = 8 Then
                        j81.Left = 208
                        ' Example: row 8's server icons end up at Top 192 + 7 × 58 = 598.
                        j81.Top = j71.Top + 58
                        j82.Left = j81.Left
                        j82.Top = j81.Top
                        j83.Left = 254
                        j83.Top = j73.Top + 58
                        j84.Left = 258
                        ' Row 8's password pair lands at 214 + 7 × 58 = 620. Together with slot 7
                        ' of the same row, this is the largest Top set in this handler.
                        j84.Top = j74.Top + 58
                        j85.Left = j84.Left
                        j85.Top = j84.Top
                        j86.Left = 282
                        j86.Top = j76.Top + 58
                        j87.Left = 282
                        j87.Top = j77.Top + 58
                        j86.ForeColor = Color.Gainsboro
                        ' j8roomid and j8pass belong to the last row this handler fills. Entries
                        ' past the eighth are not stored anywhere here.
                        j8roomid = Split(Split(allserver(ia), "roomid:")(1), "||")(0)

                        If InStr(allserver(ia), "whatserver:0") > 0 Then
                            j81.Visible = True
                            j82.Visible = False
                        ElseIf InStr(allserver(ia), "whatserver:1") > 0 Then
                            j82.Visible = True
                            j81.Visible = False
                        End If

                        If InStr(allserver(ia), "roompass:||") > 0 Then
                            j84.Visible = False
                            j85.Visible = True
                        Else
                            j8pass = Split(Split(allserver(ia), "roompass:")(1), "||")(0)
                            j84.Visible = True
                            j85.Visible = False
                        End If
                        j83.Visible = True
                        j83.Text = Split(Split(allserver(ia), "room:")(1), "||")(0)
                        j86.Visible = True

                        If InStr(Split(Split(allserver(ia), "rbrver:")(1), "||")(0), "3.") > 0 Then
                            j86.Text = "RBRnet3.0    "
                        Else
                            j86.Text = "RBRnet2.2    "
                        End If
                        j86.Text = j86.Text & Split(Split(allserver(ia), "roomname:")(1), "||")(0) & "    "

                        Dim onlinenumber As Integer = Split(Split(allserver(ia), "howonline:")(1), "||")(0)
                        j86.Text = j86.Text & "已进" & onlinenumber & "人    "
                        Dim pnumpnum As Integer = 12

                        If IsNumeric(Split(Split(allserver(ia), "pnum:")(1), "||")(0)) = True Then
                            pnumpnum = Split(Split(allserver(ia), "pnum:")(1), "||")(0)
                        End If
                        If onlinenumber >= pnumpnum Then
                            j86.Text = j86.Text & "满员    "
                        Else
                            j86.Text = j86.Text & ""
                        End If
                        j86.Text = j86.Text & Split(Split(allserver(ia), "starttime:")(1), "||")(0) & "    "
                        j87.Visible = True
                        j87.Text = "房主:" & Split(Split(allserver(ia), "roomer:")(1), "||")(0) & "    "
                        ' The loop still visits any indexes past 8, but no branch matches them, so
                        ' each one only costs the roomid test.
                        j87.Text = j87.Text & Split(Split(allserver(ia), "roomintro:")(1), "||")(0) & "    "
                    End If
                End If
            Next
        Else
            ' With no entries the count is 0, so the forward button ends up disabled on every
            ' page.
            nowserver = 0
        End If
        ' Forward starts disabled, and both branches below set it again, so its final state comes
        ' only from the page checks.
        pagego.Enabled = False
        ' listpage.Text must hold a whole number, or CInt throws before either page button is set.
        If CInt(listpage.Text) = 1 Then
            ' Back is disabled only when listpage converts to exactly 1.
            pageback.Enabled = False
            ' Page 1 holds rooms 1 to 8, so forward is offered only when nowserver is above 8.
            If nowserver <= 8 Then
                ' nowserver is not counted from allserver in this handler. Unless the list was
                ' empty, it keeps the value it had before the tick. Example: nowserver 8 keeps
                ' forward disabled, while 9 enables it.
                pagego.Enabled = False
            Else
                pagego.Enabled = True
            End If
        Else
            ' Any page number other than 1 enables back, including 0 or a negative number.
            ' Example: page 0 gives 0 × 8 = 0, so forward is enabled whenever nowserver is above
            ' 0.
            pageback.Enabled = True
            ' Page n covers rooms up to n × 8. Example: on page 2 with nowserver 17, 16 < 17
            ' enables forward; with nowserver 16 it stays off.
            If (CInt(listpage.Text) * 8) < nowserver Then
                pagego.Enabled = True
            Else
                ' The last page is reached once page × 8 covers nowserver. Example: page 3 with
                ' nowserver 20 gives 24, which is not below 20, so forward stays disabled.
                pagego.Enabled = False
            End If
        End If
        ' The bar is hidden whether or not any row was filled. Its last Value remains set for the
        ' next time it is shown.
        ProgressBar1.Visible = False
        ' Turning the timer off here makes each refresh run once, instead of rebuilding the list
        ' on every interval.
        Timerlist.Enabled = False
    End Sub

End Class
