Public Class GenFunction
    ''' <summary>
    ''' Formats a date for the page, in the invariant culture so that "dd/MM/yyyy" keeps its slashes.
    ''' </summary>
    Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
        Return value.ToString(format, CultureInfo.InvariantCulture)
    End Function
End Class
