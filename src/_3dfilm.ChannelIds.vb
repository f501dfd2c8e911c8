' Maps the names of the nine groups of eight source-channel controls to one flat channel number,
' and wires nine buttons to a shared folder-selection routine. getchannelid numbers the eight
' channels of each group in the same order, so a group's IDs form a contiguous block of eight. The
' click handlers differ only in which picr_src control and matching check control they pass to
' ordnerauswahl. Buttons 92 to 100 serve the unsuffixed group first and then suffixes 2 to 9.
Imports System.Data.SQLite

Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form

    ' fetches the channel ID from the GUI element "name"
    Function getchannelid(ByVal channame As String) As Integer
        ' The result is (group − 1) × 8 + position, where the unsuffixed names are group 1 and the
        ' suffixes "2" to "9" are groups 2 to 9. The positions are l=1, r=2, c=3, lfe=4, lsr=5,
        ' rsr=6, lbsr=7 and rbsr=8. A name that matches no Case, including an empty string, leaves
        ' the function's return value at Integer's default of 0. Callers can therefore treat 0 as
        ' "not a channel control", since every valid ID falls in 1 to 72.
        Select Case channame
            ' Group 1 has no numeric suffix, so its IDs are simply the positions 1 to 8.
            Case "l_src"
                getchannelid = 1
            Case "r_src"
                getchannelid = 2
            Case "c_src"
                getchannelid = 3
            Case "lfe_src"
                getchannelid = 4
            Case "lsr_src"
                getchannelid = 5
            Case "rsr_src"
                getchannelid = 6
            Case "lbsr_src"
                getchannelid = 7
            Case "rbsr_src"
                getchannelid = 8

            ' From here each block of eight starts at (suffix − 1) × 8 + 1. For example, suffix 2
            ' starts at 9, and "lsr_src3" is (3 − 1) × 8 + 5 = 21.
            Case "l_src2"
                getchannelid = 9
            Case "r_src2"
                getchannelid = 10
            Case "c_src2"
                getchannelid = 11
            Case "lfe_src2"
                getchannelid = 12
            Case "lsr_src2"
                getchannelid = 13
            Case "rsr_src2"
                getchannelid = 14
            Case "lbsr_src2"
                getchannelid = 15
            Case "rbsr_src2"
                getchannelid = 16

            Case "l_src3"
                getchannelid = 17
            Case "r_src3"
                getchannelid = 18
            Case "c_src3"
                getchannelid = 19
            Case "lfe_src3"
                getchannelid = 20
            Case "lsr_src3"
                getchannelid = 21
            Case "rsr_src3"
                getchannelid = 22
            Case "lbsr_src3"
                getchannelid = 23
            Case "rbsr_src3"
                getchannelid = 24

            Case "l_src4"
                getchannelid = 25
            Case "r_src4"
                getchannelid = 26
            Case "c_src4"
                getchannelid = 27
            Case "lfe_src4"
                getchannelid = 28
            Case "lsr_src4"
                getchannelid = 29
            Case "rsr_src4"
                getchannelid = 30
            Case "lbsr_src4"
                getchannelid = 31
            Case "rbsr_src4"
                getchannelid = 32

            Case "l_src5"
                getchannelid = 33
            Case "r_src5"
                getchannelid = 34
            Case "c_src5"
                getchannelid = 35
            Case "lfe_src5"
                getchannelid = 36
            Case "lsr_src5"
                getchannelid = 37
            Case "rsr_src5"
                getchannelid = 38
            Case "lbsr_src5"
                getchannelid = 39
            Case "rbsr_src5"
                getchannelid = 40

            Case "l_src6"
                getchannelid = 41
            Case "r_src6"
                getchannelid = 42
            Case "c_src6"
                getchannelid = 43
            Case "lfe_src6"
                getchannelid = 44
            Case "lsr_src6"
                getchannelid = 45
            Case "rsr_src6"
                getchannelid = 46
            Case "lbsr_src6"
                getchannelid = 47
            Case "rbsr_src6"
                getchannelid = 48

            Case "l_src7"
                getchannelid = 49
            Case "r_src7"
                getchannelid = 50
            Case "c_src7"
                getchannelid = 51
            Case "lfe_src7"
                getchannelid = 52
            Case "lsr_src7"
                getchannelid = 53
            Case "rsr_src7"
                getchannelid = 54
            Case "lbsr_src7"
                getchannelid = 55
            Case "rbsr_src7"
                getchannelid = 56

            Case "l_src8"
                getchannelid = 57
            Case "r_src8"
                getchannelid = 58
            Case "c_src8"
                getchannelid = 59
            Case "lfe_src8"
                getchannelid = 60
            Case "lsr_src8"
                getchannelid = 61
            Case "rsr_src8"
                getchannelid = 62
            Case "lbsr_src8"
                getchannelid = 63
            Case "rbsr_src8"
                ' Group 8 ends at 8 × 8 = 64, so group 9 continues at 65.
                getchannelid = 64

            Case "l_src9"
                getchannelid = 65
            Case "r_src9"
                getchannelid = 66
            Case "c_src9"
                getchannelid = 67
            Case "lfe_src9"
                getchannelid = 68
            Case "lsr_src9"
                getchannelid = 69
            Case "rsr_src9"
                getchannelid = 70
            Case "lbsr_src9"
                getchannelid = 71
            Case "rbsr_src9"
                ' The last ID is 72 = 9 groups × 8 channels. Adding a tenth group would mean
                ' extending the series to 73–80 in the same position order.
                getchannelid = 72
        End Select
    End Function

    ''' <summary>
    ''' The handlers pass the same two middle arguments, 0 and 1, and differ only in the target
    ''' picture control and its check control. Keep each picr_srcN paired with its own picr_srcN_chk
    ''' when adding or editing a handler.
    ''' </summary>
    Private Sub Button92_Click(sender As System.Object, e As System.EventArgs) Handles Button92.Click
        ordnerauswahl(Me.picr_src, 0, 1, Me.picr_src_chk)
    End Sub

    Private Sub Button93_Click(sender As System.Object, e As System.EventArgs) Handles Button93.Click
        ordnerauswahl(Me.picr_src2, 0, 1, Me.picr_src2_chk)
    End Sub

    Private Sub Button94_Click(sender As System.Object, e As System.EventArgs) Handles Button94.Click
        ordnerauswahl(Me.picr_src3, 0, 1, Me.picr_src3_chk)
    End Sub

    Private Sub Button95_Click(sender As System.Object, e As System.EventArgs) Handles Button95.Click
        ordnerauswahl(Me.picr_src4, 0, 1, Me.picr_src4_chk)
    End Sub

    Private Sub Button96_Click(sender As System.Object, e As System.EventArgs) Handles Button96.Click
        ordnerauswahl(Me.picr_src5, 0, 1, Me.picr_src5_chk)
    End Sub

    Private Sub Button97_Click(sender As System.Object, e As System.EventArgs) Handles Button97.Click
        ordnerauswahl(Me.picr_src6, 0, 1, Me.picr_src6_chk)
    End Sub

    Private Sub Button98_Click(sender As System.Object, e As System.EventArgs) Handles Button98.Click
        ordnerauswahl(Me.picr_src7, 0, 1, Me.picr_src7_chk)
    End Sub

    Private Sub Button99_Click(sender As System.Object, e As System.EventArgs) Handles Button99.Click
        ordnerauswahl(Me.picr_src8, 0, 1, Me.picr_src8_chk)
    End Sub

    Private Sub Button100_Click(sender As System.Object, e As System.EventArgs) Handles Button100.Click
        ' This is the last of the nine consecutive buttons. It covers the suffix-9 group, whose
        ' channel IDs from getchannelid run from 65 to 72.
        ordnerauswahl(Me.picr_src9, 0, 1, Me.picr_src9_chk)
    End Sub

End Class
