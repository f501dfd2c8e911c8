' Converts a source name string into a fixed integer id from 1 to 72, or into 0 when the name is
' not one of the seventy-two spellings listed, so callers on the form can work with numbers in
' place of names.
Imports MagickNET = ImageMagick

Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

#Region "Individual Channel Creations"

    ''' <summary>
    ''' Ids fall into nine blocks of eight. The unsuffixed names make block 1 and the suffixes 2 to
    ''' 9 make blocks 2 to 9. The prefix picks the slot in the order l, r, c, lfe, lsr, rsr, lbsr,
    ''' rbsr, so id = (block - 1) * 8 + slot. For example, "lsr_src3" is block 3, slot 5, which
    ''' gives 16 + 5 = 21. Because each name has its own id, an id can be turned back with block =
    ''' (id - 1) \ 8 + 1 and slot = (id - 1) Mod 8 + 1.
    ''' </summary>
    Public Function getchannelid(ByVal channame As String) As Integer
        ' Only whole strings match. A name with extra spaces, or with a suffix not listed such as
        ' "_src1" or "_src10", matches no case.
        Select Case channame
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
            ' Suffix 2 starts the second block at 9. Each later suffix moves the same eight
            ' prefixes up by another 8, so "rbsr_src9" ends at 72.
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
        End Select

        ' Reached only when no case matched. Every valid id is at least 1, so a result of 0 lets
        ' callers detect a name that is not recognised.
        Return 0
    End Function

#End Region


End Class
