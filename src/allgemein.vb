''' <summary>
''' Holds process-wide values as public shared fields with no logic of its own, so any code can read
''' or write them; all start at type defaults except professional, which starts at 0.
''' </summary>
Public Class allgemein
    Public Shared programmdir As String
    Public Shared mxfmodus As String
    Public Shared xyzmode As String
    Public Shared framealign As String
    Public Shared threads As String
    Public Shared prgversion As String
    Public Shared temp_hold As Integer
    Public Shared language As Integer
    Public Shared quality As Integer
    Public Shared feature As String
    Public Shared regtype As String
    Public Shared regaddr1 As String
    Public Shared regaddr2 As String
    Public Shared regname As String
    Public Shared sprachen() As String
    Public Shared professional As Integer = 0
End Class
