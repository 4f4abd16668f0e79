' Keeps groups of check boxes in step. When a group head changes state, its handler copies that
' state onto the head's numbered members. The sall box copies its state onto every head and member
' in the 100 through 700 groups. Control only flows downward, from head to members, and nothing
' here reacts when a single member changes. Setting Checked from code raises CheckedChanged again
' whenever the value actually changes. So sall's writes to s400 through s700 also fire those
' heads' handlers, which set the same members that sall then sets again.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on user clicks and also whenever code, such as sall_CheckedChanged, assigns a different
    ''' value to s400.Checked. A member changed on its own afterwards can differ from the head until
    ''' the head changes again.
    ''' </summary>
    Private Sub s400_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s400.CheckedChanged
        ' The head's new state is copied as it is, overwriting any member the user had set
        ' individually.
        If (s400.Checked = True) Then
            s401.Checked = True
            s402.Checked = True
            s403.Checked = True
            s404.Checked = True
            s405.Checked = True
            s406.Checked = True
        Else
            s401.Checked = False
            s402.Checked = False
            s403.Checked = False
            s404.Checked = False
            s405.Checked = False
            s406.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Applies the same head-to-member rule to the 500 group, covering s501 to s506.
    ''' </summary>
    Private Sub s500_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s500.CheckedChanged
        If (s500.Checked = True) Then
            s501.Checked = True
            s502.Checked = True
            s503.Checked = True
            s504.Checked = True
            s505.Checked = True
            s506.Checked = True
        Else
            s501.Checked = False
            s502.Checked = False
            s503.Checked = False
            s504.Checked = False
            s505.Checked = False
            s506.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Applies the same head-to-member rule to the 600 group, covering s601 to s606.
    ''' </summary>
    Private Sub s600_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s600.CheckedChanged
        If (s600.Checked = True) Then
            s601.Checked = True
            s602.Checked = True
            s603.Checked = True
            s604.Checked = True
            s605.Checked = True
            s606.Checked = True
        Else
            s601.Checked = False
            s602.Checked = False
            s603.Checked = False
            s604.Checked = False
            s605.Checked = False
            s606.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The 700 group has nineteen members, s701 to s719. Adding a member means adding it to both
    ''' branches here and to both branches of sall_CheckedChanged.
    ''' </summary>
    Private Sub s700_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s700.CheckedChanged
        If (s700.Checked = True) Then
            s701.Checked = True
            s702.Checked = True
            s703.Checked = True
            s704.Checked = True
            s705.Checked = True
            s706.Checked = True
            s707.Checked = True
            s708.Checked = True
            s709.Checked = True
            s710.Checked = True
            s711.Checked = True
            s712.Checked = True
            s713.Checked = True
            s714.Checked = True
            s715.Checked = True
            s716.Checked = True
            s717.Checked = True
            s718.Checked = True
            s719.Checked = True
        Else
            s701.Checked = False
            s702.Checked = False
            s703.Checked = False
            s704.Checked = False
            s705.Checked = False
            s706.Checked = False
            s707.Checked = False
            s708.Checked = False
            s709.Checked = False
            s710.Checked = False
            s711.Checked = False
            s712.Checked = False
            s713.Checked = False
            s714.Checked = False
            s715.Checked = False
            s716.Checked = False
            s717.Checked = False
            s718.Checked = False
            s719.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' Works as a master switch: one click fills or empties every head and member in the 100 to 700
    ''' groups.
    ''' </summary>
    Private Sub sall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sall.CheckedChanged
        If (sall.Checked = True) Then
            ' Heads and members are both written directly, so every box ends equal to sall even
            ' when a head's handler has already set its members.
            s100.Checked = True
            s101.Checked = True
            s102.Checked = True
            s103.Checked = True
            s104.Checked = True
            s105.Checked = True
            s106.Checked = True
            s200.Checked = True
            s201.Checked = True
            s202.Checked = True
            s203.Checked = True
            s204.Checked = True
            s205.Checked = True
            s206.Checked = True
            s207.Checked = True
            s300.Checked = True
            s301.Checked = True
            s302.Checked = True
            s303.Checked = True
            s304.Checked = True
            s305.Checked = True
            s306.Checked = True
            ' For example, with s400 unchecked and sall turned on, this line fires
            ' s400_CheckedChanged, which checks s401 to s406. The next six lines then assign True
            ' to boxes that are already True and raise nothing.
            s400.Checked = True
            s401.Checked = True
            s402.Checked = True
            s403.Checked = True
            s404.Checked = True
            s405.Checked = True
            s406.Checked = True
            s500.Checked = True
            s501.Checked = True
            s502.Checked = True
            s503.Checked = True
            s504.Checked = True
            s505.Checked = True
            s506.Checked = True
            s600.Checked = True
            s601.Checked = True
            s602.Checked = True
            s603.Checked = True
            s604.Checked = True
            s605.Checked = True
            s606.Checked = True
            s700.Checked = True
            s701.Checked = True
            s702.Checked = True
            s703.Checked = True
            s704.Checked = True
            s705.Checked = True
            s706.Checked = True
            s707.Checked = True
            s708.Checked = True
            s709.Checked = True
            s710.Checked = True
            s711.Checked = True
            s712.Checked = True
            s713.Checked = True
            s714.Checked = True
            s715.Checked = True
            s716.Checked = True
            s717.Checked = True
            s718.Checked = True
            s719.Checked = True
        Else
            s100.Checked = False
            s101.Checked = False
            s102.Checked = False
            s103.Checked = False
            s104.Checked = False
            s105.Checked = False
            s106.Checked = False
            s200.Checked = False
            s201.Checked = False
            s202.Checked = False
            s203.Checked = False
            s204.Checked = False
            s205.Checked = False
            s206.Checked = False
            s207.Checked = False
            s300.Checked = False
            s301.Checked = False
            s302.Checked = False
            s303.Checked = False
            s304.Checked = False
            s305.Checked = False
            s306.Checked = False
            ' If s400 was already clear, this assignment raises no event, and the explicit lines
            ' below still clear s401 to s406.
            s400.Checked = False
            s401.Checked = False
            s402.Checked = False
            s403.Checked = False
            s404.Checked = False
            s405.Checked = False
            s406.Checked = False
            s500.Checked = False
            s501.Checked = False
            s502.Checked = False
            s503.Checked = False
            s504.Checked = False
            s505.Checked = False
            s506.Checked = False
            s600.Checked = False
            s601.Checked = False
            s602.Checked = False
            s603.Checked = False
            s604.Checked = False
            s605.Checked = False
            s606.Checked = False
            s700.Checked = False
            s701.Checked = False
            s702.Checked = False
            s703.Checked = False
            s704.Checked = False
            s705.Checked = False
            s706.Checked = False
            s707.Checked = False
            s708.Checked = False
            s709.Checked = False
            s710.Checked = False
            s711.Checked = False
            s712.Checked = False
            s713.Checked = False
            s714.Checked = False
            s715.Checked = False
            s716.Checked = False
            s717.Checked = False
            s718.Checked = False
            s719.Checked = False
        End If

    End Sub

End Class
