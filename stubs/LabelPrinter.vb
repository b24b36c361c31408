' Stand-in for the barcode label printer, a device: every label it is sent is written as a line to
' the file the setting LabelPrinter.File in web.config names.
Public Class LabelPrinter
    Public Sub Print(ByVal labels As IEnumerable(Of String))
        Dim file As String = ConfigurationManager.AppSettings("LabelPrinter.File")
        IO.File.AppendAllLines(HttpContext.Current.Server.MapPath(file), labels)
    End Sub
End Class
