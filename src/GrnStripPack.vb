''' <summary>
''' Holds strip and pack counts, both starting at 1.
''' </summary>
Public Class GrnStripPack
    Public Property StripCnt As Integer = 1
    Public Property PackCnt As Integer = 1
End Class
