Imports System.Net
Imports System.Net.Http
Imports System.Text.Json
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

    ''' <summary>The posted names of the buttons (image or submit) with the given id, in page order.</summary>
    Public Function Buttons(ByVal id As String) As List(Of String)
        Return Regex.Matches(Html, "name=""([^""]*)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).Where(Function(n) n = id OrElse n.EndsWith("$" & id)).ToList()
    End Function

    ''' <summary>The messages the server gave the page's script to show.</summary>
    Public Function Messages() As List(Of String)
        Return Regex.Matches(Html.Substring(Html.IndexOf("<body>")), "ShowMessage\('([^']*)'\)").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
    End Function

    ''' <summary>The values of the named field in every repeater row that has one.</summary>
    Public Function Column(ByVal id As String) As List(Of String)
        Return Fields.Where(Function(pair) pair.Key.EndsWith("$" & id)).Select(Function(pair) pair.Value).ToList()
    End Function

    Public Function Rows(ByVal method As String, ByVal json As String) As List(Of JsonElement)
        Return JsonDocument.Parse(CallMethod(method, json)).RootElement.GetProperty("d").EnumerateArray().ToList()
    End Function

    ''' <summary>Chooses the supplier as the page's script does with the first one the page's method offers.</summary>
    Public Sub ChooseSupplier(ByVal prefix As String)
        Dim row As JsonElement = Rows("GetSuppliers", "{""prefix"":""" & prefix & """}")(0)
        Me("txtSupplierName") = row.GetProperty("SUC_NAME").GetString()
        Me("hidSupplierName") = row.GetProperty("SUC_NAME").GetString()
        Me("hidSupplierCode") = row.GetProperty("SU_CODE").ToString()
        Me("hidIGSTsupplier") = row.GetProperty("SUC_IGST").GetString()
        Me("hidSupplierGSTtin") = row.GetProperty("SUC_GSTIN").GetString()
    End Sub

    Public Function WithSupplier(ByVal prefix As String) As GrnPage
        ChooseSupplier(prefix)
        Return Me
    End Function

    ''' <summary>Chooses an item in the item entry row as the page's script does, then adds the row.</summary>
    Public Sub AddItem(ByVal prefix As String)
        Dim row As JsonElement = Rows("GetItems", "{""prefix"":""" & prefix & """,""byCode"":false}")(0)
        For Each pair As String() In {
                New String() {"txtFitemName", "ITC_DESC"}, New String() {"hidFitemName", "ITC_DESC"}, New String() {"hidFItemAlias", "ITC_ALIAS"},
                New String() {"txtFitemCode", "ITC_ALIAS"}, New String() {"hidFitemCode", "IT_CODE"}, New String() {"hidFPrate", "ITN_PRATE"},
                New String() {"hidFMRP", "ITN_MRP"}, New String() {"hidFOrgMRP", "ITN_MRP"}, New String() {"hidFBatchRequired", "ITC_BATCHREQ"},
                New String() {"hidFStripQty", "ITN_STRIPQTY"}, New String() {"hidFPackQty", "ITN_PACKQTY"}, New String() {"txtHsnCode", "ITC_HSNCODE"},
                New String() {"txtUnit", "ITC_UNIT"}, New String() {"hidFCessPer", "ITN_CESSPER"}, New String() {"txtFtaxTypeName", "TXC_NAME"},
                New String() {"hidFtaxTypeCode", "TX_CODE"}, New String() {"hidFPurTaxPer", "TXN_PURTAXPER"}, New String() {"hidFSaleTaxPer", "TXN_SALETAXPER"},
                New String() {"hidFCGSTRatio", "TXN_CGSTRATIO"}, New String() {"hidFSGSTRatio", "TXN_SGSTRATIO"}, New String() {"hidFMrpTaxPer", "TXN_MRPTAXPER"},
                New String() {"hidFAlias", "TXC_ALIAS"}, New String() {"hidFFreeQtyTaxRequired", "TXC_TAXREQUIRED"}}
            Me(pair(0)) = row.GetProperty(pair(1)).ToString()
        Next
        ClickImage(Buttons("imgAdd")(0))
    End Sub

    ''' <summary>Fills the batch entry row of the open batch popup and adds the batch.</summary>
    Public Sub AddBatch(ByVal batchNo As String, ByVal unit As String, ByVal quantity As String, ByVal rate As String, Optional ByVal discountPercent As String = "", Optional ByVal freeQuantity As String = "", Optional ByVal expiry As String = "31/12/2028")
        Me("txtFbatchNo") = batchNo
        Me("txtFexpDate") = expiry
        Me("DRPFqtyUnit") = unit
        Me("txtFqty") = quantity
        Me("txtFfreeQty") = freeQuantity
        Me("txtFrate") = rate
        Me("txtFdisPer") = discountPercent
        Me("txtFdisAmt") = ""
        ClickImage(Buttons("imgAdd").First(Function(n) n.StartsWith("rptPOPUPGrnBatches")))
    End Sub

    ''' <summary>A new GRN of one item with one batch, ready to save.</summary>
    Public Shared Function WithOneItem(ByVal invoice As String, Optional ByVal item As String = "Para", Optional ByVal freeQuantity As String = "") As GrnPage
        Dim page As New GrnPage()
        page.ChooseSupplier("Med")
        page("txtInvoiceNo") = invoice
        page("txtBillAmount") = "100"
        page.AddItem(item)
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        page.AddBatch("B" & invoice.GetHashCode().ToString("X"), "N", "10", "8.5", freeQuantity:=freeQuantity)
        page.PostBack("BTNselectBatches")
        Return page
    End Function

    ''' <summary>Opens a written GRN as the page does for editmode.</summary>
    Public Shared Function Reopen(ByVal slno As String) As GrnPage
        Dim page As New GrnPage("?editmode=" & slno)
        page("hdnEditMode") = slno
        page.Click("BTNforRetreiveData")
        Return page
    End Function
End Class
