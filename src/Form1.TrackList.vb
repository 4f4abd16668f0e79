' Turns the track checkboxes and the weather and damage options on the form into one text block of
' numbered [MAPn] sections, stored in the shared Maps field, with Count holding how many sections
' were written. A single click handler reads the option controls first, appends one section per
' checked track in a fixed order, and then either rejects an empty selection or locks the
' selection UI by hiding it. The fields Count, Maps, weather and damage are reset at the start of
' each click, so the result depends only on the controls' state at that moment. After a successful
' build, control may pass to PictureButtons_MouseDown as if PictureBox5 had been pressed.
Partial Public Class Form1

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds Maps on every click, and does not append to the result of an earlier click. The
    ''' fields it writes (Count, Maps, weather, damage) are form-level, so other handlers can read
    ''' the finished text after this returns.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Count is both the running section index and, at the end, the total number of tracks
        ' chosen. It must start at zero so the first section is [MAP0] and the empty-selection
        ' check below works.
        Count = 0
        ' Each section below is prefixed with vbCrLf, so a non-empty Maps always begins with a
        ' line break and has no trailing one.
        Maps = ""
        ' Both options default to "0", so if no weather or damage control is checked the sections
        ' still get a value. They are strings because they are concatenated straight into the
        ' text.
        weather = "0"
        damage = "0"
        ' The tests run w0, w2, w1 in that order. If more than one were checked, the last match
        ' would win, so w1 beats w2 and w2 beats w0. With a single checked option the order makes
        ' no difference.
        If w0.Checked Then
            weather = "0"
        End If
        If w2.Checked Then
            weather = "2"
        End If
        If w1.Checked Then
            weather = "1"
        End If

        ' Damage uses the same last-match-wins rule in the order d0, d1, d2, d3. The chosen value
        ' is shared by every section written below, so all tracks get the same damage and weather
        ' setting.
        If d0.Checked Then
            damage = "0"
        End If
        If d1.Checked Then
            damage = "1"
        End If
        If d2.Checked Then
            damage = "2"
        End If
        If d3.Checked Then
            damage = "3"
        End If
        ' Track checkboxes are tested in a fixed order (groups 1 to 7, tracks in ascending order
        ' within each group). That order decides the MAP numbering, not the order in which the
        ' user ticked them.
        If s101.Checked = True Then
            ' Each section is six lines: header, Country, Damage, Stage, StageID, Weather. For
            ' example, with s101 and s203 checked, w2 and d1, the first block is "[MAP0]",
            ' "Country = 0", "Damage = 1", "Stage = 0", "StageID = 10", "Weather = 2". The second
            ' is "[MAP1]" with Country = 1, Stage = 2 and StageID = 22, and Count ends at 2.
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 0" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 0" & vbCrLf & "StageID = 10" & vbCrLf & "Weather = " & weather
            ' The increment after the append keeps the header numbers contiguous from 0, with no
            ' gaps for unchecked tracks.
            Count = Count + 1
        End If
        If s102.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 0" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 1" & vbCrLf & "StageID = 11" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s103.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 0" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 2" & vbCrLf & "StageID = 12" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s104.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 0" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 3" & vbCrLf & "StageID = 13" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s105.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 0" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 4" & vbCrLf & "StageID = 14" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s106.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 0" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 5" & vbCrLf & "StageID = 15" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        ' Country is the same for every checkbox in a group: group 1 writes 0, group 2 writes 1,
        ' and so on up to group 7, which writes 6. Stage is the zero-based position of the
        ' checkbox within its group.
        If s201.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 1" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 0" & vbCrLf & "StageID = 20" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s202.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 1" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 1" & vbCrLf & "StageID = 21" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s203.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 1" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 2" & vbCrLf & "StageID = 22" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s204.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 1" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 3" & vbCrLf & "StageID = 23" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s205.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 1" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 4" & vbCrLf & "StageID = 24" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s206.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 1" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 5" & vbCrLf & "StageID = 25" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        ' StageID is a literal written per checkbox rather than computed from Country and Stage. A
        ' change to one track's identifier only needs its own line edited.
        If s207.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 1" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 6" & vbCrLf & "StageID = 71" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        ' From this group on, StageID runs one higher than in groups 1 and 2 relative to the Stage
        ' value. For example, s301 gives Stage 0 with StageID 31, while s101 gives Stage 0 with
        ' StageID 10.
        If s301.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 2" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 0" & vbCrLf & "StageID = 31" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s302.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 2" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 1" & vbCrLf & "StageID = 32" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s303.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 2" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 2" & vbCrLf & "StageID = 33" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s304.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 2" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 3" & vbCrLf & "StageID = 34" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s305.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 2" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 4" & vbCrLf & "StageID = 35" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s306.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 2" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 5" & vbCrLf & "StageID = 36" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s401.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 0" & vbCrLf & "StageID = 41" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s402.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 1" & vbCrLf & "StageID = 42" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s403.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 2" & vbCrLf & "StageID = 43" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s404.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 3" & vbCrLf & "StageID = 44" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s405.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 4" & vbCrLf & "StageID = 45" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s406.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 5" & vbCrLf & "StageID = 46" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s501.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 4" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 0" & vbCrLf & "StageID = 51" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s502.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 4" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 1" & vbCrLf & "StageID = 52" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s503.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 4" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 2" & vbCrLf & "StageID = 53" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s504.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 4" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 3" & vbCrLf & "StageID = 54" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s505.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 4" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 4" & vbCrLf & "StageID = 55" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s506.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 4" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 5" & vbCrLf & "StageID = 56" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s601.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 5" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 0" & vbCrLf & "StageID = 61" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s602.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 5" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 1" & vbCrLf & "StageID = 62" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s603.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 5" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 2" & vbCrLf & "StageID = 63" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s604.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 5" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 3" & vbCrLf & "StageID = 64" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s605.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 5" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 4" & vbCrLf & "StageID = 65" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s606.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 5" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 5" & vbCrLf & "StageID = 66" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        ' Group 7 has nineteen checkboxes, more than any other group here. Its Stage values run
        ' from 0 to 18 while its StageID literals follow no single step, so each must be read from
        ' its own line.
        If s701.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 0" & vbCrLf & "StageID = 4" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s702.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 1" & vbCrLf & "StageID = 72" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s703.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 2" & vbCrLf & "StageID = 73" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s704.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 3" & vbCrLf & "StageID = 78" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s705.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 4" & vbCrLf & "StageID = 83" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s706.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 5" & vbCrLf & "StageID = 84" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s707.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 6" & vbCrLf & "StageID = 85" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s708.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 7" & vbCrLf & "StageID = 86" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s709.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 8" & vbCrLf & "StageID = 88" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s710.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 9" & vbCrLf & "StageID = 89" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        ' The Stage and StageID pairs in this group are not in matching order. Adding or moving a
        ' track here means setting both literals by hand and keeping Stage equal to the checkbox's
        ' position in the group.
        If s711.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 10" & vbCrLf & "StageID = 71" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s712.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 11" & vbCrLf & "StageID = 74" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s713.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 12" & vbCrLf & "StageID = 75" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s714.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 13" & vbCrLf & "StageID = 76" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s715.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 14" & vbCrLf & "StageID = 77" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s716.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 15" & vbCrLf & "StageID = 79" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s717.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 16" & vbCrLf & "StageID = 80" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        If s718.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 17" & vbCrLf & "StageID = 82" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        ' s719 is the last track tested, so when every track is checked its section is numbered
        ' with the highest index. The final Count then equals the number of checked boxes.
        If s719.Checked = True Then
            Maps = Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 6" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 18" & vbCrLf & "StageID = 87" & vbCrLf & "Weather = " & weather
            Count = Count + 1
        End If
        ' A zero Count means no track section was written. Maps is still empty and nothing is
        ' hidden, so the user can change the selection and click again.
        If Count = 0 Then
            ' The message, shown in Chinese, tells the user to pick at least some tracks. It says
            ' that once anyone connects, the server cycles through the chosen tracks. Only an OK
            ' button is offered, so the handler simply ends after it closes.
            MsgBox("错误提示:至少要选几条赛道吧，只要有一个人连接，服务器将循环跑这些赛道", MsgBoxStyle.OkOnly, "错误提示")
        Else
            ' From here on, every control that fed the build is hidden, so the selection cannot be
            ' changed after Maps has been produced. Nothing in this handler makes them visible
            ' again.
            w0.Visible = False
            w1.Visible = False
            w2.Visible = False
            d0.Visible = False
            d1.Visible = False
            d2.Visible = False
            d3.Visible = False
            ' The two group boxes are hidden alongside their individual options.
            GroupBox1.Visible = False
            GroupBox2.Visible = False
            ' sall and the group-level boxes s100, s200 and so on up to s700 are hidden here too,
            ' although this handler never reads them. Only the numbered track boxes affect Maps.
            sall.Visible = False
            s100.Visible = False
            s101.Visible = False
            s102.Visible = False
            s103.Visible = False
            s104.Visible = False
            s105.Visible = False
            s106.Visible = False
            s200.Visible = False
            s201.Visible = False
            s202.Visible = False
            s203.Visible = False
            s204.Visible = False
            s205.Visible = False
            s206.Visible = False
            s207.Visible = False
            s300.Visible = False
            s301.Visible = False
            s302.Visible = False
            s303.Visible = False
            s304.Visible = False
            s305.Visible = False
            s306.Visible = False
            s400.Visible = False
            s401.Visible = False
            s402.Visible = False
            s403.Visible = False
            s404.Visible = False
            s405.Visible = False
            s406.Visible = False
            s500.Visible = False
            s501.Visible = False
            s502.Visible = False
            s503.Visible = False
            s504.Visible = False
            s505.Visible = False
            s506.Visible = False
            s600.Visible = False
            s601.Visible = False
            s602.Visible = False
            s603.Visible = False
            s604.Visible = False
            s605.Visible = False
            s606.Visible = False
            s700.Visible = False
            s701.Visible = False
            s702.Visible = False
            s703.Visible = False
            s704.Visible = False
            s705.Visible = False
            s706.Visible = False
            s707.Visible = False
            s708.Visible = False
            s709.Visible = False
            s710.Visible = False
            s711.Visible = False
            s712.Visible = False
            s713.Visible = False
            s714.Visible = False
            s715.Visible = False
            s716.Visible = False
            s717.Visible = False
            s718.Visible = False
            s719.Visible = False
            ' Hiding the button itself prevents a second click from rebuilding Maps with the
            ' now-hidden controls' old state.
            Button8.Visible = False
            ' InStr returns 0 when the substring is absent from nickname, so the call below runs
            ' only for nicknames that do not contain the fixed text tested here. The comparison is
            ' case-sensitive under the default compare mode.
            If InStr(nickname, "user4821") = 0 Then
                ' Calls the shared picture-button handler directly, with PictureBox5 as the sender
                ' and this click's event args, as though that picture box had been pressed. Any
                ' state that handler relies on must already be set when Maps is finished, which is
                ' why the call comes last.
                PictureButtons_MouseDown(PictureBox5, e)
            End If

        End If
    End Sub


End Class
