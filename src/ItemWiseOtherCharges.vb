''' <summary>
''' Holds one named other charge on a batch, with its amount kept as text.
''' </summary>
Public Class ItemWiseOtherCharges
    Public Property Slno As String
    Public Property ChargesName As String
    Public Property ChargesCode As String
    Public Property ChargesAlias As String
    Public Property Amount As String
End Class
