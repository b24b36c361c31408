Imports System.IO
Imports System.Net.Http
Imports System.Net.WebSockets
Imports System.Text
Imports System.Text.Json

''' <summary>
''' Headless Chromium driven over its DevTools protocol: it opens the page, runs script in it, types
''' keys, and keeps every script error the page throws.
''' </summary>
Public Class Browser
    Implements IDisposable

    ''' <summary>
    ''' The Chromium process; Dispose kills it together with its child processes.
    ''' </summary>
    Private ReadOnly chromium As Process
    ''' <summary>
    ''' A fresh profile directory for each instance. Chromium writes its DevToolsActivePort file
    ''' here, so two browsers never read each other's port, and Dispose deletes the directory.
    ''' </summary>
    Private ReadOnly profile As String = Path.Combine(Path.GetTempPath(), "grn-chromium-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly socket As New ClientWebSocket()
    ''' <summary>
    ''' Id of the latest command. Send raises it before each command, so ids start at 1, and only
    ''' the reply carrying it ends the wait.
    ''' </summary>
    Private lastId As Integer
    ''' <summary>
    ''' Holds the exceptionDetails JSON of each Runtime.exceptionThrown event that Send reads while
    ''' it waits for a reply.
    ''' </summary>
    Public ReadOnly Property Errors As New List(Of String)

    Public Sub New()
        ' Port 0 lets Chromium pick a free debugging port and write it into DevToolsActivePort;
        ' about:blank gives it one page target to attach to.
        chromium = Process.Start(New ProcessStartInfo("chromium", "--headless --no-sandbox --disable-gpu --disable-background-networking --disable-component-update " &
            "--disable-sync --no-first-run --remote-debugging-port=0 --user-data-dir=" & profile & " about:blank") With {.UseShellExecute = False, .RedirectStandardError = True})
        Dim portFile As String = Path.Combine(profile, "DevToolsActivePort")
        Dim started As Date = Date.Now
        ' The file can exist before both lines (the port, then the browser path) are written. It
        ' is polled every 100 ms until it has two lines, for at most 30 seconds.
        While Not File.Exists(portFile) OrElse File.ReadAllLines(portFile).Length < 2
            If (Date.Now - started).TotalSeconds > 30 Then Throw New TimeoutException("Chromium did not start.")
            Threading.Thread.Sleep(100)
        End While
        Dim port As String = File.ReadAllLines(portFile)(0)
        ' /json/list lists the debugging targets. The first one of type "page" is the blank tab,
        ' and its webSocketDebuggerUrl is where commands are sent.
        Dim targets As JsonElement = JsonDocument.Parse(New HttpClient().GetStringAsync("http://127.0.0.1:" & port & "/json/list").Result).RootElement
        Dim page As JsonElement = targets.EnumerateArray().First(Function(target) target.GetProperty("type").GetString() = "page")
        socket.ConnectAsync(New Uri(page.GetProperty("webSocketDebuggerUrl").GetString()), Threading.CancellationToken.None).Wait()
        ' Runtime.enable makes Chromium report script exceptions as events; without it Errors
        ' would stay empty.
        Send("Runtime.enable")
        Send("Page.enable")
    End Sub

    ''' <summary>Sends a command and returns its result, noting the script errors reported meanwhile.</summary>
    Public Function Send(ByVal method As String, Optional ByVal parameters As Object = Nothing) As JsonElement
        lastId += 1
        ' Only one command is outstanding at a time. Params must be an object, so a missing one is
        ' sent as {}.
        Dim message As String = JsonSerializer.Serialize(New Dictionary(Of String, Object) From {{"id", lastId}, {"method", method}, {"params", If(parameters, New Object())}})
        socket.SendAsync(Encoding.UTF8.GetBytes(message), WebSocketMessageType.Text, True, Threading.CancellationToken.None).Wait()
        ' Messages without this id are events. Exception events are noted in Errors and all others
        ' are dropped, and reading goes on until the matching reply arrives.
        Do
            Dim reply As JsonElement = Receive()
            Dim id As JsonElement
            If reply.TryGetProperty("id", id) AndAlso id.GetInt32() = lastId Then
                Dim errorElement As JsonElement
                ' A protocol error becomes an exception that names the method.
                If reply.TryGetProperty("error", errorElement) Then Throw New InvalidOperationException(method & ": " & errorElement.ToString())
                Return reply.GetProperty("result")
            End If
            Dim eventName As JsonElement
            If reply.TryGetProperty("method", eventName) AndAlso eventName.GetString() = "Runtime.exceptionThrown" Then
                Errors.Add(reply.GetProperty("params").GetProperty("exceptionDetails").ToString())
            End If
        Loop
    End Function

    Private Function Receive() As JsonElement
        ' A message can span several frames. Each frame is read into the 64 KB buffer and appended
        ' until EndOfMessage, and Clone lets the element outlive the parsed document.
        Dim buffer(65535) As Byte
        Using text As New MemoryStream()
            Dim result As WebSocketReceiveResult
            Do
                result = socket.ReceiveAsync(New ArraySegment(Of Byte)(buffer), Threading.CancellationToken.None).Result
                text.Write(buffer, 0, result.Count)
            Loop Until result.EndOfMessage
            Return JsonDocument.Parse(text.ToArray()).RootElement.Clone()
        End Using
    End Function

    ''' <summary>The value of a script expression in the page.</summary>
    Public Function Evaluate(ByVal expression As String) As String
        ' returnByValue makes the value itself come back as JSON. An undefined value yields
        ' Nothing; strings come back bare and other values as raw JSON text, so true becomes
        ' "true".
        Dim result As JsonElement = Send("Runtime.evaluate", New With {.expression = expression, .returnByValue = True}).GetProperty("result")
        Dim value As JsonElement
        If Not result.TryGetProperty("value", value) Then Return Nothing
        Return If(value.ValueKind = JsonValueKind.String, value.GetString(), value.GetRawText())
    End Function

    Public Sub WaitFor(ByVal condition As String, Optional ByVal seconds As Integer = 20)
        Dim started As Date = Date.Now
        ' "!!(...)" turns the condition into a boolean, so the text is exactly "true" or "false".
        While Evaluate("!!(" & condition & ")") <> "true"
            If (Date.Now - started).TotalSeconds > seconds Then Throw New TimeoutException(condition)
            Threading.Thread.Sleep(100)
        End While
    End Sub

    Public Sub Open(ByVal query As String)
        Send("Page.navigate", New With {.url = GrnPage.BaseUrl & "/PharmacyStore/GRN.aspx" & query})
        ' Also waits for jQuery and ASP.NET AJAX's Sys, because Choose and Settle use $ and
        ' PageRequestManager.
        WaitFor("document.readyState === 'complete' && window.jQuery && window.Sys")
    End Sub

    ''' <summary>Waits until the page's partial postback has come back.</summary>
    Public Sub Settle()
        ' isInAsyncPostBack is still false before the request starts, so the pause comes first;
        ' otherwise the wait could pass at once.
        Threading.Thread.Sleep(300)
        WaitFor("!Sys.WebForms.PageRequestManager.getInstance().get_isInAsyncPostBack()")
        Threading.Thread.Sleep(200)
    End Sub

    ''' <summary>Types text into the focused field, key by key, as a user does.</summary>
    Public Sub Type(ByVal text As String)
        For Each key As Char In text
            ' keyDown with text inserts the character, and the keyUp lets key handlers such as the
            ' autocomplete react.
            Send("Input.dispatchKeyEvent", New With {.type = "keyDown", .key = key.ToString(), .text = key.ToString()})
            Send("Input.dispatchKeyEvent", New With {.type = "keyUp", .key = key.ToString()})
        Next
    End Sub

    ''' <summary>Focuses a field, types into it and picks the first entry its autocomplete offers.</summary>
    Public Sub Choose(ByVal selector As String, ByVal text As String)
        ' The selector goes inside a single-quoted script string, so it must contain no single
        ' quote. Emptying and focusing the field makes the typed keys land in it alone.
        Evaluate("$('" & selector & "').val('').focus()")
        Type(text)
        WaitFor("$('.ui-autocomplete:visible li').length > 0")
        Evaluate("$('.ui-autocomplete:visible li a').first().click()")
    End Sub

    ''' <summary>One click of the mouse at the centre of the element, on whatever lies there.</summary>
    Public Sub ClickAt(ByVal selector As String)
        ' getBoundingClientRect gives viewport coordinates, which is what Input.dispatchMouseEvent
        ' expects; the page returns them as "x y". The click lands on whatever is topmost at that
        ' point.
        Dim centre As String() = Evaluate("(function (r) { return (r.left + r.width / 2) + ' ' + (r.top + r.height / 2); })($('" & selector & "')[0].getBoundingClientRect())").Split(" "c)
        For Each kind As String In {"mousePressed", "mouseReleased"}
            Send("Input.dispatchMouseEvent", New With {.type = kind, .x = Double.Parse(centre(0)), .y = Double.Parse(centre(1)), .button = "left", .clickCount = 1})
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The process must have exited before its profile files can be deleted; an IOException
        ' from the delete is ignored.
        socket.Dispose()
        If Not chromium.HasExited Then chromium.Kill(True)
        chromium.WaitForExit()
        Try
            Directory.Delete(profile, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
