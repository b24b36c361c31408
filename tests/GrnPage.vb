Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' A user's browser on the GRN page, over HTTP: it keeps the session cookie and the fields of the form,
''' and posts the form back the way the page's buttons do.
''' </summary>
Public Class GrnPage
    Public Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("GRN_URL"), "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("GRN_PORT"), "8080"))
    Private ReadOnly client As HttpClient
    Public Property Html As String
    Public ReadOnly Property Fields As New Dictionary(Of String, String)

    Public Sub New(Optional ByVal query As String = "")
        client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri(BaseUrl)}
        Load(client.GetAsync("/PharmacyStore/GRN.aspx" & query).Result)
    End Sub

    Private Sub Load(ByVal response As HttpResponseMessage)
        Html = response.Content.ReadAsStringAsync().Result
        If Not response.IsSuccessStatusCode Then Throw New HttpRequestException(CInt(response.StatusCode) & ": " & Html)
        Fields.Clear()
        For Each input As Match In Regex.Matches(Html, "<input\b[^>]*>", RegexOptions.IgnoreCase)
            Dim name As String = Attribute(input.Value, "name")
            Dim type As String = If(Attribute(input.Value, "type"), "text").ToLowerInvariant()
            If name Is Nothing OrElse Attribute(input.Value, "disabled") IsNot Nothing Then Continue For
            If type = "submit" OrElse type = "image" OrElse type = "button" Then Continue For
            If (type = "checkbox" OrElse type = "radio") AndAlso Attribute(input.Value, "checked") Is Nothing Then Continue For
            Fields(name) = If(Attribute(input.Value, "value"), If(type = "checkbox", "on", ""))
        Next
        For Each sel As Match In Regex.Matches(Html, "<select\b([^>]*)>(.*?)</select>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim name As String = Attribute(sel.Groups(1).Value, "name")
            If name Is Nothing OrElse Attribute(sel.Groups(1).Value, "disabled") IsNot Nothing Then Continue For
            Dim options As MatchCollection = Regex.Matches(sel.Groups(2).Value, "<option\b[^>]*>", RegexOptions.IgnoreCase)
            Dim chosen As String = Nothing
            For Each opt As Match In options
                If chosen Is Nothing OrElse Attribute(opt.Value, "selected") IsNot Nothing Then chosen = Attribute(opt.Value, "value")
                If Attribute(opt.Value, "selected") IsNot Nothing Then Exit For
            Next
            If chosen IsNot Nothing Then Fields(name) = chosen
        Next
        For Each area As Match In Regex.Matches(Html, "<textarea\b([^>]*)>(.*?)</textarea>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim name As String = Attribute(area.Groups(1).Value, "name")
            If name IsNot Nothing Then Fields(name) = WebUtility.HtmlDecode(area.Groups(2).Value).TrimStart(ChrW(13), ChrW(10))
        Next
    End Sub

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim m As Match = Regex.Match(tag, "\s" & name & "(?:\s*=\s*(?:""([^""]*)""|'([^']*)'))?(?=[\s/>])", RegexOptions.IgnoreCase)
        If Not m.Success Then Return Nothing
        Return WebUtility.HtmlDecode(m.Groups(1).Value & m.Groups(2).Value)
    End Function

    ''' <summary>The posted name of the field whose id is the given one, inside a repeater item or not.</summary>
    Public Function Name(ByVal id As String, Optional ByVal index As Integer = 0) As String
        Dim names As List(Of String) = Fields.Keys.Where(Function(k) k = id OrElse k.EndsWith("$" & id)).ToList()
        If index >= names.Count Then Throw New KeyNotFoundException(id & " #" & index)
        Return names(index)
    End Function

    Default Public Property Field(ByVal id As String) As String
        Get
            Return Fields(Name(id))
        End Get
        Set(ByVal value As String)
            Fields(Name(id)) = value
        End Set
    End Property

    ''' <summary>Text of the element with the given id (a label or span), tags stripped.</summary>
    Public Function Text(ByVal id As String) As String
        Dim m As Match = Regex.Match(Html, "<(\w+)\b[^>]*\sid=""" & id & """[^>]*>(.*?)</\1>", RegexOptions.Singleline)
        If Not m.Success Then Throw New KeyNotFoundException(id)
        Return WebUtility.HtmlDecode(Regex.Replace(m.Groups(2).Value, "<[^>]*>", "")).Trim(" "c, ChrW(160), ChrW(13), ChrW(10), ChrW(9))
    End Function

    ''' <summary>Posts the form back as __doPostBack does, for buttons that render as a postback script.</summary>
    Public Sub PostBack(ByVal target As String, Optional ByVal argument As String = "")
        Submit(New Dictionary(Of String, String) From {{"__EVENTTARGET", target}, {"__EVENTARGUMENT", argument}})
    End Sub

    ''' <summary>Clicks a submit button, given by its posted name.</summary>
    Public Sub Click(ByVal buttonName As String, Optional ByVal buttonValue As String = "")
        Submit(New Dictionary(Of String, String) From {{buttonName, buttonValue}})
    End Sub

    ''' <summary>Clicks an image button, given by its posted name.</summary>
    Public Sub ClickImage(ByVal buttonName As String)
        Submit(New Dictionary(Of String, String) From {{buttonName & ".x", "5"}, {buttonName & ".y", "5"}})
    End Sub

    Private Sub Submit(ByVal extra As Dictionary(Of String, String))
        Dim posted As New Dictionary(Of String, String)(Fields)
        posted("__EVENTTARGET") = ""
        posted("__EVENTARGUMENT") = ""
        For Each pair As KeyValuePair(Of String, String) In extra
            posted(pair.Key) = pair.Value
        Next
        Load(client.PostAsync("/PharmacyStore/GRN.aspx", New FormUrlEncodedContent(posted)).Result)
    End Sub

    ''' <summary>Calls one of the page's methods as its script does, with JSON in and out.</summary>
    Public Function CallMethod(ByVal method As String, ByVal json As String) As String
        Dim response As HttpResponseMessage = client.PostAsync("/PharmacyStore/GRN.aspx/" & method, New StringContent(json, System.Text.Encoding.UTF8, "application/json")).Result
        Dim body As String = response.Content.ReadAsStringAsync().Result
        If Not response.IsSuccessStatusCode Then Throw New HttpRequestException(CInt(response.StatusCode) & ": " & body)
        Return body
    End Function
End Class
