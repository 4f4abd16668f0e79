' Runs a short hover animation for several rows of controls on the form. Pointer movement over a
' row's controls only switches on that row's timer. The timer's Tick handler then adds its
' Interval to a row-specific elapsed-time field, and at 40, 80, 120, 160 and 200 it shifts one
' control's gray ForeColor shade and jiggles two other controls of the row 2 pixels left or right.
' At 240 or more it puts them back, sets Gainsboro, stops the timer and zeroes the field, so the
' next pointer movement begins a fresh cycle. Rows keep separate timers and fields, so their
' animations run independently.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Movement anywhere over j35, j36 or j37 starts the Timer13 cycle. The Enabled check leaves a
    ''' running cycle alone: MouseMove events keep arriving while the pointer moves, but they
    ''' neither restart the timer nor touch l13i, so the sequence plays out to its end before it can
    ''' begin again.
    ''' </summary>
    Private Sub j35_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j35.MouseMove
        If Timer13.Enabled = False Then Timer13.Enabled = True
    End Sub
    Private Sub j36_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j36.MouseMove
        If Timer13.Enabled = False Then Timer13.Enabled = True
    End Sub
    Private Sub j37_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j37.MouseMove
        If Timer13.Enabled = False Then Timer13.Enabled = True
    End Sub

    ''' <summary>
    ''' Every control from j41 to j47 starts Timer14 the same way. Once Timer14_Tick disables itself
    ''' at the end of a cycle, any further movement over these controls starts another cycle
    ''' straight away.
    ''' </summary>
    Private Sub j41_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j41.MouseMove
        If Timer14.Enabled = False Then Timer14.Enabled = True
    End Sub
    Private Sub j42_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j42.MouseMove
        If Timer14.Enabled = False Then Timer14.Enabled = True
    End Sub
    Private Sub j43_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j43.MouseMove
        If Timer14.Enabled = False Then Timer14.Enabled = True
    End Sub
    Private Sub j44_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j44.MouseMove
        If Timer14.Enabled = False Then Timer14.Enabled = True
    End Sub
    Private Sub j45_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j45.MouseMove
        If Timer14.Enabled = False Then Timer14.Enabled = True
    End Sub
    Private Sub j46_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j46.MouseMove
        If Timer14.Enabled = False Then Timer14.Enabled = True
    End Sub
    Private Sub j47_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j47.MouseMove
        If Timer14.Enabled = False Then Timer14.Enabled = True
    End Sub

    ''' <summary>
    ''' The row j51 to j57 feeds Timer15 the same way. All seven handlers share that one timer, so
    ''' moving from one control of the row to another does not stack or restart the animation.
    ''' </summary>
    Private Sub j51_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j51.MouseMove
        If Timer15.Enabled = False Then Timer15.Enabled = True
    End Sub
    Private Sub j52_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j52.MouseMove
        If Timer15.Enabled = False Then Timer15.Enabled = True
    End Sub
    Private Sub j53_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j53.MouseMove
        If Timer15.Enabled = False Then Timer15.Enabled = True
    End Sub
    Private Sub j54_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j54.MouseMove
        If Timer15.Enabled = False Then Timer15.Enabled = True
    End Sub
    Private Sub j55_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j55.MouseMove
        If Timer15.Enabled = False Then Timer15.Enabled = True
    End Sub
    Private Sub j56_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j56.MouseMove
        If Timer15.Enabled = False Then Timer15.Enabled = True
    End Sub
    Private Sub j57_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j57.MouseMove
        If Timer15.Enabled = False Then Timer15.Enabled = True
    End Sub

    ''' <summary>
    ''' Controls j61 to j67 start Timer16, whose Tick handler animates j61, j62 and j66.
    ''' </summary>
    Private Sub j61_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j61.MouseMove
        If Timer16.Enabled = False Then Timer16.Enabled = True
    End Sub
    Private Sub j62_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j62.MouseMove
        If Timer16.Enabled = False Then Timer16.Enabled = True
    End Sub
    Private Sub j63_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j63.MouseMove
        If Timer16.Enabled = False Then Timer16.Enabled = True
    End Sub
    Private Sub j64_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j64.MouseMove
        If Timer16.Enabled = False Then Timer16.Enabled = True
    End Sub
    Private Sub j65_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j65.MouseMove
        If Timer16.Enabled = False Then Timer16.Enabled = True
    End Sub
    Private Sub j66_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j66.MouseMove
        If Timer16.Enabled = False Then Timer16.Enabled = True
    End Sub
    Private Sub j67_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j67.MouseMove
        If Timer16.Enabled = False Then Timer16.Enabled = True
    End Sub

    ''' <summary>
    ''' Controls j71 to j77 start Timer17, which stays enabled only until Timer17_Tick reaches its
    ''' final step.
    ''' </summary>
    Private Sub j71_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j71.MouseMove
        If Timer17.Enabled = False Then Timer17.Enabled = True
    End Sub
    Private Sub j72_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j72.MouseMove
        If Timer17.Enabled = False Then Timer17.Enabled = True
    End Sub
    Private Sub j73_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j73.MouseMove
        If Timer17.Enabled = False Then Timer17.Enabled = True
    End Sub
    Private Sub j74_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j74.MouseMove
        If Timer17.Enabled = False Then Timer17.Enabled = True
    End Sub
    Private Sub j75_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j75.MouseMove
        If Timer17.Enabled = False Then Timer17.Enabled = True
    End Sub
    Private Sub j76_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j76.MouseMove
        If Timer17.Enabled = False Then Timer17.Enabled = True
    End Sub
    Private Sub j77_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j77.MouseMove
        If Timer17.Enabled = False Then Timer17.Enabled = True
    End Sub

    ''' <summary>
    ''' Controls j81 to j87 start Timer18 with the same start-once rule as the other rows.
    ''' </summary>
    Private Sub j81_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j81.MouseMove
        If Timer18.Enabled = False Then Timer18.Enabled = True
    End Sub
    Private Sub j82_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j82.MouseMove
        If Timer18.Enabled = False Then Timer18.Enabled = True
    End Sub
    Private Sub j83_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j83.MouseMove
        If Timer18.Enabled = False Then Timer18.Enabled = True
    End Sub
    Private Sub j84_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j84.MouseMove
        If Timer18.Enabled = False Then Timer18.Enabled = True
    End Sub
    Private Sub j85_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j85.MouseMove
        If Timer18.Enabled = False Then Timer18.Enabled = True
    End Sub
    Private Sub j86_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j86.MouseMove
        If Timer18.Enabled = False Then Timer18.Enabled = True
    End Sub
    Private Sub j87_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j87.MouseMove
        If Timer18.Enabled = False Then Timer18.Enabled = True
    End Sub

    ''' <summary>
    ''' Advances one step of the animation for j21, j22 and j26, driven only by the running total in
    ''' l12i.
    ''' </summary>
    Private Sub Timer12_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer12.Tick
        ' The total grows by the timer's Interval on each tick. With an Interval of 40 ms the
        ' ticks see 40, 80, 120, 160, 200 and 240, so the cycle takes six ticks, about a quarter
        ' of a second.
        l12i = l12i + Timer12.Interval
        ' The middle steps test for exact equality, so a step runs only when the total lands
        ' precisely on its value. With a 20 ms Interval every other tick does nothing. With 30 ms
        ' the total passes 40, 80, 160 and 200 without hitting them, so only the 120 step and the
        ' end step run.
        If l12i = 40 Then
            ' The ForeColor walks LightGray, Silver, DarkGray, Silver, LightGray and finally
            ' Gainsboro, darkening toward the middle step and lightening again.
            j26.ForeColor = System.Drawing.Color.LightGray
            ' Each move is guarded by Visible, so a hidden control is neither moved now nor moved
            ' back later. The moves alternate -2 and +2, so a control that stays visible for the
            ' whole cycle ends where it started.
            If j21.Visible Then j21.Left = j21.Left - 2
            If j22.Visible Then j22.Left = j22.Left - 2
        ElseIf l12i = 80 Then
            j26.ForeColor = System.Drawing.Color.Silver
            If j21.Visible Then j21.Left = j21.Left + 2
            If j22.Visible Then j22.Left = j22.Left + 2
        ElseIf l12i = 120 Then
            j26.ForeColor = System.Drawing.Color.DarkGray
            If j21.Visible Then j21.Left = j21.Left - 2
            If j22.Visible Then j22.Left = j22.Left - 2
        ElseIf l12i = 160 Then
            j26.ForeColor = System.Drawing.Color.Silver
            If j21.Visible Then j21.Left = j21.Left + 2
            If j22.Visible Then j22.Left = j22.Left + 2
        ElseIf l12i = 200 Then
            j26.ForeColor = System.Drawing.Color.LightGray
            If j21.Visible Then j21.Left = j21.Left - 2
            If j22.Visible Then j22.Left = j22.Left - 2
        ElseIf l12i >= 240 Then
            If j21.Visible Then j21.Left = j21.Left + 2
            If j22.Visible Then j22.Left = j22.Left + 2
            ' Gainsboro is set at the end whichever shades ran, so the resting color does not
            ' depend on how many middle steps were hit.
            j26.ForeColor = System.Drawing.Color.Gainsboro
            ' Disabling the timer and zeroing l12i together restore the starting state. If l12i
            ' kept its value, the next cycle would start above 240 and end on its first tick.
            Timer12.Enabled = False
            l12i = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs the same six-step sequence for row 3 using l13i: j36 changes color while j31 and j32
    ''' jiggle, so this row can overlap with other rows' cycles without interfering.
    ''' </summary>
    Private Sub Timer13_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer13.Tick
        ' l13i is changed only here and reset only at the end of the cycle, so pointer movement
        ' during a cycle does not lengthen it.
        l13i = l13i + Timer13.Interval
        If l13i = 40 Then
            j36.ForeColor = System.Drawing.Color.LightGray
            ' A control that becomes visible or hidden partway through the cycle misses some of
            ' the alternating moves, so its Left can end 2 pixels away from where it began.
            If j31.Visible Then j31.Left = j31.Left - 2
            If j32.Visible Then j32.Left = j32.Left - 2
        ElseIf l13i = 80 Then
            j36.ForeColor = System.Drawing.Color.Silver
            If j31.Visible Then j31.Left = j31.Left + 2
            If j32.Visible Then j32.Left = j32.Left + 2
        ElseIf l13i = 120 Then
            j36.ForeColor = System.Drawing.Color.DarkGray
            If j31.Visible Then j31.Left = j31.Left - 2
            If j32.Visible Then j32.Left = j32.Left - 2
        ElseIf l13i = 160 Then
            j36.ForeColor = System.Drawing.Color.Silver
            If j31.Visible Then j31.Left = j31.Left + 2
            If j32.Visible Then j32.Left = j32.Left + 2
        ElseIf l13i = 200 Then
            j36.ForeColor = System.Drawing.Color.LightGray
            If j31.Visible Then j31.Left = j31.Left - 2
            If j32.Visible Then j32.Left = j32.Left - 2
        ElseIf l13i >= 240 Then
            If j31.Visible Then j31.Left = j31.Left + 2
            If j32.Visible Then j32.Left = j32.Left + 2
            j36.ForeColor = System.Drawing.Color.Gainsboro
            Timer13.Enabled = False
            l13i = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs the row 4 sequence: j46 changes color while j41 and j42 jiggle, and movement over any
    ''' of j41 to j47 starts it, including the controls it moves.
    ''' </summary>
    Private Sub Timer14_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer14.Tick
        l14i = l14i + Timer14.Interval
        If l14i = 40 Then
            j46.ForeColor = System.Drawing.Color.LightGray
            If j41.Visible Then j41.Left = j41.Left - 2
            If j42.Visible Then j42.Left = j42.Left - 2
        ElseIf l14i = 80 Then
            j46.ForeColor = System.Drawing.Color.Silver
            If j41.Visible Then j41.Left = j41.Left + 2
            If j42.Visible Then j42.Left = j42.Left + 2
        ElseIf l14i = 120 Then
            j46.ForeColor = System.Drawing.Color.DarkGray
            If j41.Visible Then j41.Left = j41.Left - 2
            If j42.Visible Then j42.Left = j42.Left - 2
        ElseIf l14i = 160 Then
            j46.ForeColor = System.Drawing.Color.Silver
            If j41.Visible Then j41.Left = j41.Left + 2
            If j42.Visible Then j42.Left = j42.Left + 2
        ElseIf l14i = 200 Then
            j46.ForeColor = System.Drawing.Color.LightGray
            If j41.Visible Then j41.Left = j41.Left - 2
            If j42.Visible Then j42.Left = j42.Left - 2
        ElseIf l14i >= 240 Then
            If j41.Visible Then j41.Left = j41.Left + 2
            If j42.Visible Then j42.Left = j42.Left + 2
            j46.ForeColor = System.Drawing.Color.Gainsboro
            ' Stopping Timer14 here is the only place the row's cycle ends, and only after this
            ' point can its MouseMove handlers start it again.
            Timer14.Enabled = False
            l14i = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs the row 5 sequence driven by l15i: j56 changes color while j51 and j52 move.
    ''' </summary>
    Private Sub Timer15_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer15.Tick
        l15i = l15i + Timer15.Interval
        If l15i = 40 Then
            j56.ForeColor = System.Drawing.Color.LightGray
            If j51.Visible Then j51.Left = j51.Left - 2
            If j52.Visible Then j52.Left = j52.Left - 2
        ElseIf l15i = 80 Then
            j56.ForeColor = System.Drawing.Color.Silver
            If j51.Visible Then j51.Left = j51.Left + 2
            If j52.Visible Then j52.Left = j52.Left + 2
        ElseIf l15i = 120 Then
            j56.ForeColor = System.Drawing.Color.DarkGray
            ' At the 120 mark j56 reaches DarkGray, the darkest shade, and j51 and j52 make their
            ' third 2-pixel move, to the left.
            If j51.Visible Then j51.Left = j51.Left - 2
            If j52.Visible Then j52.Left = j52.Left - 2
        ElseIf l15i = 160 Then
            j56.ForeColor = System.Drawing.Color.Silver
            If j51.Visible Then j51.Left = j51.Left + 2
            If j52.Visible Then j52.Left = j52.Left + 2
        ElseIf l15i = 200 Then
            j56.ForeColor = System.Drawing.Color.LightGray
            If j51.Visible Then j51.Left = j51.Left - 2
            If j52.Visible Then j52.Left = j52.Left - 2
        ElseIf l15i >= 240 Then
            If j51.Visible Then j51.Left = j51.Left + 2
            If j52.Visible Then j52.Left = j52.Left + 2
            j56.ForeColor = System.Drawing.Color.Gainsboro
            Timer15.Enabled = False
            l15i = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs the row 6 sequence driven by l16i for j66, j61 and j62, following the same timing rules
    ''' as Timer12_Tick.
    ''' </summary>
    Private Sub Timer16_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer16.Tick
        l16i = l16i + Timer16.Interval
        If l16i = 40 Then
            j66.ForeColor = System.Drawing.Color.LightGray
            If j61.Visible Then j61.Left = j61.Left - 2
            If j62.Visible Then j62.Left = j62.Left - 2
        ElseIf l16i = 80 Then
            j66.ForeColor = System.Drawing.Color.Silver
            If j61.Visible Then j61.Left = j61.Left + 2
            If j62.Visible Then j62.Left = j62.Left + 2
        ElseIf l16i = 120 Then
            j66.ForeColor = System.Drawing.Color.DarkGray
            If j61.Visible Then j61.Left = j61.Left - 2
            If j62.Visible Then j62.Left = j62.Left - 2
        ElseIf l16i = 160 Then
            j66.ForeColor = System.Drawing.Color.Silver
            If j61.Visible Then j61.Left = j61.Left + 2
            If j62.Visible Then j62.Left = j62.Left + 2
        ElseIf l16i = 200 Then
            j66.ForeColor = System.Drawing.Color.LightGray
            If j61.Visible Then j61.Left = j61.Left - 2
            If j62.Visible Then j62.Left = j62.Left - 2
        ElseIf l16i >= 240 Then
            If j61.Visible Then j61.Left = j61.Left + 2
            If j62.Visible Then j62.Left = j62.Left + 2
            j66.ForeColor = System.Drawing.Color.Gainsboro
            Timer16.Enabled = False
            ' Zeroing l16i after disabling the timer leaves the row ready for a full six-step
            ' cycle on the next MouseMove.
            l16i = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs the row 7 sequence driven by l17i for j76, j71 and j72.
    ''' </summary>
    Private Sub Timer17_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer17.Tick
        l17i = l17i + Timer17.Interval
        If l17i = 40 Then
            j76.ForeColor = System.Drawing.Color.LightGray
            If j71.Visible Then j71.Left = j71.Left - 2
            If j72.Visible Then j72.Left = j72.Left - 2
        ElseIf l17i = 80 Then
            j76.ForeColor = System.Drawing.Color.Silver
            If j71.Visible Then j71.Left = j71.Left + 2
            If j72.Visible Then j72.Left = j72.Left + 2
        ElseIf l17i = 120 Then
            j76.ForeColor = System.Drawing.Color.DarkGray
            If j71.Visible Then j71.Left = j71.Left - 2
            If j72.Visible Then j72.Left = j72.Left - 2
        ElseIf l17i = 160 Then
            j76.ForeColor = System.Drawing.Color.Silver
            If j71.Visible Then j71.Left = j71.Left + 2
            If j72.Visible Then j72.Left = j72.Left + 2
        ElseIf l17i = 200 Then
            j76.ForeColor = System.Drawing.Color.LightGray
            If j71.Visible Then j71.Left = j71.Left - 2
            If j72.Visible Then j72.Left = j72.Left - 2
        ElseIf l17i >= 240 Then
            If j71.Visible Then j71.Left = j71.Left + 2
            If j72.Visible Then j72.Left = j72.Left + 2
            j76.ForeColor = System.Drawing.Color.Gainsboro
            Timer17.Enabled = False
            l17i = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs the row 8 sequence driven by l18i for j86, j81 and j82.
    ''' </summary>
    Private Sub Timer18_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer18.Tick
        l18i = l18i + Timer18.Interval
        If l18i = 40 Then
            j86.ForeColor = System.Drawing.Color.LightGray
            If j81.Visible Then j81.Left = j81.Left - 2
            If j82.Visible Then j82.Left = j82.Left - 2
        ElseIf l18i = 80 Then
            j86.ForeColor = System.Drawing.Color.Silver
            If j81.Visible Then j81.Left = j81.Left + 2
            If j82.Visible Then j82.Left = j82.Left + 2
        ElseIf l18i = 120 Then
            j86.ForeColor = System.Drawing.Color.DarkGray
            If j81.Visible Then j81.Left = j81.Left - 2
            If j82.Visible Then j82.Left = j82.Left - 2
        ElseIf l18i = 160 Then
            j86.ForeColor = System.Drawing.Color.Silver
            If j81.Visible Then j81.Left = j81.Left + 2
            If j82.Visible Then j82.Left = j82.Left + 2
        ElseIf l18i = 200 Then
            j86.ForeColor = System.Drawing.Color.LightGray
            If j81.Visible Then j81.Left = j81.Left - 2
            If j82.Visible Then j82.Left = j82.Left - 2
        ElseIf l18i >= 240 Then
            If j81.Visible Then j81.Left = j81.Left + 2
            If j82.Visible Then j82.Left = j82.Left + 2
            j86.ForeColor = System.Drawing.Color.Gainsboro
            ' The timer is switched off and l18i cleared within the same tick, so no later tick of
            ' this cycle can see a zeroed counter while the timer is still running.
            Timer18.Enabled = False
            l18i = 0
        End If
    End Sub


End Class
