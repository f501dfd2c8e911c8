' Translates a channel name string into a numeric channel ID from 1 to 72, as a member of a
' Windows Forms form class. The names form nine blocks of eight. Within each block the order is l,
' r, c, lfe, lsr, rsr, lbsr, rbsr. A trailing digit on the name selects the block, and names with
' no digit belong to the first block.
Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result equals (block − 1) × 8 + position, where position runs from 1 for l to 8 for
    ''' rbsr. For example, "lsr_src3" is block 3, position 5, giving 2 × 8 + 5 = 21. Each case
    ''' compares the whole string, so a name with different spelling, spacing or suffix falls
    ''' through to Case Else.
    ''' </summary>
    Public Overloads Function getchannelid(ByVal channame As String) As Integer
        Select Case channame
            ' The first block uses unsuffixed names and takes IDs 1 through 8.
            Case "l_src"
                Return 1
            Case "r_src"
                Return 2
            Case "c_src"
                Return 3
            Case "lfe_src"
                Return 4
            Case "lsr_src"
                Return 5
            Case "rsr_src"
                Return 6
            Case "lbsr_src"
                Return 7
            Case "rbsr_src"
                Return 8
            ' The suffix "2" starts the second block at ID 9. Each later suffix adds 8, so suffix
            ' n starts at 8n − 7; suffix 5, for instance, starts at 33.
            Case "l_src2"
                Return 9
            Case "r_src2"
                Return 10
            Case "c_src2"
                Return 11
            Case "lfe_src2"
                Return 12
            Case "lsr_src2"
                Return 13
            Case "rsr_src2"
                Return 14
            Case "lbsr_src2"
                Return 15
            Case "rbsr_src2"
                Return 16
            Case "l_src3"
                Return 17
            Case "r_src3"
                Return 18
            Case "c_src3"
                Return 19
            Case "lfe_src3"
                Return 20
            Case "lsr_src3"
                Return 21
            Case "rsr_src3"
                Return 22
            Case "lbsr_src3"
                Return 23
            Case "rbsr_src3"
                Return 24
            Case "l_src4"
                Return 25
            Case "r_src4"
                Return 26
            Case "c_src4"
                Return 27
            Case "lfe_src4"
                Return 28
            Case "lsr_src4"
                Return 29
            Case "rsr_src4"
                Return 30
            Case "lbsr_src4"
                Return 31
            Case "rbsr_src4"
                Return 32
            ' Block 5 spans IDs 33 to 40, matching the 8n − 7 start and an end of 8n.
            Case "l_src5"
                Return 33
            Case "r_src5"
                Return 34
            Case "c_src5"
                Return 35
            Case "lfe_src5"
                Return 36
            Case "lsr_src5"
                Return 37
            Case "rsr_src5"
                Return 38
            Case "lbsr_src5"
                Return 39
            Case "rbsr_src5"
                Return 40
            Case "l_src6"
                Return 41
            Case "r_src6"
                Return 42
            Case "c_src6"
                Return 43
            Case "lfe_src6"
                Return 44
            Case "lsr_src6"
                Return 45
            Case "rsr_src6"
                Return 46
            Case "lbsr_src6"
                Return 47
            Case "rbsr_src6"
                Return 48
            Case "l_src7"
                Return 49
            Case "r_src7"
                Return 50
            Case "c_src7"
                Return 51
            Case "lfe_src7"
                Return 52
            Case "lsr_src7"
                Return 53
            Case "rsr_src7"
                Return 54
            Case "lbsr_src7"
                Return 55
            Case "rbsr_src7"
                Return 56
            Case "l_src8"
                Return 57
            Case "r_src8"
                Return 58
            Case "c_src8"
                Return 59
            Case "lfe_src8"
                Return 60
            Case "lsr_src8"
                Return 61
            Case "rsr_src8"
                Return 62
            Case "lbsr_src8"
                Return 63
            Case "rbsr_src8"
                Return 64
            ' Suffix 9 is the last block, and its rbsr entry gives 72, the highest ID this
            ' function returns.
            Case "l_src9"
                Return 65
            Case "r_src9"
                Return 66
            Case "c_src9"
                Return 67
            Case "lfe_src9"
                Return 68
            Case "lsr_src9"
                Return 69
            Case "rsr_src9"
                Return 70
            Case "lbsr_src9"
                Return 71
            Case "rbsr_src9"
                Return 72
            ' Returning Nothing from an Integer function yields 0. No listed name maps to 0, so 0
            ' marks an unrecognised name.
            Case Else
                Return Nothing
        End Select
    End Function

End Class
